#pragma warning disable 1591

namespace Torrobex.UI {
	public partial class Resource {
		
		public partial class Styleable {
			
			private Styleable()
			{
			}
		}
		
		public partial class Xml {
			// aapt resource value: 2132148224
			public const int CallPreferences = 2132148224;
			
			// aapt resource value: 2132148225
			public const int CommonPreferences = 2132148225;
			
			// aapt resource value: 2132148226
			public const int ConversationsPreferences = 2132148226;
			
			// aapt resource value: 2132148227
			public const int FilePaths = 2132148227;
			
			// aapt resource value: 2132148228
			public const int HelpPreferences = 2132148228;
			
			// aapt resource value: 2132148229
			public const int image_share_filepaths = 2132148229;
			
			// aapt resource value: 2132148230
			public const int NotificationsPreferences = 2132148230;
			
			// aapt resource value: 2132148231
			public const int NotificationsPreferences26 = 2132148231;
			
			// aapt resource value: 2132148232
			public const int PreferencesDarkHeaders = 2132148232;
			
			// aapt resource value: 2132148233
			public const int PreferencesHeaders = 2132148233;
			
			// aapt resource value: 2132148234
			public const int ProfilePreferences = 2132148234;
			
			// aapt resource value: 2132148235
			public const int Searchable = 2132148235;
			
			// aapt resource value: 2132148236
			public const int SecurityPreferences = 2132148236;
			
			// aapt resource value: 2132148237
			public const int xamarin_essentials_fileprovider_file_paths = 2132148237;
			
			static Xml()
			{
				global::Android.Runtime.ResourceIdManager.UpdateIdValues();
			}
			
			private Xml()
			{
			}
		}
	}
}
#pragma warning restore 1591
