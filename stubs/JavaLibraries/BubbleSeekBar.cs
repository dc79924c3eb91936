// Stand-in for the Java side of the BubbleSeekBar library (com.xw.repo) that its binding names: the bar keeps its range
// and progress and reports each change to its listener.
using System;
using Android.Content;
using Android.Util;
using Java.Interop;

namespace Com.XW.Repo
{
    // Sets a bar's range and progress at Build.
    public class BubbleConfigBuilder : Java.Lang.Object
    {
        readonly JavaSide.com.xw.repo.BubbleSeekBar bar;
        float min, max, progress;
        internal BubbleConfigBuilder(JavaSide.com.xw.repo.BubbleSeekBar bar) { this.bar = bar; min = bar.getMin(); max = bar.getMax(); progress = bar.getProgressFloat(); }
        public BubbleConfigBuilder Min(float min) { this.min = min; return this; }
        public BubbleConfigBuilder Max(float max) { this.max = max; return this; }
        public BubbleConfigBuilder Progress(float progress) { this.progress = progress; return this; }
        public void Build() => bar.config(min, max, progress);
    }
}

namespace JavaSide.com.xw.repo
{
    [JavaClass("com/xw/repo/BubbleSeekBar")]
    public class BubbleSeekBar
    {
        const string Listener = "(Lcom/xw/repo/BubbleSeekBar;IFZ)V";
        float min, max = 100, progress;
        object listener;

        public BubbleSeekBar(Context context) { }
        // A layout's bar: its bsb_max attribute (app namespace) gives the top of the range.
        public BubbleSeekBar(Context context, IAttributeSet attrs) => max = attrs?.GetAttributeFloatValue("http://schemas.android.com/apk/res-auto", "bsb_max", max) ?? max;
        public BubbleSeekBar(Context context, IAttributeSet attrs, int defStyleAttr) : this(context, attrs) { }

        public float getMin() => min;
        public float getMax() => max;
        public int getProgress() => (int)Math.Round(progress);
        public float getProgressFloat() => progress;
        public object getOnProgressChangedListener() => listener;
        public void setOnProgressChangedListener(object listener) => this.listener = listener;
        public Com.XW.Repo.BubbleConfigBuilder getConfigBuilder() => new Com.XW.Repo.BubbleConfigBuilder(this);

        // The progress stays within the range; the listener hears of it as not from the user.
        public void setProgress(float progress)
        {
            this.progress = Math.Clamp(progress, min, max);
            if (listener == null)
                return;
            JavaVM.Call(listener, "onProgressChanged", Listener, this, getProgress(), this.progress, false);
            JavaVM.Call(listener, "getProgressOnFinally", Listener, this, getProgress(), this.progress, false);
        }

        internal void config(float min, float max, float progress)
        {
            this.min = min;
            this.max = Math.Max(min, max);
            setProgress(progress);
        }
    }
}
