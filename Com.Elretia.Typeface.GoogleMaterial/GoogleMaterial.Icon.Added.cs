// Icon's constructor and the icons the app uses, in the binding's generated form.
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial {
		public sealed partial class Icon {

			internal Icon (IntPtr javaReference, JniHandleOwnership transfer) : base (javaReference, transfer)
			{
			}

			[Register ("gmd_delete")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdDelete {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_delete.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_thumb_up")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdThumbUp {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_thumb_up.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_timer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdTimer {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_timer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}

			[Register ("gmd_warning")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdWarning {
				get { return GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_warning.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef); }
			}
		}
	}
}
