// Stand-in for Android.Text (android.text) of Mono.Android.
using System;
using System.Collections.Generic;
namespace Android.Text
{
    public class TextChangedEventArgs : EventArgs
    {
        public TextChangedEventArgs(Java.Lang.ICharSequence text, int start, int before, int after) { Text = text; Start = start; }
        public Java.Lang.ICharSequence Text { get; }
        public int Start { get; }
    }

    // Text with spans laid over ranges of it.
    public class SpannableString : Java.Lang.Object, ISpanned
    {
        readonly string text;
        protected readonly List<(Java.Lang.Object span, int start, int end)> spans = new List<(Java.Lang.Object, int, int)>();
        public SpannableString(string text) { this.text = text ?? string.Empty; }
        public SpannableString(Java.Lang.ICharSequence text) : this(text?.ToString()) { }
        public virtual int Length() => ToString().Length;
        public char CharAt(int index) => ToString()[index];
        public Java.Lang.ICharSequence SubSequenceFormatted(int start, int end) => new SpannableString(ToString().Substring(start, end - start));
        public SpanTypes GetSpanFlags(Java.Lang.Object what) => SpanTypes.ExclusiveExclusive;
        public void SetSpan(Java.Lang.Object what, int start, int end, SpanTypes flags) => spans.Add((what, start, end));
        public void RemoveSpan(Java.Lang.Object what) => spans.RemoveAll(s => s.span == what);
        public Java.Lang.Object[] GetSpans(int start, int end, Java.Lang.Class type)
            => spans.FindAll(s => s.start < end && s.end > start && (type == null || s.span.Class.Name == type.Name)).ConvertAll(s => s.span).ToArray();
        public int GetSpanStart(Java.Lang.Object what) => spans.Find(s => s.span == what).start;
        public int GetSpanEnd(Java.Lang.Object what) => spans.Find(s => s.span == what).end;
        public override string ToString() => text;
    }

    public class SpannableStringBuilder : SpannableString
    {
        readonly System.Text.StringBuilder builder = new System.Text.StringBuilder();
        public SpannableStringBuilder() : base(string.Empty) { }
        public SpannableStringBuilder(string text) : base(string.Empty) { builder.Append(text); }
        public SpannableStringBuilder(Java.Lang.ICharSequence text) : this(text?.ToString()) { }
        public SpannableStringBuilder Append(string text) { builder.Append(text); return this; }
        public override string ToString() => builder.ToString();
    }

    [Flags]
    public enum SpanTypes { ExclusiveExclusive = 33 }

    public enum FromHtmlOptions { ModeLegacy = 0 }

    public interface ISpanned : Java.Lang.ICharSequence { }

    // Html text; tags are kept as they are.
    public static class Html
    {
        sealed class Spanned : Java.Lang.Object, ISpanned
        {
            readonly string text;
            public Spanned(string text) { this.text = text ?? string.Empty; }
            public char CharAt(int index) => text[index];
            public int Length() => text.Length;
            public Java.Lang.ICharSequence SubSequenceFormatted(int start, int end) => new Spanned(text.Substring(start, end - start));
            public override string ToString() => text;
        }
        public static ISpanned FromHtml(string source, FromHtmlOptions flags) => new Spanned(source);
        public static ISpanned FromHtml(string source) => new Spanned(source);
    }

    public static class TextUtils
    {
    }
}

namespace Android.Text.Method
{
    public interface IMovementMethod : Android.Runtime.IJavaObject { }

    public class LinkMovementMethod : Java.Lang.Object, IMovementMethod
    {
        public static IMovementMethod Instance { get; } = new LinkMovementMethod();
    }
}

namespace Android.Text.Style
{
    public abstract class CharacterStyle : Java.Lang.Object { }

    public class ForegroundColorSpan : CharacterStyle
    {
        public ForegroundColorSpan(Android.Graphics.Color color) { ForegroundColor = color.ToArgb(); }
        public int ForegroundColor { get; }
    }

    public abstract class ClickableSpan : CharacterStyle
    {
        public abstract void OnClick(Android.Views.View widget);
    }

    public class URLSpan : ClickableSpan
    {
        public URLSpan(string url) { URL = url; }
        public string URL { get; }
        public override void OnClick(Android.Views.View widget) { }
    }
}

namespace Android.Text.Util
{
    [Flags]
    public enum MatchOptions { WebUrls = 1, PhoneNumbers = 4, All = 15 }
}
