/*
 * Dialog showing details of one chat message: the sender's name, picture and background, plus
 * sent, read and written times. The message is passed through the constructor, saved as JSON with
 * the instance state, and restored in OnCreate only when it is still unset. When the view is
 * created, own messages sent from the web show a desktop placeholder instead of sent and read
 * times. Own group messages use per-member times read from MessagesDb, and all other messages use
 * their single tick values.
 */
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Fragment.App;
using Torrobex.Communication;
using Torrobex.Common;
using Torrobex.Data;
using Torrobex.Json;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Com.Lilarcor.Cheeseknife;
using System.Collections.Generic;

using Convert = System.Convert;

namespace Torrobex.UI
{
    internal class MessageInfoFragment : DialogFragment
    {
        #region Variables

        /// <summary>
        /// These labels and images are bound by Cheeseknife.Inject in OnViewCreated and are null
        /// before that.
        /// </summary>
        [InjectView(Resource.Id.lblSent)]
        private readonly TextView lblSent;

        [InjectView(Resource.Id.lblReaded)]
        private readonly TextView lblReaded;

        [InjectView(Resource.Id.lblWritten)]
        private readonly TextView lblWritten;

        [InjectView(Resource.Id.lblSentValue)]
        private readonly TextView lblSentValue;

        [InjectView(Resource.Id.lblReadedValue)]
        private readonly TextView lblReadedValue;

        [InjectView(Resource.Id.lblWrittenValue)]
        private readonly TextView lblWrittenValue;

        [InjectView(Resource.Id.ProfilePicture)]
        private readonly ImageView ProfilePicture;

        [InjectView(Resource.Id.lblProfileNameFragment)]
        private readonly TextView lblProfileNameFragment;
        
        private const string MESSAGESTATE = "MESSAGESTATE";

        private DetailChat message;

        #endregion

        #region Constructores

        public MessageInfoFragment() { Init(); }
        internal MessageInfoFragment(DetailChat Message)
        {
            Init();

            message = Message;
        }

        #endregion

        #region DialogFragment

        public override void OnCreate(Bundle savedInstanceState)
        {
            base.OnCreate(savedInstanceState);

            // Restores only when no message has already been set, so an instance built with a
            // message keeps it.
            if (savedInstanceState != null && message == null)
            {
                var strMessage = savedInstanceState.GetString(MESSAGESTATE);

                if (!string.IsNullOrWhiteSpace(strMessage))
                {
                    message = JsonHelper.ConvertToObject<DetailChat>(strMessage);
                }
            }
        }

        public override void OnSaveInstanceState(Bundle outState)
        {
            base.OnSaveInstanceState(outState);

            outState.PutString(MESSAGESTATE, JsonHelper.ConvertToJson<DetailChat>(message));
        }

        public override View OnCreateView(LayoutInflater inflater, ViewGroup container, Bundle savedInstanceState)
        {
            return inflater.Inflate(Resource.Layout.fragment_chat_detail, container);
        }

        public override void OnViewCreated(View view, Bundle savedInstanceState)
        {
            base.OnViewCreated(view, savedInstanceState);

            Cheeseknife.Inject(this, view);
            
            lblProfileNameFragment.Text = message.Name;

            ifUIHelper.SetProfileImageAsync(ProfilePicture,
                                            message.Picture,
                                            UserImageType.User,
                                            ifUIHelper.DPToPixel(4),
                                            "AAAAAA");

            SetBackgroundImage(view,
                               string.IsNullOrWhiteSpace(message.CoverImage) ? message.Picture : message.CoverImage,
                               string.IsNullOrWhiteSpace(message.CoverImage));

            // Each tick-text call sets lines through its out argument so that the label can be
            // sized to the multi-line text; a web message skips those calls, so lines stays 1.
            var lines = 1;

            List<ObjectReader.ChatTimes> times = null;

            // Own messages sent from the web have no tick times and get the desktop placeholder
            // for both sent and read.
            var IWebMessage = message.IsSender && message.Web;
            var IChatGroup = message.IsSender && !string.IsNullOrWhiteSpace(message.GroupId);

            if (IChatGroup)
            {
                // Only own group messages load per-member send and read details; everything else
                // keeps times as null.
                times = MessagesDb.GetSendReadDetails(message);
            }

            lblSent.Text = ChatResources.Sent + ":";
            lblReaded.Text = ChatResources.Readed + ":";
            lblWritten.Text = ChatResources.Written + ":";
            // The web case wins first, then single-message ticks, then group ticks; the boolean
            // chooses sent (true) or read (false) times from the same list.
            lblSentValue.Text = IWebMessage ? "-" + ChatResources.DesktopMessage + "-" :
                                times == null ? ConversationHelper.GetTickText(message.SentTicks, "\r\n", out lines) :
                                                ConversationHelper.GetGroupTickText(times, true, "\r\n", out lines);
            // SetLines must follow each assignment, because lines is overwritten by the next text
            // call.
            lblSentValue.SetLines(lines);
            lblReadedValue.Text = IWebMessage ? "-" + ChatResources.DesktopMessage + "-" :
                                  times == null ? ConversationHelper.GetTickText(message.ReadedTicks, "\r\n", out lines) :
                                                  ConversationHelper.GetGroupTickText(times, false, "\r\n", out lines);
            lblReadedValue.SetLines(lines);
            // The written time is always shown, including for web messages.
            lblWrittenValue.Text = ConversationHelper.GetLocalTimestamp(message.TimeTicks, true);
        }
        
        #endregion
    }
}
