// Stand-in for the image cropper (TheArtOfDev.Edmodo.Cropper): starting a request starts its crop screen.
using Android.App;

namespace TheArtOfDev.Edmodo.Cropper
{
    public static class CropImage
    {
        public const int CropImageActivityRequestCode = 203;
        internal const string ExtraResult = "CROP_IMAGE_EXTRA_RESULT";

        // The cropped image comes back in the result intent as a URI.
        public static ActivityResult GetActivityResult(Android.Content.Intent data)
            => data?.GetStringExtra(ExtraResult) is string uri ? new ActivityResult(Android.Net.Uri.Parse(uri)) : null;

        public sealed class ActivityResult : Java.Lang.Object
        {
            public ActivityResult(Android.Net.Uri uri) { Uri = uri; }
            public Android.Net.Uri Uri { get; }
        }

        public static ActivityBuilder Activity(Android.Net.Uri uri) => new ActivityBuilder(uri);

        public sealed class ActivityBuilder : Java.Lang.Object
        {
            internal ActivityBuilder(Android.Net.Uri uri) { Uri = uri; }
            public Android.Net.Uri Uri { get; }
            public string Title { get; private set; }
            public ActivityBuilder SetAspectRatio(int x, int y) => this;
            public ActivityBuilder SetFixAspectRatio(bool fix) => this;
            public ActivityBuilder SetCropShape(CropImageView.CropShape shape) => this;
            public ActivityBuilder SetGuidelines(CropImageView.Guidelines guidelines) => this;
            public ActivityBuilder SetActivityTitle(string title) { Title = title; return this; }
            public ActivityBuilder SetInitialCropWindowPaddingRatio(float ratio) => this;
            public void Start(Activity activity) => activity.StartActivityForResult(new Android.Content.Intent(activity, typeof(CropImageActivity)).SetData(Uri), CropImageActivityRequestCode);
        }
    }

    // The crop screen shows the picture (the intent's data) until a user crops it or leaves. No pixels are cut here: the
    // cropped picture is the whole one, in a file of its own in the cache, whose URI goes back.
    public class CropImageActivity : Activity
    {
        public void Crop()
        {
            var cropped = System.IO.Path.Combine(CacheDir.AbsolutePath, "cropped" + System.Guid.NewGuid().ToString("N") + System.IO.Path.GetExtension(Intent.Data.Path));
            System.IO.File.Copy(Intent.Data.Path, cropped);
            SetResult(Result.Ok, new Android.Content.Intent().PutExtra(CropImage.ExtraResult, Android.Net.Uri.FromFile(new Java.IO.File(cropped)).ToString()));
            Finish();
        }
    }

    public class CropImageView : Android.Widget.FrameLayout
    {
        CropImageView() : base(null) { }
        public enum CropShape { Rectangle, Oval }
        public enum Guidelines { Off, OnTouch, On }
    }
}
