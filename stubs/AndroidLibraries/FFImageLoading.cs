// Stand-in for FFImageLoading, the image loading library: a task parameter holds its source and transformations,
// and loading it into an ImageView hands the view a drawable for that source.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using Android.Widget;

namespace FFImageLoading.Config
{
    public class Configuration
    {
        public HttpClient HttpClient { get; set; }
    }
}

namespace FFImageLoading.Cache
{
    public enum CacheType { Memory, Disk, All, None }
}

namespace FFImageLoading.Drawables
{
    public class SelfDisposingBitmapDrawable : Android.Graphics.Drawables.BitmapDrawable
    {
        public SelfDisposingBitmapDrawable(string source) { Source = source; }
        public string Source { get; }
    }
}

namespace FFImageLoading.Work
{
    public interface ITransformation
    {
        string Key { get; }
    }

    public class TaskParameter
    {
        internal TaskParameter(string source) { Source = source; }
        public string Source { get; }
        public List<ITransformation> Transformations { get; } = new List<ITransformation>();

        public TaskParameter Retry(int retryCount, int millisecondDelay) => this;
        public TaskParameter WithCache(FFImageLoading.Cache.CacheType cacheType) => this;
        public TaskParameter DownSample(int width, int height, bool allowUpscale) => this;
        public TaskParameter Transform(ITransformation transformation) { Transformations.Add(transformation); return this; }
        public TaskParameter FadeAnimation(bool enabled) => this;
        public TaskParameter Error(Action<Exception> action) => this;
    }
}

namespace FFImageLoading
{
    using FFImageLoading.Drawables;
    using FFImageLoading.Work;

    public interface IScheduledWork { }

    public class ImageService
    {
        public static ImageService Instance { get; } = new ImageService();
        public void Initialize(FFImageLoading.Config.Configuration configuration) { }
        public void SetPauseWork(bool pauseWork) { }
        public TaskParameter LoadUrl(string url) => new TaskParameter(url);
        public TaskParameter LoadFile(string filepath) => new TaskParameter(filepath);
        public TaskParameter LoadBase64String(string data) => new TaskParameter(data);
        public TaskParameter LoadStream(Func<CancellationToken, Task<Stream>> stream) => new TaskParameter("stream");
    }

    public static class TaskParameterExtensions
    {
        public static IScheduledWork Into(this TaskParameter parameters, ImageView imageView)
        {
            imageView.SetImageDrawable(new SelfDisposingBitmapDrawable(parameters.Source));
            return new Done();
        }

        sealed class Done : IScheduledWork { }
        public static Task IntoAsync(this TaskParameter parameters, ImageView imageView) { parameters.Into(imageView); return Task.CompletedTask; }
        public static Task<SelfDisposingBitmapDrawable> AsBitmapDrawableAsync(this TaskParameter parameters) => Task.FromResult(new SelfDisposingBitmapDrawable(parameters.Source));
    }
}

namespace FFImageLoading.Transformations
{
    using FFImageLoading.Work;

    public class CircleTransformation : ITransformation
    {
        public CircleTransformation() { }
        public CircleTransformation(double borderSize, string borderHexColor) { BorderSize = borderSize; BorderHexColor = borderHexColor; }
        public double BorderSize { get; }
        public string BorderHexColor { get; }
        public string Key => $"Circle{BorderSize}{BorderHexColor}";
    }

    public class RoundedTransformation : ITransformation
    {
        public RoundedTransformation(double radius) { Radius = radius; }
        public double Radius { get; }
        public string Key => $"Rounded{Radius}";
    }

    public class BlurredTransformation : ITransformation
    {
        public static bool LegacyMode { get; set; }
        public BlurredTransformation(double radius) { Radius = radius; }
        public double Radius { get; }
        public string Key => $"Blurred{Radius}";
    }
}
