/*
 * Caches every view a chat message row can use: text and quote, picture and GIF, link previews and
 * web content, transfer progress and buttons, audio file controls and timestamp parts. Cheeseknife
 * fills all the attributed properties from the item view, and the constructor adds a ProgressView
 * only for holders built as sender rows. Nothing here shows or hides a view, so a holder starts
 * with the layout's default visibility and binding code decides the rest.
 */
using Android.Views;
using Android.Widget;
using AndroidX.AppCompat.Widget;
using AndroidX.Emoji.Widget;
using Torrobex.UI;
using Com.Lilarcor.Cheeseknife;

namespace Torrobex.UI
{
    internal class MessagesViewHolder : AndroidX.RecyclerView.Widget.RecyclerView.ViewHolder
    {
        /// <summary>
        /// Get-only and null unless the holder was built with isSender true, so code that uses it
        /// has to check for null first.
        /// </summary>
        internal ProgressView Progress { get; }
        [InjectView( Resource.Id.name )]
        internal TextView Name { get; private set; }
        [InjectView( Resource.Id.play )]
        internal ImageView Play { get; private set; }
        [InjectView( Resource.Id.quote )]
        internal QuoteView Quote { get; private set; }
        [InjectView( Resource.Id.lifetime )]
        internal TextView Lifetime { get; private set; }
        [InjectView( Resource.Id.typeInfo )]
        internal TextView TypeInfo { get; private set; }
        [InjectView( Resource.Id.sizeInfo )]
        internal TextView SizeInfo { get; private set; }
        [InjectView( Resource.Id.editInfo )]
        internal TextView EditInfo { get; private set; }
        [InjectView( Resource.Id.picture )]
        internal ImageView Picture { get; private set; }
        [InjectView( Resource.Id.timestamp )]
        internal TextView Timestamp { get; private set; }
        [InjectView( Resource.Id.infoIcon )]
        internal ImageView InfoIcon { get; private set; }
        [InjectView( Resource.Id.contextIcon )]
        internal ImageView ContextIcon { get; private set; }
        /// <summary>
        /// An EmojiTextView, so message text with emoji renders through the AndroidX emoji support.
        /// </summary>
        [InjectView( Resource.Id.message )]
        internal EmojiTextView Message { get; private set; }
        [InjectView( Resource.Id.specialState )]
        internal ImageView SpecialState { get; private set; }
        [InjectView( Resource.Id.profilePicture )]
        internal ImageView ProfilePicture { get; private set; }
        [InjectView( Resource.Id.mediaLayout )]
        internal LinearLayout MediaLayout { get; private set; }
        [InjectView( Resource.Id.linkPreviews )]
        internal LinearLayout LinkPreviews { get; private set; }
        [InjectView( Resource.Id.webContainer )]
        internal LinearLayout WebContainer { get; private set; }
        [InjectView( Resource.Id.chatContainer )]
        internal LinearLayout ChatContainer { get; private set; }
        [InjectView( Resource.Id.chatItemLayout )]
        internal FrameLayout ChatItemLayout { get; private set; }
        [InjectView( Resource.Id.progressPercent )]
        internal ProgressBar ProgressPercent { get; private set; }
        [InjectView( Resource.Id.contentWrapper )]
        internal LinearLayout ContentWrapper { get; private set; }
        [InjectView( Resource.Id.buttonUpDown )]
        internal AppCompatButton ButtonUpDown { get; private set; }
        [InjectView( Resource.Id.upDownContainer )]
        internal LinearLayout UpDownContainer { get; private set; }
        [InjectView( Resource.Id.progressButtons )]
        internal LinearLayout ProgressButtons { get; private set; }
        [InjectView( Resource.Id.contentContainer )]
        internal LinearLayout ContentContainer { get; private set; }
        [InjectView( Resource.Id.gifPicture )]
        internal MessageGifImageView GifPicture { get; private set; }
        [InjectView( Resource.Id.timestampContainer )]
        internal LinearLayout TimestampContainer { get; private set; }
        /// <summary>
        /// The audio file container has its own progress bar and button layout, apart from
        /// ProgressPercent and ProgressButtons, so one holder can keep both kinds of transfer
        /// state.
        /// </summary>
        [InjectView ( Resource.Id.playerFileContainer )]
        internal LinearLayout PlayerFileContainer { get; private set; }
        [InjectView ( Resource.Id.progressPercentAudioFile )]
        internal ProgressBar ProgressPercentAudioFile { get; private set; }
        [InjectView ( Resource.Id.progressButtonsAudioFile )]
        internal LinearLayout ProgressButtonsAudioFile { get; private set; }


        /// <summary>
        /// isSender is read only here; a holder built with false keeps a null Progress even if it
        /// is later bound to a row from the sender.
        /// </summary>
        internal MessagesViewHolder( View itemView, bool isSender ) : base( itemView )
        {
            Cheeseknife.Inject( this, itemView );
            Progress = isSender ? new ProgressView( itemView ) : null;
        }
    }
}
