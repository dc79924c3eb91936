// Stand-in for Android.Widget (android.widget) of Mono.Android: widgets hold their text and state.
using System;
using Android.Content;
using Android.Runtime;
using Android.Views;

namespace Android.Widget
{
    public class FrameLayout : ViewGroup
    {
        protected FrameLayout(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public FrameLayout(Context context) : base(context) { }
        public FrameLayout(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }

        public new class LayoutParams : MarginLayoutParams
        {
            public LayoutParams(int width, int height) : base(width, height) { }
            public GravityFlags Gravity { get; set; }
        }
    }

    public class RelativeLayout : ViewGroup
    {
        protected RelativeLayout(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public RelativeLayout(Context context) : base(context) { }
    }

    public class LinearLayout : ViewGroup
    {
        protected LinearLayout(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public LinearLayout(Context context) : base(context) { }
        public LinearLayout(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public LinearLayout(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr) : base(context, attrs) { }
        public LinearLayout(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr, int defStyleRes) : base(context, attrs) { }
        public GravityFlags Gravity { get; private set; }
        public void SetGravity(GravityFlags gravity) => Gravity = gravity;

        public new class LayoutParams : MarginLayoutParams
        {
            public LayoutParams(int width, int height) : base(width, height) { }
            public float Weight { get; set; }
            public GravityFlags Gravity { get; set; }
        }
    }

    public class TextView : View
    {
        protected TextView(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public TextView(Context context) : base(context) { }
        public TextView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }

        string text = string.Empty;
        // Setting the text tells its listeners (the text watchers of TextChanged), as Android's setText does.
        public virtual string Text
        {
            get => text;
            set
            {
                int before = text?.Length ?? 0;
                text = value;
                TextChanged?.Invoke(this, new Android.Text.TextChangedEventArgs(new Java.Lang.String(value ?? string.Empty), 0, before, value?.Length ?? 0));
            }
        }
        public string Hint { get; set; }
        public Java.Lang.ICharSequence TextFormatted { get => new Java.Lang.String(Text); set => Text = value?.ToString(); }
        public Android.Text.Method.IMovementMethod MovementMethod { get; set; }
        public int TextColor { get; private set; }
        public void SetTextColor(Android.Graphics.Color color) => TextColor = color.ToArgb();
        Android.Graphics.Drawables.Drawable[] compoundDrawables = new Android.Graphics.Drawables.Drawable[4];
        public void SetCompoundDrawablesWithIntrinsicBounds(Android.Graphics.Drawables.Drawable left, Android.Graphics.Drawables.Drawable top, Android.Graphics.Drawables.Drawable right, Android.Graphics.Drawables.Drawable bottom)
            => compoundDrawables = new[] { left, top, right, bottom };
        public Android.Graphics.Drawables.Drawable[] GetCompoundDrawables() => (Android.Graphics.Drawables.Drawable[])compoundDrawables.Clone();
        public Android.Views.GravityFlags Gravity { get; set; }
        public Android.Text.Util.MatchOptions AutoLinkMask { get; set; }
        public float TextSize { get; set; }
        public Android.Graphics.Typeface Typeface { get; set; }
        public int CompoundDrawablePadding { get; set; }
        public void SetAllCaps(bool allCaps) { }
        public void SetHintTextColor(Android.Graphics.Color color) { }
        public int Lines { get; private set; }
        public void SetLines(int lines) => Lines = lines;
        public event EventHandler<Android.Text.TextChangedEventArgs> TextChanged;
        public virtual Android.Views.InputMethods.IInputConnection OnCreateInputConnection(Android.Views.InputMethods.EditorInfo outAttrs) => null;
    }

    public class EditText : TextView
    {
        protected EditText(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public EditText(Context context) : base(context) { }
        public EditText(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public void SetSelection(int index) { }
    }

    public class Button : TextView
    {
        protected Button(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public Button(Context context) : base(context) { }
        public Button(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class ImageView : View
    {
        protected ImageView(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public ImageView(Context context) : base(context) { }
        public ImageView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public ImageView(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr) : base(context, attrs) { }

        public Android.Graphics.Drawables.Drawable Drawable { get; private set; }
        public void SetImageDrawable(Android.Graphics.Drawables.Drawable drawable) => Drawable = drawable;
        public void SetImageBitmap(Android.Graphics.Bitmap bm) => Drawable = new Android.Graphics.Drawables.BitmapDrawable(bm);
        public void SetImageResource(int resId) => Drawable = new Android.Graphics.Drawables.ResourceDrawable(resId);
        ScaleType scaleType = ScaleType.FitCenter;
        public void SetScaleType(ScaleType scaleType) => this.scaleType = scaleType;

        public enum ScaleType { Matrix, FitCenter, Center, CenterCrop }
    }
}

namespace Android.Widget
{
    public class ImageButton : ImageView
    {
        protected ImageButton(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public ImageButton(Context context) : base(context) { }
        public ImageButton(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public abstract class CompoundButton : Button
    {
        protected CompoundButton(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        protected CompoundButton(Context context) : base(context) { }
        protected CompoundButton(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        bool isChecked;
        public virtual bool Checked
        {
            get => isChecked;
            set { if (isChecked == value) return; isChecked = value; CheckedChange?.Invoke(this, new CheckedChangeEventArgs(value)); }
        }
        public event EventHandler<CheckedChangeEventArgs> CheckedChange;
        public virtual void Toggle() => Checked = !Checked;
        // A tap turns it over before its click listeners hear of it.
        public override bool PerformClick() { Toggle(); return base.PerformClick(); }

        public class CheckedChangeEventArgs : EventArgs
        {
            public CheckedChangeEventArgs(bool isChecked) { IsChecked = isChecked; }
            public bool IsChecked { get; }
        }
    }

    public class CheckBox : CompoundButton
    {
        public CheckBox(Context context) : base(context) { }
        public CheckBox(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class ToggleButton : CompoundButton
    {
        public string TextOn { get; set; }
        public string TextOff { get; set; }
        // Setting it shows TextOn or TextOff, whichever fits and is set.
        public override bool Checked { get => base.Checked; set { base.Checked = value; Text = (value ? TextOn : TextOff) ?? Text; } }
        public ToggleButton(Context context) : base(context) { }
        public ToggleButton(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public sealed class Space : View
    {
        public Space(Context context) : base(context) { }
    }

    public class DatePicker : FrameLayout
    {
        public DatePicker(Context context) : base(context) { }
        public DateTime DateTime { get; set; } = DateTime.Today;
    }

    // A progress bar holds its progress and range.
    public class ProgressBar : View
    {
        public ProgressBar(Context context) : base(context) { }
        public ProgressBar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public int Max { get; set; } = 100;
        public int Progress { get; set; }
        public bool Indeterminate { get; set; }
    }

    // A grid holds a view per item of its adapter (its GetView), made again when the adapter tells of a change, once the
    // grid is shown (as a list's rows are); a tap on one of them raises ItemClick with its position.
    public class GridView : AdapterView
    {
        public GridView(Context context) : base(context) { }
        public int NumColumns { get; set; }
        BaseAdapter adapter;
        public Java.Lang.Object Adapter
        {
            get => adapter;
            set
            {
                if (adapter != null) adapter.Changed -= Build;
                adapter = value as BaseAdapter;
                if (adapter != null) adapter.Changed += Build;
                Build();
            }
        }
        public event EventHandler<ItemClickEventArgs> ItemClick;
        bool buildPending;
        internal override void Shown() { if (buildPending) Build(); else base.Shown(); }
        void Build()
        {
            buildPending = !IsLaidOut;
            if (buildPending) return;
            RemoveAllViews();
            for (var i = 0; i < (adapter?.Count ?? 0); i++)
            {
                var (view, position) = (adapter.GetView(i, null, this), i);
                view.Click += (sender, e) => ItemClick?.Invoke(this, new ItemClickEventArgs(this, view, position, adapter.GetItemId(position)));
                AddView(view);
            }
        }
    }

    // A video view holds its source and whether it plays; nothing is decoded here.
    public class VideoView : View, MediaController.IMediaPlayerControl
    {
        public VideoView(Context context) : base(context) { }
        public VideoView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        public Android.Net.Uri VideoUri { get; private set; }
        public bool IsPlaying { get; private set; }
        public MediaController MediaController { get; private set; }
        Android.Media.MediaPlayer.IOnCompletionListener completion;
        Android.Media.MediaPlayer.IOnPreparedListener prepared;
        // A video file that is there is prepared at once (its player told the prepared listener); no picture is drawn.
        public void SetVideoURI(Android.Net.Uri uri)
        {
            VideoUri = uri;
            if (uri != null && System.IO.File.Exists(uri.Path)) prepared?.OnPrepared(Android.Media.MediaPlayer.Create(Context, uri));
        }
        public void SetMediaController(MediaController controller) => MediaController = controller;
        public void SetOnCompletionListener(Android.Media.MediaPlayer.IOnCompletionListener l) => completion = l;
        public void SetOnPreparedListener(Android.Media.MediaPlayer.IOnPreparedListener l) => prepared = l;
        public void Start() => IsPlaying = true;
        public void StopPlayback() => IsPlaying = false;
    }

    // A media controller holds its anchor, player and whether it is shown; it is the content of its own window (a frame).
    public class MediaController : FrameLayout
    {
        public MediaController(Context context) : base(context) { LayoutParameters = new FrameLayout.LayoutParams(-1, -1); }
        public bool IsShowing { get; private set; }
        public View Anchor { get; private set; }
        public IMediaPlayerControl Player { get; private set; }
        public void SetAnchorView(View view) => Anchor = view;
        public void SetMediaPlayer(IMediaPlayerControl player) => Player = player;
        public void Show(int timeout) => IsShowing = true;
        public void Hide() => IsShowing = false;

        public interface IMediaPlayerControl : IJavaObject { }
    }
}

namespace Android.Widget
{
    public abstract class AdapterView : ViewGroup
    {
        protected AdapterView(Context context) : base(context) { }

        public class ItemClickEventArgs : EventArgs
        {
            public ItemClickEventArgs(AdapterView parent, View view, int position, long id) { Parent = parent; View = view; Position = position; Id = id; }
            public AdapterView Parent { get; }
            public View View { get; }
            public int Position { get; }
            public long Id { get; }
        }
    }

    public abstract class BaseAdapter : Java.Lang.Object
    {
        public abstract int Count { get; }
        public abstract Java.Lang.Object GetItem(int position);
        public abstract long GetItemId(int position);
        public abstract View GetView(int position, View convertView, ViewGroup parent);
        // The views shown from it are made again when it tells of a change.
        internal event Action Changed;
        public void NotifyDataSetChanged() => Changed?.Invoke();
    }

    // A seek bar holds its progress and range.
    public class SeekBar : View
    {
        public Android.Graphics.Drawables.Drawable ProgressDrawable { get; set; } = new Android.Graphics.Drawables.ResourceDrawable(0);
        public Android.Graphics.Drawables.Drawable Thumb { get; private set; } = new Android.Graphics.Drawables.ResourceDrawable(0);
        public void SetThumb(Android.Graphics.Drawables.Drawable thumb) => Thumb = thumb;
        public SeekBar(Context context) : base(context) { }
        public SeekBar(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
        int progress;
        public int Max { get; set; } = 100;
        public int Progress
        {
            get => progress;
            set { progress = value; ProgressChanged?.Invoke(this, new ProgressChangedEventArgs(this, value, false)); }
        }
        public event EventHandler<ProgressChangedEventArgs> ProgressChanged;

        public class ProgressChangedEventArgs : EventArgs
        {
            public ProgressChangedEventArgs(SeekBar seekBar, int progress, bool fromUser) { SeekBar = seekBar; Progress = progress; FromUser = fromUser; }
            public SeekBar SeekBar { get; }
            public int Progress { get; }
            public bool FromUser { get; }
        }
    }
}

namespace Android.Widget
{
    public class ScrollView : FrameLayout
    {
        public ScrollView(Context context) : base(context) { }
        public ScrollView(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }
    }

    public class RadioButton : CompoundButton
    {
        public RadioButton(Context context) : base(context) { }
        // A tap checks it; it never unchecks itself.
        public override void Toggle() { if (!Checked) base.Toggle(); }
    }

    // A radio group checks one button at a time and tells which one.
    public class RadioGroup : LinearLayout
    {
        public RadioGroup(Context context) : base(context) { }
        public event EventHandler<CheckedChangeEventArgs> CheckedChange;
        public void Check(int id) => CheckedChange?.Invoke(this, new CheckedChangeEventArgs(this, id));

        public class CheckedChangeEventArgs : EventArgs
        {
            public CheckedChangeEventArgs(RadioGroup group, int checkedId) { Group = group; CheckedId = checkedId; }
            public RadioGroup Group { get; }
            public int CheckedId { get; }
        }
    }
}
