// Stand-in for AndroidX.Emoji (androidx.emoji) of the AndroidX bindings.
using Android.Content;

namespace AndroidX.Emoji.Text
{
    public class EmojiCompat : Java.Lang.Object
    {
        public static EmojiCompat Get() => instance;
        static EmojiCompat instance;
        public static EmojiCompat Init(Config config) => instance = new EmojiCompat();

        public abstract class Config : Java.Lang.Object { }
    }

    public class FontRequestEmojiCompatConfig : EmojiCompat.Config
    {
        public FontRequestEmojiCompatConfig(Context context, AndroidX.Core.Provider.FontRequest request) { }
    }
}

namespace AndroidX.Emoji.Widget
{
    public class EmojiTextView : Android.Widget.TextView
    {
        public EmojiTextView(Context context) : base(context) { }
        public EmojiTextView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class EmojiEditText : Android.Widget.EditText
    {
        public EmojiEditText(Context context) : base(context) { }
        public EmojiEditText(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }
}
