// Stand-in for Android.Resource and Android.Manifest (the platform's resource ids and permission names) of Mono.Android.
namespace Android
{
    public static class Resource
    {
        public static class Attribute
        {
            public const int ActionBarSize = 16843499;
            public const int ColorPrimary = 16843827;
            public const int ColorPrimaryDark = 16843828;
            public const int TextColorPrimary = 16842806;
            public const int TextColorSecondary = 16842808;
            public const int WindowBackground = 16842836;
        }

        public static class Color
        {
            public const int Black = 17170444;
            public const int DarkerGray = 17170432;
            public const int HoloBlueBright = 17170459;
            public const int HoloBlueDark = 17170451;
            public const int HoloGreenDark = 17170452;
            public const int HoloGreenLight = 17170453;
            public const int HoloOrangeDark = 17170457;
            public const int HoloPurple = 17170458;
            public const int HoloRedDark = 17170454;
            public const int HoloRedLight = 17170455;
            public const int PrimaryTextDark = 17170433;
            public const int PrimaryTextLight = 17170435;
            public const int Transparent = 17170445;
            public const int White = 17170443;
        }

        public static class Drawable
        {
            public const int IcInputAdd = 17301547;
            public const int StatNotifySync = 17301642;
            public const int StatSysDownload = 17301633;
            public const int StatSysPhoneCall = 17301644;
            public const int StatSysUpload = 17301640;
        }

        public static class Id
        {
            public const int Home = 16908332;
            public const int Summary = 16908304;
            public const int Title = 16908310;
            public const int SwitchWidget = 16908352;
            public const int Edit = 16908291;
            public const int Button1 = 16908313;
            public const int Button2 = 16908314;
        }
    }

    public static class Manifest
    {
        public static class Permission
        {
            public const string AccessBackgroundLocation = "android.permission.ACCESS_BACKGROUND_LOCATION";
            public const string AccessFineLocation = "android.permission.ACCESS_FINE_LOCATION";
            public const string Camera = "android.permission.CAMERA";
            public const string ManageExternalStorage = "android.permission.MANAGE_EXTERNAL_STORAGE";
            public const string ReadExternalStorage = "android.permission.READ_EXTERNAL_STORAGE";
            public const string RecordAudio = "android.permission.RECORD_AUDIO";
            public const string WriteExternalStorage = "android.permission.WRITE_EXTERNAL_STORAGE";
            public const string ReadMediaAudio = "android.permission.READ_MEDIA_AUDIO";
            public const string ReadMediaImages = "android.permission.READ_MEDIA_IMAGES";
            public const string ReadMediaVideo = "android.permission.READ_MEDIA_VIDEO";
        }
    }
}
