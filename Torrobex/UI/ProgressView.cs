/*
 * Drives the send/read indicator of an item view. The constructor finds the icon and its container
 * once; SetProgress either hides the container or sets its padding, color and icon from the send
 * and read state.
 */
using Android.Content;
using Android.OS;
using Android.Views;
using Android.Widget;
using Torrobex.Common;
using Torrobex.Shared;
using System.Linq;

using Icon = Com.Elretia.Typeface.FontAwesome.Icon;

namespace Torrobex.UI
{
    internal class ProgressView
    {
        private readonly ImageView imgProgress;
        private readonly LinearLayout sendReadProgress;

        internal ProgressView(View itemView)
        {
            imgProgress = itemView.FindViewById<ImageView>(Resource.Id.imgProgress);
            sendReadProgress = itemView.FindViewById<LinearLayout>(Resource.Id.sendReadProgress);
        }

        internal void SetProgress(Context context, bool visible, TimeState sended, bool readed, 
            bool desktop, bool showPadding = false, bool useGrey = false)
        {
            sendReadProgress.Visibility = visible ? ViewStates.Visible : ViewStates.Gone;
            if (visible)
            {
                ImageFileUIHelper helper = new ImageFileUIHelper(context);
                // The right padding of 4 dp applies only when showPadding is set.
                int padding = helper.DPToPixel(4);
                sendReadProgress.SetPadding(0, 0, showPadding ? padding : 0, 0);
                // The first match wins: desktop, then fully sent or read, then partially sent,
                // then grey, then white or black by theme. For example, Partial with readed and
                // desktop both false gives notSendColor.
                int colorId = desktop ? Resource.Color.readedColor :
                    ((sended == TimeState.All) || readed) ? Resource.Color.sendColor :
                        sended == TimeState.Partial ? Resource.Color.notSendColor :
                    useGrey ? Resource.Color.greyItemText :
                  ThemeHelper.IsDarkBack ? Android.Resource.Color.White : Android.Resource.Color.Black;
                // A filled check circle when the item is read or desktop is set; otherwise an
                // outlined one, drawn at size 16 on a transparent background.
                imgProgress.SetImageDrawable(
                    IconHelper.Drawable(context, readed || desktop ? (Com.Elretia.Iconics.Typeface.IIcon)Icon.FawCheckCircle :
                        Com.Elretia.Typeface.FontAwesomeRegular.Icon.FarCheckCircle, 16, colorId, 
                        Android.Resource.Color.Transparent));
            }
        }
    }
}
