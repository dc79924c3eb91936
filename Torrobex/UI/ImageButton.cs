/*
 * Adds two Android views used by the UI: an emoji-capable text field that accepts images committed
 * by the keyboard, and a WebView that takes part in nested scrolling. MimeEditText wraps each
 * input connection so the keyboard's content commits reach a private listener, which checks
 * permissions and MIME types and passes the content URI up through its own event.
 * NestedScrollWebView rewrites touch events so a scrolling parent can consume vertical drags
 * before and after the page scrolls, and forwards all nested-scroll calls to a helper created in
 * the constructors.
 */
using Android.Content;
using Android.Runtime;
using Android.Util;
using Android.Views;
using Android.Views.InputMethods;
using Android.Webkit;
using AndroidX.Core.Content.Resources;
using AndroidX.Core.View;
using AndroidX.Core.View.InputMethod;
using AndroidX.Emoji.Widget;
using Torrobex.Shared;
using System;
using System.Collections.Generic;

namespace Torrobex.UI
{
	// Can't add CommitContent to Entry or Editor: https://stackoverflow.com/a/33060286/2352050
	[Register("peerem.MimeEditText")]
	internal class MimeEditText : EmojiEditText
	{
		/// <summary>
		/// Receives the content URI of an accepted image as a string.
		/// </summary>
		internal delegate void MimeContentEvent(string URI);
		internal event MimeContentEvent OnMimeContent;
		/// <summary>
		/// Declared to the keyboard as the accepted content types and reused as the filter for
		/// committed content.
		/// </summary>
		internal static readonly List<string> AllowedMimes = new List<string>() { "image/png", "image/gif", "image/jpeg", "image/webp" };

		public MimeEditText(Context context) : base(context) { }
		public MimeEditText(Context context, IAttributeSet attrs) : base(context, attrs) { }

		/// <summary>
		/// Runs whenever the keyboard connects; each call creates a new listener whose event is
		/// chained to this view's OnMimeContent.
		/// </summary>
		public override IInputConnection OnCreateInputConnection(EditorInfo editorInfo)
		{
			var ic = base.OnCreateInputConnection(editorInfo);
			// The MIME types must be set on editorInfo before wrapping, so the keyboard knows
			// which images it may offer.
			EditorInfoCompat.SetContentMimeTypes(editorInfo, AllowedMimes.ToArray());

			var callbackListner = new CallbackListner();
			callbackListner.OnMimeContent += CallbackMimeContent;

			return InputConnectionCompat.CreateWrapper(ic, editorInfo, callbackListner);
		}

		void CallbackMimeContent(string URI)
		{
			OnMimeContent?.Invoke(URI);
		}

		/// <summary>
		/// Receives content committed by the keyboard and raises its event only for the image types
		/// in AllowedMimes.
		/// </summary>
		class CallbackListner : BaseClass, InputConnectionCompat.IOnCommitContentListener
		{
			internal event MimeContentEvent OnMimeContent;

			/// <returns>True if the content insertion request is accepted</returns>
			public bool OnCommitContent(InputContentInfoCompat inputContentInfo, int flags, Android.OS.Bundle opts)
			{
				bool supported = true;
				// From API 25 the keyboard may ask for a temporary read grant; if the grant fails,
				// the commit is rejected.
				if ((int)Android.OS.Build.VERSION.SdkInt >= 25 && (flags & InputConnectionCompat.InputContentGrantReadUriPermission) != 0)
				{
					try
					{
						inputContentInfo.RequestPermission();
					}
					catch
					{
						supported = false;
					}
				}
				if (!supported)
					return false;

				bool allowed = true;
				// Every listed type must be in AllowedMimes; a single other type blocks the event.
				var mimeTypes = inputContentInfo.Description.FilterMimeTypes("*/*");
				foreach (var mime in mimeTypes)
				{
					if (!AllowedMimes.Contains(mime))
						allowed = false;
				}

				if (allowed)
				{
					OnMimeContent?.Invoke(inputContentInfo.ContentUri.ToString());
				}

				// Once any needed permission succeeds, the commit is reported as accepted whether
				// or not the event fired.
				return true;
			}
		}
	}

	/// <summary>
	/// WebView that shares vertical drags with a nested-scrolling parent before scrolling its own
	/// page.
	/// </summary>
	[Register("peerem.NestedScrollWebView")]
	internal class NestedScrollWebView : WebView, INestedScrollingChild
	{
		/// <summary>
		/// Set once the WebView has been sent a Cancel because the parent is scrolling, so a later
		/// plain move restarts its gesture with a Down.
		/// </summary>
		bool change;
		int lastMotionY;
		/// <summary>
		/// Total distance the view has moved in the window during the current gesture; added to
		/// event coordinates so they stay steady.
		/// </summary>
		int nestedYOffset;
		NestedScrollingChildHelper childHelper;

		/// <summary>
		/// Must run in every constructor, since all the nested-scroll overrides use childHelper.
		/// </summary>
		void Init()
		{
			childHelper = new NestedScrollingChildHelper(this);
			NestedScrollingEnabled = true;
		}

		public NestedScrollWebView(Context context) : base(context)
		{
			Init();
		}

		public NestedScrollWebView(Context context, IAttributeSet attrs) : base(context, attrs)
		{
			Init();
		}

		public NestedScrollWebView(Context context, IAttributeSet attrs, int defStyle) : base(context, attrs, defStyle)
		{
			Init();
		}

		readonly int[] scrollOffset = new int[2];
		readonly int[] scrollConsumed = new int[2];
		/// <summary>
		/// Down resets the offsets and starts nested scrolling, Move shares the drag with the
		/// parent, and Up, Cancel or a second pointer stop it.
		/// </summary>
		public override bool OnTouchEvent(MotionEvent e)
		{
			bool result = false;
			// A copy that can be shifted and changed to Down or recycled without touching the
			// caller's event.
			var trackedEvent = MotionEvent.Obtain(e);
			var action = e.ActionMasked;
			if (action == MotionEventActions.Down)
				nestedYOffset = 0;
			// Read before the offset is applied, so lastMotionY stays in raw touch coordinates.
			var y = (int)e.GetY();
			e.OffsetLocation(0, nestedYOffset);
			trackedEvent.OffsetLocation(0, nestedYOffset);

			switch (action)
			{
				case MotionEventActions.Down:
					lastMotionY = y;
					StartNestedScroll(ScrollAxis.Vertical);
					result = base.OnTouchEvent(e);
					change = false;
					break;
				case MotionEventActions.Move:
					// Positive when the finger moves up, meaning the content should scroll down.
					var deltaY = lastMotionY - y;
					// The parent gets the first chance; whatever it consumes is taken off deltaY.
					if (DispatchNestedPreScroll(0, deltaY, scrollConsumed, scrollOffset))
					{
						deltaY -= scrollConsumed[1];
						trackedEvent.OffsetLocation(0, scrollOffset[1]);
						nestedYOffset += scrollOffset[1];
					}
					var oldY = ScrollY;
					lastMotionY = y - scrollOffset[1];
					// Clamps at the top: with ScrollY 10 and deltaY -30, newScrollY is 0 and
					// deltaY becomes -20 left over for the parent.
					var newScrollY = Math.Max(0, oldY + deltaY);
					deltaY -= newScrollY - oldY;
					if (DispatchNestedScroll(0, newScrollY - deltaY, 0, deltaY, scrollOffset))
					{
						lastMotionY -= scrollOffset[1];
						trackedEvent.OffsetLocation(0, scrollOffset[1]);
						nestedYOffset += scrollOffset[1];
					}
					// The parent neither consumed nor moved anything, so the WebView handles the
					// move itself.
					if (scrollConsumed[1] == 0 && scrollOffset[1] == 0)
					{
						if (change)
						{
							change = false;
							// Restarts the WebView's own gesture after the Cancel sent earlier.
							trackedEvent.Action = MotionEventActions.Down;
							base.OnTouchEvent(trackedEvent);
						}
						else
						{
							result = base.OnTouchEvent(trackedEvent);
						}
						trackedEvent.Recycle();
					}
					else if (Math.Abs(lastMotionY - y) >= 10 && !change)
					{
						// After a parent-handled drag of at least 10 pixels, the WebView's gesture
						// is cancelled once so it does not also react.
						change = true;
						// Quick fire and forget https://stackoverflow.com/a/36003484/2352050
						base.OnTouchEvent(MotionEvent.Obtain(0, 0, MotionEventActions.Cancel, 0f, 0f, 0));
					}
					break;
				case MotionEventActions.Up:
				case MotionEventActions.Cancel:
				case MotionEventActions.PointerDown:
					StopNestedScroll();
					result = base.OnTouchEvent(e);
					break;
			}
			return result;
		}

		// https://stackoverflow.com/a/57415203/2352050
		public override bool NestedScrollingEnabled
		{
			get { return childHelper.NestedScrollingEnabled; }
			set { childHelper.NestedScrollingEnabled = value; }
		}

		public override bool StartNestedScroll(ScrollAxis axes)
		{
			return childHelper.StartNestedScroll((int)axes);
		}

		public override void StopNestedScroll()
		{
			childHelper.StopNestedScroll();
		}

		public override bool HasNestedScrollingParent
		{
			get { return childHelper.HasNestedScrollingParent; }
		}

		public override bool DispatchNestedScroll(int dxConsumed, int dyConsumed, int dxUnconsumed, int dyUnconsumed, int[] offsetInWindow)
		{
			return childHelper.DispatchNestedScroll(dxConsumed, dyConsumed, dxUnconsumed, dyUnconsumed, offsetInWindow);
		}

		public override bool DispatchNestedPreScroll(int dx, int dy, int[] consumed, int[] offsetInWindow)
		{
			return childHelper.DispatchNestedPreScroll(dx, dy, consumed, offsetInWindow);
		}

		public override bool DispatchNestedFling(float velocityX, float velocityY, bool consumed)
		{
			return childHelper.DispatchNestedFling(velocityX, velocityY, consumed);
		}

		public override bool DispatchNestedPreFling(float velocityX, float velocityY)
		{
			return childHelper.DispatchNestedPreFling(velocityX, velocityY);
		}
	}
}
