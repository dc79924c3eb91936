// Stand-in for the Java side of the BubbleSeekBar library (com.xw.repo) that 011's binding names.
namespace Com.XW.Repo
{
    public class BubbleConfigBuilder : Java.Lang.Object { }
}
