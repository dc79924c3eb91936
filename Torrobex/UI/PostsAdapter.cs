/*
 * Shows SinglePost items in a RecyclerView as plain list rows or as cards, chosen once by
 * showAsCard. GetItemViewType picks the layout used by OnCreateViewHolder, and OnBindViewHolder
 * fills a PostsViewHolder from Posts. HTML bodies become plain text in list rows, a WebView in
 * HTML cards, or tappable link spans in other cards. Selected positions from the base adapter mark
 * rows as activated and map back to posts through SelectedPosts.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Android.Content;
using Android.Graphics.Drawables;
using Android.Net;
using Android.OS;
using Android.Text;
using Android.Text.Method;
using Android.Text.Style;
using Android.Views;
using Android.Webkit;
using Android.Widget;
using AndroidX.Core.Content;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Common;
using Torrobex.Shared;
using Torrobex.UI;
using Com.Lilarcor.Cheeseknife;
using Com.Elretia.Typeface;
using Java.Lang;
using static Android.Text.TextUtils;
using static Torrobex.Common.AndroidHelper;

namespace Torrobex.UI
{
    class PostsAdapter : CommListAdapter, ISrollAdapter
    {
        private readonly bool canEdit;
        private readonly bool showAsCard;
        /// <summary>
        /// The constructor reads its ActionActivity, so it must not be null.
        /// </summary>
        private readonly IMultiSelectAdapter adapter;

        internal PostsAdapter( IMultiSelectAdapter adapter, bool showAsCard, bool canEdit ) : base( adapter.ActionActivity )
        {
            HasElementsInDb = true;
            this.canEdit = canEdit;
            this.adapter = adapter;
            this.showAsCard = showAsCard;
            Posts = new List<SinglePost>( );
        }

        public override int ItemCount => Posts.Count;

        /// <summary>
        /// Returns the post's RowId, so the id follows the data rather than its place in the list.
        /// </summary>
        public override long GetItemId( int position )
        {
            return this.Posts[ position ].RowId;
        }

        public override RecyclerView.ViewHolder OnCreateViewHolder( ViewGroup parent, int viewType )
        {
            // View type 0 inflates one of two layouts chosen by showAsCard; any other type, which
            // GetItemViewType gives to posts with Raw set, inflates a third. All three are bound
            // through PostsViewHolder.
            var itemView = LayoutInflater.From( parent.Context ).Inflate( viewType == 0 ? ( this.showAsCard ? 2131558583 : 2131558584 ) : 2131558559, parent, false );
            RecyclerView.ViewHolder viewHolder = new PostsViewHolder( itemView );
            return viewHolder;
        }

        public override void OnBindViewHolder( RecyclerView.ViewHolder holder, int position )
        {
            var viewHolder = holder as PostsViewHolder;

            // Cards get one of three backgrounds: the Modern back theme first, then dark or light;
            // list rows use the base adapter's background.
            viewHolder.ListItemLayout.SetBackgroundResource( this.showAsCard
                ? ( ThemeHelper.BackTheme == ThemeHelper.BackColors.Modern ? 2131230859 : ThemeHelper.IsDarkBack ? 2131230858 : 2131230860 )
                : GetBackgroundResource( ) );

            // Holders are recycled, so the text is cleared first; an HTML card never writes
            // Message and would otherwise keep an earlier post's text.
            viewHolder.Message.Text = string.Empty;
            if ( !this.showAsCard )
            {
                // A Readed value of 0 or less shows the star; any positive value hides it.
                viewHolder.FunctionIcon.Visibility = Posts[ position ].Readed > 0L ? ViewStates.Gone : ViewStates.Visible;
                viewHolder.FunctionIcon.SetImageDrawable( IconHelper.Drawable( this.activity, GoogleMaterial.Icon.GmdStar, 0, 17170452, 0 ) );
            }
            else
            {
                // Emptied so a recycled card does not keep the previous post's content; Message is
                // shown again only for non-HTML cards below.
                this.ClearContainer( viewHolder.WebContainer );
                viewHolder.Message.Visibility = ViewStates.Gone;
                viewHolder.FunctionIcon.Visibility = this.canEdit ? ViewStates.Visible : ViewStates.Gone;
                if ( this.canEdit )
                    viewHolder.FunctionIcon.SetImageDrawable( IconHelper.Drawable( this.activity, GoogleMaterial.Icon.GmdEdit, 18, IconHelper.GetColor( ), 0 ) );
            }

            string text = Posts[ position ].Post;
            bool isHtml = this.convHelper.IsHtmlContent( text );

            if ( !this.showAsCard )
            {
                viewHolder.Poster.Text = Posts[ position ].Name;
                ifUIHelper.SetProfileImage( viewHolder.ProfilePicture, Posts[ position ].Picture, UserImageType.User, 0, "", 0, 0 );
            }

            // Shows the later of the two times: CreateTime 100 with WriteTime 250 displays 250,
            // and a WriteTime of 0 falls back to CreateTime.
            viewHolder.Timestamp.Text = ConversationHelper.GetLocalTimestamp( System.Math.Max( Posts[ position ].CreateTime, Posts[ position ].WriteTime ), true, 0 );
            if( this.showAsCard && isHtml) { 

                WebView webView = WebViewHelper.CreateWebView( adapter.ActionActivity, viewHolder.WebContainer, ViewGroup.LayoutParams.MatchParent, ViewGroup.LayoutParams.WrapContent );
                Android.Graphics.Color textColor = new Android.Graphics.Color( ContextCompat.GetColor( adapter.ActionActivity, ThemeTextColor( adapter.ActionActivity ) ) );
                // The theme text colour becomes a CSS rgb() string, e.g. R 33, G 33, B 33 gives
                // "rgb(33, 33, 33)"; alpha is dropped.
                string textColorString = string.Format( "rgb({0}, {1}, {2})", textColor.R, textColor.G, textColor.B );

                webView.SetBackgroundColor( new Android.Graphics.Color( ContextCompat.GetColor( adapter.ActionActivity, Android.Resource.Color.Transparent ) ) );

                WebViewHelper.ConfigureWebView( webView, new PostWebViewClient( adapter.ActionActivity ), null );

                string post = ResourceLoader.Post.Replace( "%POST%", text ).Replace( "%COLOR%", textColorString );

                WebViewHelper.LoadDatas( webView, post, false );
            }
            else
            {
                if ( !this.showAsCard )
                {
                    string original = text;
                    // List rows show only the HTML's text; a post whose text is blank but which
                    // holds an iframe is labelled Video rather than shown empty.
                    text = this.convHelper.GetPlainTextFromHtml( text );
                    if ( string.IsNullOrWhiteSpace( text ) && original.Contains( "<iframe" ) )
                        text = "Video";

                    viewHolder.Message.Text = text;
                }
                else
                {
                    viewHolder.Message.Visibility= ViewStates.Visible;
                    SetTextViewHtml( viewHolder.Message, text );
                }
            }

            var first = position == 0;
            if( first )
                viewHolder.LineIndicatorTop.Background = null;
            else
                viewHolder.LineIndicatorTop.SetBackgroundResource( 2131231059 );

            if ( this.showAsCard )
            {
                // A new listener is set on every bind, so a recycled card opens the post it shows
                // now.
                EditClicks onClicks = new EditClicks( this.activity, Posts[ position ].PostId );
                viewHolder.FunctionIcon.SetOnClickListener( onClicks );
            }

            holder.ItemView.Activated = this.selectedItems.Contains( position );
        }
        /// <summary>
        /// Puts a UrlClicks span over the same start, end and flags, then removes the URLSpan so
        /// the tap goes to UrlClicks alone.
        /// </summary>
        void MakeLinkClickable( SpannableStringBuilder strBuilder, URLSpan span )
        {
            int start = strBuilder.GetSpanStart( span );
            int end = strBuilder.GetSpanEnd( span );
            SpanTypes flags = strBuilder.GetSpanFlags( span );
            ClickableSpan clickable = new UrlClicks( adapter.ActionActivity, span.URL );
            strBuilder.SetSpan( clickable, start, end, flags );
            strBuilder.RemoveSpan( span );
        }

        ICharSequence NoTrailingWhiteLines( ICharSequence text )
        {
            // Strips trailing newlines one at a time, e.g. "Hi\n\n" becomes "Hi"; spaces stay, and
            // empty text returns unchanged.
            while ( text.Length( ) > 0 && text.CharAt( text.Length( ) - 1 ) == '\n' )
            {
                text = text.SubSequenceFormatted( 0, text.Length( ) - 1 );
            }
            return text;
        }

        void SetTextViewHtml( TextView text, string htmlString )
        {
            // Html.FromHtml can end its output with newlines, which would add blank lines under
            // the card text, so they are stripped first.
            ICharSequence sequence = this.NoTrailingWhiteLines( Html.FromHtml( htmlString, FromHtmlOptions.ModeLegacy ) );
            SpannableStringBuilder strBuilder = new SpannableStringBuilder( sequence );
            Java.Lang.Object[ ] urls = strBuilder.GetSpans( 0, sequence.Length(), Java.Lang.Class.FromType( typeof( URLSpan ) ) );
            foreach ( URLSpan span in urls.Cast<URLSpan>( ) )
            {
                MakeLinkClickable( strBuilder, span );
            }
            text.TextFormatted = strBuilder;
            // LinkMovementMethod routes taps to ClickableSpans; without it the links would show
            // but not respond.
            text.MovementMethod = LinkMovementMethod.Instance;
        }

        internal List<SinglePost> Posts { get; set; }

        internal List<SinglePost> SelectedPosts => this.GetSelectedIds( );

        public override int GetItemViewType( int position )
        {
            if ( this.Posts[position].Raw != null )
                return 1;
            else
                return 0;
        }

        public bool HasElementsInDb { get; set; }

        /// <summary>
        /// Each selected position has to be a valid index into Posts, or the lookup throws.
        /// </summary>
        List<SinglePost> GetSelectedIds( )
        {
            var files = new List<SinglePost>( );
            foreach ( var position in this.selectedItems )
            {
                files.Add( Posts[position] );
            }
            return files;
        }

        /// <summary>
        /// Click listener for the card edit icon; it keeps the activity and post id and opens that
        /// post through CommonFunctions.
        /// </summary>
        private class EditClicks : BaseClass, Android.Views.View.IOnClickListener
        {
            private readonly string postId;
            private readonly Android.App.Activity activity;

            internal EditClicks( Android.App.Activity activity, string postId )
            {
                this.postId = postId;
                this.activity = activity;
            }

            public void OnClick( View v )
            {
                var comF = new CommonFunctions( this.activity );
                comF.StartPostActivity( this.activity, this.postId );
            }
        }

        /// <summary>
        /// Opens the link with an ACTION_VIEW intent; if no app can handle it,
        /// ActivityNotFoundException is caught and the tap does nothing.
        /// </summary>
        class UrlClicks : ClickableSpan
        {
            readonly string url;
            readonly Android.App.Activity activity;

            internal UrlClicks( Android.App.Activity activity, string url )
            {
                this.url = url;
                this.activity = activity;
            }

            public override void OnClick( View widget )
            {
                Intent intent = new Intent( Intent.ActionView, Android.Net.Uri.Parse( url ) );
                try
                {
                    this.activity.StartActivity( intent );
                }
                catch ( ActivityNotFoundException )
                {
                }
            }
        }
    }
}
