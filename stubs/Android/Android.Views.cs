// Stand-in for Android.Views (android.view) of Mono.Android: views hold their state and children.
using System;
using System.Collections.Generic;
using Android.Content;
using Android.Runtime;

namespace Android.Views
{
    public class View : Java.Lang.Object
    {
        protected View(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        public View(Context context) { Context = context; }
        public View(Context context, Android.Util.IAttributeSet attrs) { Context = context; }
        public View(Context context, Android.Util.IAttributeSet attrs, int defStyleAttr) { Context = context; }

        public Context Context { get; }
        public int Id { get; set; }
        ViewStates visibility;
        public ViewStates Visibility { get => visibility; set { visibility = value; if (value != ViewStates.Gone) Shown(); } }
        // Not gone, nor inside a gone view: Android measures and lays out only such views.
        internal bool IsLaidOut => visibility != ViewStates.Gone && (Parent == null || Parent.IsLaidOut);
        // Lists inside that waited to be shown lay out their rows now.
        internal virtual void Shown() { }
        public bool Enabled { get; set; } = true;
        public Java.Lang.Object Tag { get; set; }
        public ViewGroup Parent { get; internal set; }
        public StatusBarVisibility SystemUiVisibility { get; set; }

        public int BackgroundColor { get; private set; }
        public void SetBackgroundColor(Android.Graphics.Color color) => BackgroundColor = color.ToArgb();
        public void SetBackgroundResource(int resid) { }
        public ViewGroup.LayoutParams LayoutParameters { get; set; } = new ViewGroup.LayoutParams(-1, -2);
        public int ScrollY { get; set; }
        public bool Activated { get; set; }
        public float Elevation { get; set; }
        public Android.Graphics.Drawables.Drawable Background { get; set; }
        public void SetPadding(int left, int top, int right, int bottom) { }
        IOnClickListener clickListener;
        public void SetOnClickListener(IOnClickListener l) => clickListener = l;
        public float ScaleX { get; set; } = 1;
        public TextAlignment TextAlignment { get; set; }
        public void StartAnimation(Animations.Animation animation) { }
        public void ClearAnimation() { }
        public LayerType LayerType { get; private set; }
        public void SetLayerType(LayerType layerType, Android.Graphics.Paint paint) => LayerType = layerType;
        public float ScaleY { get; set; } = 1;
        public float TranslationX { get; set; }
        public float TranslationY { get; set; }
        public float Alpha { get; set; } = 1;
        public float X { get; private set; }
        public float Y { get; private set; }
        public void SetX(float x) => X = x;
        public void SetY(float y) => Y = y;
        public int Left { get; set; }
        public int Top { get; set; }
        public int Right { get; set; }
        public int Bottom { get; set; }
        public bool Selected { get; set; }
        public bool HasFocus { get; private set; }
        public bool RequestFocus() { HasFocus = true; FocusChange?.Invoke(this, new FocusChangeEventArgs(true)); return true; }
        public void ClearFocus() { HasFocus = false; FocusChange?.Invoke(this, new FocusChangeEventArgs(false)); }
        public event EventHandler<FocusChangeEventArgs> FocusChange;
        public Android.OS.IBinder WindowToken { get; } = new Android.OS.Binder();
        public void RequestLayout() { }
        public ViewPropertyAnimator Animate() => new ViewPropertyAnimator(this);
        public View FindViewWithTag(Java.Lang.Object tag) => Tag?.ToString() == tag?.ToString() ? this : (this as ViewGroup)?.FindChild(v => v.FindViewWithTag(tag));
        public void SetOnSystemUiVisibilityChangeListener(IOnSystemUiVisibilityChangeListener l) { }

        public event EventHandler<TouchEventArgs> Touch;

        // A touch goes to the touch listeners; one they leave unhandled ends, when released, in a click.
        public virtual bool DispatchTouchEvent(MotionEvent e)
        {
            var args = new TouchEventArgs(true, e);
            Touch?.Invoke(this, args);
            return Touch != null && args.Handled || e.ActionMasked == MotionEventActions.Up && PerformClick();
        }

        public class TouchEventArgs : EventArgs
        {
            public TouchEventArgs(bool handled, MotionEvent e) { Handled = handled; Event = e; }
            public bool Handled { get; set; }
            public MotionEvent Event { get; }
        }

        public event EventHandler Click;
        public event EventHandler<LongClickEventArgs> LongClick;
        public virtual bool PerformClick()
        {
            Click?.Invoke(this, EventArgs.Empty);
            clickListener?.OnClick(this);
            return Click != null || clickListener != null;
        }
        public bool PerformLongClick()
        {
            var args = new LongClickEventArgs(true);
            LongClick?.Invoke(this, args);
            return LongClick != null && args.Handled;
        }

        public virtual View FindViewById(int id) => Id == id ? this : null;
        public bool Post(Action action) { action(); return true; }
        // A delayed action runs on the main thread after its time unless it is removed before; a redraw calls OnDraw with a
        // canvas (which draws nothing) once the message that runs now is done, while the view is laid out.
        readonly List<Action> delayed = new List<Action>();
        public bool PostDelayed(Action action, long delayMillis)
        {
            lock (delayed) delayed.Add(action);
            Android.App.Host.PostDelayed(() => { lock (delayed) if (!delayed.Remove(action)) return; action(); }, delayMillis);
            return true;
        }
        public bool RemoveCallbacks(Action action) { lock (delayed) return delayed.RemoveAll(a => a == action) > 0; }
        public void Invalidate() => Android.App.Host.PostNext(() => { if (IsLaidOut) OnDraw(new Android.Graphics.Canvas()); });
        public static View Inflate(Context context, int resource, ViewGroup root) => LayoutInflater.From(context).Inflate(resource, root);
        public virtual bool OnTouchEvent(MotionEvent e) => false;
        protected virtual void OnDetachedFromWindow() { }
        protected virtual void OnLayout(bool changed, int left, int top, int right, int bottom) { }
        protected virtual void OnDraw(Android.Graphics.Canvas canvas) { }
        public int MeasuredWidth { get; private set; }
        public int MeasuredHeight { get; private set; }
        protected virtual void OnMeasure(int widthMeasureSpec, int heightMeasureSpec) => SetMeasuredDimension(widthMeasureSpec, heightMeasureSpec);
        protected void SetMeasuredDimension(int measuredWidth, int measuredHeight) { MeasuredWidth = measuredWidth; MeasuredHeight = measuredHeight; }
        public virtual bool NestedScrollingEnabled { get; set; }
        public virtual bool HasNestedScrollingParent => false;
        public virtual bool StartNestedScroll(ScrollAxis axes) => false;
        public virtual void StopNestedScroll() { }
        public virtual bool DispatchNestedScroll(int dxConsumed, int dyConsumed, int dxUnconsumed, int dyUnconsumed, int[] offsetInWindow) => false;
        public virtual bool DispatchNestedPreScroll(int dx, int dy, int[] consumed, int[] offsetInWindow) => false;
        public virtual bool DispatchNestedFling(float velocityX, float velocityY, bool consumed) => false;
        public virtual bool DispatchNestedPreFling(float velocityX, float velocityY) => false;
        public T FindViewById<T>(int id) where T : View => FindViewById(id) as T;

        public class LongClickEventArgs : EventArgs
        {
            public LongClickEventArgs(bool handled) { Handled = handled; }
            public bool Handled { get; set; }
        }

        public interface IOnClickListener : IJavaObject
        {
            void OnClick(View v);
        }
        public interface IOnSystemUiVisibilityChangeListener : IJavaObject
        {
            void OnSystemUiVisibilityChange(StatusBarVisibility visibility);
        }

        public class FocusChangeEventArgs : EventArgs
        {
            public FocusChangeEventArgs(bool hasFocus) { HasFocus = hasFocus; }
            public bool HasFocus { get; }
        }
    }

    // Animates at once to the values asked for.
    public class ViewPropertyAnimator : Java.Lang.Object
    {
        readonly View view;
        internal ViewPropertyAnimator(View view) { this.view = view; }
        public ViewPropertyAnimator TranslationY(float value) { view.TranslationY = value; return this; }
        public ViewPropertyAnimator Alpha(float value) { view.Alpha = value; return this; }
        public ViewPropertyAnimator SetDuration(long duration) => this;
        public ViewPropertyAnimator WithEndAction(Java.Lang.IRunnable runnable) { runnable?.Run(); return this; }
        public void Start() { }
    }

    public interface IMenuItem : IJavaObject
    {
        int ItemId { get; }
        bool HasSubMenu { get; }
        ISubMenu SubMenu { get; }
        Java.Lang.ICharSequence TitleFormatted { get; }
        IMenuItem SetChecked(bool @checked);
        IMenuItem SetIcon(Android.Graphics.Drawables.Drawable icon);
        IMenuItem SetIcon(int iconRes);
        IMenuItem SetIntent(Android.Content.Intent intent);
        Android.Content.Intent Intent { get; }
        View ActionView { get; set; }
        bool ExpandActionView();
        IMenuItem SetTitle(string title);
        IMenuItem SetTitle(Java.Lang.ICharSequence title);
        Android.Graphics.Drawables.Drawable Icon { get; }
        IMenuItem SetVisible(bool visible);
        bool IsVisible { get; }
    }

    public interface IMenu : IJavaObject
    {
        IMenuItem Add(int groupId, int itemId, int order, string title);
        void Clear();
        IMenuItem FindItem(int id);
        IMenuItem GetItem(int index);
        int Size();
        bool PerformIdentifierAction(int id, MenuPerformFlags flags);
    }

    [Flags]
    public enum MenuPerformFlags { None = 0 }

    public interface ISubMenu : IMenu { }

    // A menu holds its items; an item holds its title, icon and flags.
    public class Menu : Java.Lang.Object, ISubMenu
    {
        readonly System.Collections.Generic.List<Item> items = new System.Collections.Generic.List<Item>();

        public IMenuItem Add(int groupId, int itemId, int order, string title) { var i = new Item(itemId, title); items.Add(i); return i; }
        public ISubMenu AddSubMenu(int groupId, int itemId, int order, string title) => ((Item)Add(groupId, itemId, order, title)).SubMenuItems = new Menu();
        public void Clear() => items.Clear();
        public IMenuItem FindItem(int id)
        {
            foreach (var i in items)
            {
                if (i.ItemId == id) return i;
                if (i.SubMenuItems?.FindItem(id) is IMenuItem found) return found;
            }
            return null;
        }
        public IMenuItem GetItem(int index) => items[index];
        public int Size() => items.Count;
        // A tap on a shown item, also one of a sub menu: its owner (the activity of an options menu) is told.
        internal Func<IMenuItem, bool> Selected { get; set; }
        public bool PerformIdentifierAction(int id, MenuPerformFlags flags) => FindItem(id) is IMenuItem item && item.IsVisible && (Selected?.Invoke(item) ?? false);

        sealed class Item : Java.Lang.Object, IMenuItem
        {
            public Item(int id, string title) { ItemId = id; Title = title; }
            public int ItemId { get; }
            public string Title { get; private set; }
            public bool Checked { get; private set; }
            public bool Visible { get; private set; } = true;
            public Android.Graphics.Drawables.Drawable Icon { get; private set; }
            public Android.Content.Intent Intent { get; private set; }
            internal Menu SubMenuItems { get; set; }
            public bool HasSubMenu => SubMenuItems != null;
            public ISubMenu SubMenu => SubMenuItems;
            public Java.Lang.ICharSequence TitleFormatted => Title == null ? null : new Java.Lang.String(Title);
            public IMenuItem SetChecked(bool @checked) { Checked = @checked; return this; }
            public IMenuItem SetIcon(Android.Graphics.Drawables.Drawable icon) { Icon = icon; return this; }
            public IMenuItem SetIcon(int iconRes) { Icon = new Android.Graphics.Drawables.ResourceDrawable(iconRes); return this; }
            public IMenuItem SetTitle(Java.Lang.ICharSequence title) { Title = title?.ToString(); return this; }
            public IMenuItem SetIntent(Android.Content.Intent intent) { Intent = intent; return this; }
            public IMenuItem SetTitle(string title) { Title = title; return this; }
            public IMenuItem SetVisible(bool visible) { Visible = visible; return this; }
            public bool IsVisible => Visible;
            public View ActionView { get; set; }
            public bool Expanded { get; private set; }
            public bool ExpandActionView() { Expanded = true; return true; }
        }
    }

    // Menus are built by the stand-in's inflater (LayoutXml.InflateMenu) from the app's Resources/menu files.
    public class MenuInflater : Java.Lang.Object
    {
        public static Action<int, IMenu> InflateMenu { get; set; } = LayoutXml.InflateMenu;
        public void Inflate(int menuRes, IMenu menu) => InflateMenu?.Invoke(menuRes, menu);
    }

    // Layouts are built by the host's inflater when it has one.
    public class LayoutInflater : Java.Lang.Object
    {
        readonly Context context;
        LayoutInflater(Context context) { this.context = context; }
        public static LayoutInflater From(Context context) => new LayoutInflater(context);
        public View Inflate(int resource, ViewGroup root) => Inflate(resource, root, root != null);
        public View Inflate(int resource, ViewGroup root, bool attachToRoot)
        {
            var view = Android.App.Activity.Inflate?.Invoke(context ?? root?.Context, resource);
            if (attachToRoot && root != null && view != null) { root.AddView(view); return root; }
            return view;
        }
    }

    public sealed class MotionEvent : Java.Lang.Object
    {
        MotionEvent(long downTime, long eventTime, MotionEventActions action, float x, float y) { DownTime = downTime; EventTime = eventTime; ActionMasked = action; this.x = x; this.y = y; }
        float x, y;
        public long DownTime { get; }
        public long EventTime { get; }
        public MotionEventActions ActionMasked { get; private set; }
        public MotionEventActions Action { get => ActionMasked; set => ActionMasked = value; }
        public void Recycle() { }
        public float GetX() => x;
        public float GetY() => y;
        public void OffsetLocation(float deltaX, float deltaY) { x += deltaX; y += deltaY; }
        public static MotionEvent Obtain(long downTime, long eventTime, MotionEventActions action, float x, float y, MetaKeyStates metaState) => new MotionEvent(downTime, eventTime, action, x, y);
        public static MotionEvent Obtain(MotionEvent other) => new MotionEvent(other.DownTime, other.EventTime, other.ActionMasked, other.x, other.y);
    }

    public enum MotionEventActions { Down = 0, Up = 1, Move = 2, Cancel = 3, Outside = 4, PointerDown = 5 }

    [Flags]
    public enum MetaKeyStates { None = 0 }

    public class KeyEvent : Java.Lang.Object
    {
    }

    public enum Keycode { Back = 4, Menu = 82 }

    public class GestureDetector : Java.Lang.Object
    {
        public interface IOnGestureListener : IJavaObject
        {
            bool OnDown(MotionEvent e);
            bool OnFling(MotionEvent e1, MotionEvent e2, float velocityX, float velocityY);
            void OnLongPress(MotionEvent e);
            bool OnScroll(MotionEvent e1, MotionEvent e2, float distanceX, float distanceY);
            void OnShowPress(MotionEvent e);
            bool OnSingleTapUp(MotionEvent e);
        }
    }

    public abstract class OrientationEventListener : Java.Lang.Object
    {
        protected OrientationEventListener(Context context) { }
        public bool Enabled { get; private set; }
        public bool CanDetectOrientation() => true;
        public void Enable() => Enabled = true;
        public void Disable() => Enabled = false;
        public abstract void OnOrientationChanged(int orientation);
    }

    public abstract class ViewGroup : View
    {
        // Replaced, not changed, on each add or remove: a test reads the views from its own thread while the main thread changes them.
        View[] children = new View[0];
        protected ViewGroup(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
        protected ViewGroup(Context context) : base(context) { }
        protected ViewGroup(Context context, Android.Util.IAttributeSet attrs) : base(context, attrs) { }

        public int ChildCount => children.Length;
        public View GetChildAt(int index) { var c = children; return index >= 0 && index < c.Length ? c[index] : null; }
        public virtual void AddView(View child) => AddView(child, -1);
        public void AddView(View child, int index)
        {
            var list = new List<View>(children);
            if (index < 0 || index > list.Count) index = list.Count;
            list.Insert(index, child);
            children = list.ToArray();
            child.Parent = this;
            child.LayoutParameters = Fit(child.LayoutParameters);
        }
        // The child's LayoutParams in this group's own kind, as Android's generateLayoutParams makes them when they don't fit.
        LayoutParams Fit(LayoutParams p)
        {
            for (var t = GetType(); t != null; t = t.BaseType)
                if (t.GetNestedType("LayoutParams")?.GetConstructor(new[] { typeof(int), typeof(int) }) is System.Reflection.ConstructorInfo c)
                {
                    if (c.DeclaringType.IsInstanceOfType(p)) return p;
                    var fit = (LayoutParams)c.Invoke(new object[] { p.Width, p.Height });
                    if (p is MarginLayoutParams m && fit is MarginLayoutParams f) f.SetMargins(m.LeftMargin, m.TopMargin, m.RightMargin, m.BottomMargin);
                    return fit;
                }
            return p;
        }
        public void AddView(View child, LayoutParams @params) { child.LayoutParameters = @params; AddView(child); }
        public void AddView(View child, int width, int height) => AddView(child, new LayoutParams(width, height));
        public void AddView(View child, int index, LayoutParams @params) { child.LayoutParameters = @params; AddView(child, index); }
        public virtual void RemoveView(View child) { children = Array.FindAll(children, c => c != child); child.Parent = null; }
        public virtual bool OnInterceptTouchEvent(MotionEvent ev) => false;
        public virtual void RemoveAllViews() { foreach (var c in children) c.Parent = null; children = new View[0]; }
        internal override void Shown() { foreach (var c in children) if (c.Visibility != ViewStates.Gone) c.Shown(); }

        internal View FindChild(Func<View, View> find)
        {
            foreach (var c in children)
                if (find(c) is View v) return v;
            return null;
        }

        public class LayoutParams : Java.Lang.Object
        {
            public const int MatchParent = -1, WrapContent = -2;
            public LayoutParams(int width, int height) { Width = width; Height = height; }
            public int Width { get; set; }
            public int Height { get; set; }
        }

        public class MarginLayoutParams : LayoutParams
        {
            public MarginLayoutParams(int width, int height) : base(width, height) { }
            public int LeftMargin, TopMargin, RightMargin, BottomMargin;
            public void SetMargins(int left, int top, int right, int bottom) { LeftMargin = left; TopMargin = top; RightMargin = right; BottomMargin = bottom; }
        }

        public override View FindViewById(int id)
        {
            if (Id == id) return this;
            foreach (var c in children)
                if (c.FindViewById(id) is View v) return v;
            return null;
        }
    }

    [Flags]
    public enum ScrollAxis { None = 0, Horizontal = 1, Vertical = 2 }

    public enum SurfaceOrientation { Rotation0 = 0, Rotation90 = 1, Rotation180 = 2, Rotation270 = 3 }

    [Flags]
    public enum GravityFlags { NoGravity = 0, CenterHorizontal = 1, CenterVertical = 16, Center = 17, Top = 48, Bottom = 80, Left = 3, Right = 5, Start = 8388611, End = 8388613 }

    public class Display : Java.Lang.Object
    {
        public SurfaceOrientation Rotation { get; set; }
        public void GetMetrics(Android.Util.DisplayMetrics outMetrics) { }
    }

    public interface IWindowManager : IJavaObject
    {
        Display DefaultDisplay { get; }
        WindowMetrics CurrentWindowMetrics { get; }
    }

    // The "window" service: one portrait phone screen of 1080 x 2400 pixels.
    public class WindowManager : Java.Lang.Object, IWindowManager
    {
        public Display DefaultDisplay { get; } = new Display();
        public WindowMetrics CurrentWindowMetrics { get; } = new WindowMetrics { Bounds = { Right = 1080, Bottom = 2400 } };
    }

    public sealed class WindowMetrics : Java.Lang.Object
    {
        public Android.Graphics.Rect Bounds { get; } = new Android.Graphics.Rect();
        public WindowInsets WindowInsets { get; } = new WindowInsets();
    }

    public sealed class WindowInsets : Java.Lang.Object
    {
        public Android.Graphics.Insets GetInsetsIgnoringVisibility(int typeMask) => new Android.Graphics.Insets();
        public static class Type
        {
            public static int SystemBars() => 7;
        }
    }

    public class WindowManagerLayoutParams : ViewGroup.LayoutParams
    {
        public WindowManagerLayoutParams() : base(-1, -1) { }
        public int WindowAnimations { get; set; }
    }

    public class ViewConfiguration : Java.Lang.Object
    {
        public bool HasPermanentMenuKey { get; set; }
        public static ViewConfiguration Get(Context context) => new ViewConfiguration();
    }

    public class KeyCharacterMap : Java.Lang.Object
    {
        public static bool DeviceHasKey(Keycode keyCode) => true;
    }

    public enum WindowFeatures { NoTitle = 1 }
    public enum LayerType { None = 0, Software = 1, Hardware = 2 }
    public enum TextAlignment { Inherit = 0, Gravity = 1, Center = 4, ViewStart = 5 }

    public enum ViewStates { Visible = 0, Invisible = 4, Gone = 8 }

    [Flags]
    public enum StatusBarVisibility { Visible = 0, Hidden = 4 }

    [Flags]
    public enum SystemUiFlags { Visible = 0, HideNavigation = 2, Fullscreen = 4, LayoutStable = 256, LayoutHideNavigation = 512, LayoutFullscreen = 1024, Immersive = 2048, LightStatusBar = 8192, LightNavigationBar = 16 }

    [Flags]
    public enum WindowManagerFlags
    {
        KeepScreenOn = 0x80, Fullscreen = 0x400, LayoutNoLimits = 0x200, ShowWhenLocked = 0x80000, TurnScreenOn = 0x200000, DismissKeyguard = 0x400000,
        TranslucentStatus = 0x4000000, TranslucentNavigation = 0x8000000, DrawsSystemBarBackgrounds = unchecked((int)0x80000000), Secure = 0x2000,
    }

    // A window holds its flags and decor view.
    public class Window : Java.Lang.Object
    {
        public WindowManagerFlags Flags { get; private set; }
        public View DecorView { get; } = new View(null);
        public void AddFlags(WindowManagerFlags flags) => Flags |= flags;
        public void SetFlags(WindowManagerFlags flags, WindowManagerFlags mask) => Flags = (Flags & ~mask) | (flags & mask);
        public GravityFlags Gravity { get; private set; }
        public void SetGravity(GravityFlags gravity) => Gravity = gravity;
        public WindowManagerLayoutParams Attributes { get; } = new WindowManagerLayoutParams();
        public int Width { get; private set; } = -1;
        public int Height { get; private set; } = -2;
        public void SetLayout(int width, int height) { Width = width; Height = height; }
        public void SetBackgroundDrawableResource(int resId) { }
        public bool RequestFeature(WindowFeatures featureId) => true;
        public void SetBackgroundDrawable(Android.Graphics.Drawables.Drawable drawable) { }
        public void ClearFlags(WindowManagerFlags flags) => Flags &= ~flags;
        public void SetStatusBarColor(Android.Graphics.Color color) { }
        public void SetNavigationBarColor(Android.Graphics.Color color) { }
    }

    public class ContextThemeWrapper : ContextWrapper
    {
        public ContextThemeWrapper() { }
        public ContextThemeWrapper(Context context, int themeResId) : base(context) { ThemeResId = themeResId; }
        public int ThemeResId { get; }
        protected ContextThemeWrapper(IntPtr javaReference, JniHandleOwnership transfer) : base(javaReference, transfer) { }
    }

    public class Surface : Java.Lang.Object { }
}

namespace Android.Views.InputMethods
{
    // Holds whether the soft keyboard is shown.
    public class InputMethodManager : Java.Lang.Object
    {
        public bool HideSoftInputFromWindow(Android.OS.IBinder windowToken, HideSoftInputFlags flags) => true;
        public bool ShowSoftInput(View view, ShowFlags flags) => true;
    }

    [System.Flags]
    public enum HideSoftInputFlags { None = 0 }

    [System.Flags]
    public enum ShowFlags { Implicit = 1, Forced = 2 }
}

namespace Android.Views.InputMethods
{
    public class EditorInfo : Java.Lang.Object
    {
        // The types of content (pictures) the field takes from a keyboard.
        public string[] ContentMimeTypes { get; set; }
    }

    public interface IInputConnection : Android.Runtime.IJavaObject
    {
        bool CommitContent(InputContentInfo inputContentInfo, int flags, Android.OS.Bundle opts);
    }

    // Content a keyboard commits: its URI and description.
    public class InputContentInfo : Java.Lang.Object
    {
        public InputContentInfo(Android.Net.Uri contentUri, Android.Content.ClipDescription description) { ContentUri = contentUri; Description = description; }
        public Android.Net.Uri ContentUri { get; }
        public Android.Content.ClipDescription Description { get; }
    }

    // The device's keyboard. A picture a user chooses in it is a file of the device, which the keyboard serves under its
    // own provider; as Android's keyboards do, it offers it only to a field that takes its type, and commits it through
    // the input connection the field makes, granting read access.
    public static class Keyboard
    {
        const string Provider = "com.android.inputmethod.content";
        public static bool CommitContent(Android.Widget.TextView field, string file, string mimeType)
        {
            var editorInfo = new EditorInfo();
            var connection = field.OnCreateInputConnection(editorInfo);
            var uri = Android.Net.Uri.Parse($"content://{Provider}{System.IO.Path.GetFullPath(file)}");
            return connection != null && System.Array.IndexOf(editorInfo.ContentMimeTypes ?? new string[0], mimeType) >= 0
                && connection.CommitContent(new InputContentInfo(uri, new Android.Content.ClipDescription(null, new[] { mimeType })), AndroidX.Core.View.InputMethod.InputConnectionCompat.InputContentGrantReadUriPermission, null);
        }
    }
}

namespace Android.Views.Animations
{
    public class Animation : Java.Lang.Object
    {
        public long Duration { get; set; }
        public RepeatMode RepeatMode { get; set; } = RepeatMode.Restart;
        public int RepeatCount { get; set; }
        public IInterpolator Interpolator { get; set; }
        public bool FillAfter { get; set; }
    }

    public enum RepeatMode { Restart = 1, Reverse = 2 }

    public interface IInterpolator : Android.Runtime.IJavaObject { }

    public class LinearInterpolator : Java.Lang.Object, IInterpolator { }

    public class AlphaAnimation : Animation
    {
        public AlphaAnimation(float fromAlpha, float toAlpha) { }
    }

}
