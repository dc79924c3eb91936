/*
 * Intent extra keys passed between the app's activities, for example BaseActivity.OnCreate reads
 * USERID from its intent to choose the account to load. Each value is the same text as its field
 * name, so a key in a bundle matches the constant that wrote it.
 */
namespace Torrobex.UI
{
        /// <summary>
        /// The keys are static readonly fields rather than const, so they cannot be used as case
        /// labels in a switch or as attribute arguments. Code that needs them there would have to
        /// compare with if statements instead.
        /// </summary>
        internal static class ActivityConsts
        {
                internal static readonly string TICKS = "TICKS";
                internal static readonly string POSTID = "POSTID";
                internal static readonly string USERID = "USERID";
                internal static readonly string GOBACK = "GOBACK";
                internal static readonly string GROUPID = "GROUPID";
                internal static readonly string FROMLIST = "FROMLIST";
                internal static readonly string FRIENDID = "FRIENDID";
                internal static readonly string ISCALLER = "ISCALLER";
                internal static readonly string NEWGROUP = "NEWGROUP";
                internal static readonly string BROADCAST = "BROADCAST";
                internal static readonly string VIDEOITEM = "VIDEOITEM";
                internal static readonly string CHATRESULT = "CHATRESULT";
                internal static readonly string MESSAGEITEM = "MESSAGEITEM";
                internal static readonly string GEOLOCATION = "GEOLOCATION";
                internal static readonly string ENABLEVIDEO = "ENABLEVIDEO";
                internal static readonly string SELECTEDFILE = "SELECTEDFILE";
                internal static readonly string STYLECHANGED = "STYLECHANGED";
                internal static readonly string ADDNEWFRIENDS = "ADDNEWFRIENDS";
                internal static readonly string ADDNEWACCOUNT = "ADDNEWACCOUNT";
                internal static readonly string PROFILECHANGED = "PROFILECHANGED";
                internal static readonly string SELECTEDFRIEND = "SELECTEDFRIEND";
                internal static readonly string CHANGEDINVITES = "CHANGEDINVITES";
                internal static readonly string SELECTEDMEDIAS = "SELECTEDMEDIAS";
                internal static readonly string SELECTEDACCOUNT = "SELECTEDACCOUNT";
                internal static readonly string CHANGEDACCOUNTS = "CHANGEDACCOUNTS";
                internal static readonly string FORWARDELEMENTS = "FORWARDELEMENTS";
                internal static readonly string FORWARDFROMUSER = "FORWARDFROMUSER";
                internal static readonly string EXTRASHOWFRAGMENT = "EXTRASHOWFRAGMENT";
                internal static readonly string SELECTEDMEDIAFOLDER = "SELECTEDMEDIAFOLDER";
        }
}
