/*
 * Exposes a run of constants of the Java enum Icon, nested in the GoogleMaterial typeface class,
 * as static C# properties so managed code can pick an icon by name. Each property carries a
 * Register attribute with the Java field name it stands for. Its getter asks the JNI member table
 * _members for that static field by name plus JNI type descriptor, then wraps the returned handle
 * as a managed Icon. Nothing is stored here: every read goes back to the Java class, and because
 * Java enum constants are fixed singletons, repeated reads reach the same Java object.
 */
namespace Com.Elretia.Typeface
{
    public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
    {
        public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
        {
            /// <summary>
            /// The Register name gmd_phone_callback is the Java field this property stands for. The
            /// C# name drops the underscores and capitalises each piece, so gmd_phone_callback
            /// becomes GmdPhoneCallback, and every property in this class follows that same rule.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_callback")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneCallback {
                // The string passed to GetObjectValue is the field name, a dot, then the JNI
                // descriptor of the field's type. In the descriptor, the L and the closing
                // semicolon bracket a reference type, and the $ marks Icon as nested inside
                // GoogleMaterial. The lookup yields a local JNI reference. TransferLocalRef hands
                // ownership of that reference to GetObject, so the caller must not free it again.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_callback.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_phone_disabled and gmd_phone_enabled below are separate Java constants. The
            /// attribute string and the name before the dot in the getter must match each other, or
            /// the attribute and the lookup would refer to different fields.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_disabled")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneDisabled {
                // The field string is only read at run time. A name that the loaded Java class
                // lacks, or a descriptor that disagrees with the field's real type, therefore
                // fails when this getter first runs rather than when the code is compiled.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// The property has only a getter. Java enum constants are static final fields, so
            /// there is nothing a setter could assign.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_enabled")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneEnabled {
                // Nothing is cached in this property: each read repeats the static field lookup
                // and the wrapping. Code that uses one icon many times, for example while binding
                // a long list, can hold the returned Icon in a local variable instead of reading
                // the property again.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_enabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// The Java package in the descriptor,
            /// com/elretia/iconics/typeface/library/googlematerial, differs from the C# namespace
            /// Com.Elretia.Typeface. The descriptor must keep the Java path, because JNI resolves
            /// classes only by their Java names.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_forwarded")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneForwarded {
                // The descriptor part of the string is identical in every getter here, because
                // every field has the same declared type, Icon. Only the part before the dot
                // changes from property to property.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_forwarded.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// Short words keep their own piece when the name is converted, so gmd_phone_in_talk
            /// yields GmdPhoneInTalk, with In capitalised as a separate word.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_in_talk")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneInTalk {
                // Evaluation runs inside out. GetObjectValue performs the JNI static field read,
                // .Handle takes the raw reference from its result, and GetObject builds the typed
                // managed wrapper from that handle.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_in_talk.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_phone_iphone maps to GmdPhoneIphone. Only the first letter of each
            /// underscore-separated piece is raised, and the remaining letters keep the case they
            /// have in the Java name.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_iphone")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneIphone {
                // The generic argument Icon must name the same class as the descriptor. Otherwise
                // the managed wrapper would be typed as a class the Java object is not.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_iphone.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// As a static member of the nested type, this property is reached as
            /// GoogleMaterial.Icon.GmdPhoneLocked. No instance of either class is needed, since the
            /// Java field is static and is read through StaticFields.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_locked")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneLocked {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_locked.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// The Register string and the name before the dot in the getter string must stay equal
            /// to each other. The C# property name itself plays no part in the lookup.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_missed")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoneMissed {
                // GetObjectValue returns a reference wrapper rather than an Icon. .Handle extracts
                // the raw JNI handle that Java.Lang.Object.GetObject needs in order to create or
                // attach the managed peer.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_missed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_phone_paused closes the phone group. Its getter follows the same lookup and
            /// ownership pattern as the properties above.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_phone_paused")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhonePaused {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_phone_paused.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_photo is a prefix of several later names, such as gmd_photo_album and
            /// gmd_photo_camera. The lookup matches the whole name before the dot, so this property
            /// never resolves to one of the longer fields.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_photo")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhoto {
                // Because the target is a Java enum constant, the object reached here is the same
                // one that Java code sees when it uses this constant directly. Both sides
                // therefore work on a single instance.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_album")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoAlbum {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_album.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_photo_camera, gmd_photo_camera_back and gmd_photo_camera_front are three
            /// distinct fields. Their C# names grow piece by piece in the same way, so a suffix
            /// added to the Java name must also be added to the property name to keep them aligned.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_photo_camera")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoCamera {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_camera.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_camera_back")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoCameraBack {
                // Each call's local reference is released once GetObject takes ownership through
                // TransferLocalRef. Reading many icons in a row therefore does not keep building
                // up JNI local references in the current frame.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_camera_back.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_camera_front")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoCameraFront {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_camera_front.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_photo_filter and gmd_photo_library below are independent constants. Reading one
            /// does not load or touch the other's wrapper.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_photo_filter")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoFilter {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_filter.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_library")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoLibrary {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_library.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_photo_size_select_actual, _large and _small differ only in their last piece. A
            /// changed letter there either binds another existing field of that exact name or makes
            /// the lookup fail at run time.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_photo_size_select_actual")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoSizeSelectActual {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_size_select_actual.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_size_select_large")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoSizeSelectLarge {
                // As with every getter in this class, the argument is one string literal. There is
                // no runtime formatting of the field name, so the value looked up is exactly what
                // is written here.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_size_select_large.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_photo_size_select_small")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPhotoSizeSelectSmall {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_photo_size_select_small.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_picture_as_pdf becomes GmdPictureAsPdf. An acronym piece such as pdf is
            /// capitalised like any other word, giving Pdf rather than all capitals.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_picture_as_pdf")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPictureAsPdf {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_picture_as_pdf.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_picture_in_picture and gmd_picture_in_picture_alt are separate fields. The
            /// longer name is a distinct constant, not a variant chosen by a flag.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_picture_in_picture")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPictureInPicture {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_picture_in_picture.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_picture_in_picture_alt")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPictureInPictureAlt {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_picture_in_picture_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// Outlined forms such as gmd_pie_chart_outlined below have a field of their own,
            /// separate from gmd_pie_chart. Each therefore needs its own property and its own
            /// lookup string.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_pie_chart")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPieChart {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pie_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_pie_chart_outlined")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPieChartOutlined {
                // The getter for the outlined form differs from its neighbour only in the name
                // before the dot. The descriptor and the ownership mode are unchanged.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pie_chart_outlined.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_pin_drop")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPinDrop {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pin_drop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_pivot_table_chart has three pieces after the prefix, and each is capitalised in
            /// turn to give GmdPivotTableChart.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_pivot_table_chart")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPivotTableChart {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pivot_table_chart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_place")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlace {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_place.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_plagiarism")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlagiarism {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_plagiarism.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_playlist_add, gmd_playlist_add_check and gmd_playlist_play come before
            /// gmd_play_arrow here. Lookup is by exact name, so the order of properties has no
            /// effect on which field each one reads.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_playlist_add")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlaylistAdd {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_playlist_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_playlist_add_check")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlaylistAddCheck {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_playlist_add_check.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_playlist_play")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlaylistPlay {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_playlist_play.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_play_arrow and gmd_playlist_play share the letters play but bind unrelated
            /// fields. The whole string before the dot decides the match.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_play_arrow")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayArrow {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_arrow.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_play_circle_fill and gmd_play_circle_filled below are two Java fields whose
            /// names differ by two letters. Each property reads only its own field, so removing one
            /// leaves the other unaffected.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_play_circle_fill")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayCircleFill {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_circle_fill.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_play_circle_filled")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayCircleFilled {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_circle_filled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_play_circle_outline completes the play circle group. It follows the same getter
            /// pattern with its own field name.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_play_circle_outline")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayCircleOutline {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_circle_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// Disabled forms such as gmd_play_disabled, like gmd_phone_disabled earlier, are
            /// separate constants rather than a state of the base icon.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_play_disabled")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayDisabled {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_play_for_work")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlayForWork {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_play_for_work.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// Single-word names like gmd_plumbing produce a two-piece C# name, GmdPlumbing, under
            /// the same conversion rule.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_plumbing")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlumbing {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_plumbing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_plus_one spells its number as a word, giving GmdPlusOne. By contrast,
            /// gmd_qr_code_2 at the end keeps its digit, giving GmdQrCode2.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_plus_one")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPlusOne {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_plus_one.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// Short joining words stay as capitalised pieces, so gmd_point_of_sale becomes
            /// GmdPointOfSale.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_point_of_sale")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPointOfSale {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_point_of_sale.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_policy")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPolicy {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_policy.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_poll, gmd_polymer and gmd_pool are close in spelling. Each still resolves only
            /// to the field whose full name appears before its dot.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_poll")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPoll {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_poll.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_polymer")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPolymer {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_polymer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_pool")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPool {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pool.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_portable_wifi_off becomes GmdPortableWifiOff. Here wifi is one piece, so only
            /// its first letter is raised.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_portable_wifi_off")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPortableWifiOff {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_portable_wifi_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_portrait")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPortrait {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_portrait.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_post_add")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPostAdd {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_post_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_power and the three gmd_power_ names below are four separate constants. Each
            /// getter looks up only the exact name written in its own string.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_power")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPower {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_power.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_power_input")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPowerInput {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_power_input.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_power_off")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPowerOff {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_power_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// The trailing piece new in gmd_power_settings_new is just part of the field name.
            /// GmdPowerSettingsNew is read exactly like its neighbours.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_power_settings_new")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPowerSettingsNew {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_power_settings_new.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// This getter follows the shared pattern: a static field read by name and descriptor,
            /// then wrapping with ownership of the local reference passed to GetObject.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_pregnant_woman")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPregnantWoman {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_pregnant_woman.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_present_to_all")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPresentToAll {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_present_to_all.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_preview")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPreview {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_preview.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_print")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPrint {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_print.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_print_disabled pairs with gmd_print above. The disabled form is a separate field
            /// with its own lookup.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_print_disabled")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPrintDisabled {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_print_disabled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_priority_high")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPriorityHigh {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_priority_high.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_privacy_tip and gmd_psychology below are independent entries. Each property
            /// reads only its own field, so removing one does not affect the other.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_privacy_tip")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPrivacyTip {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_privacy_tip.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_psychology")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPsychology {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_psychology.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_public")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPublic {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_public.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_public and gmd_public_off bind to two fields. As with the other on and off pairs
            /// here, the off form is its own constant with its own getter.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_public_off")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPublicOff {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_public_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            [global::Android.Runtime.Register ("gmd_publish")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPublish {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_publish.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_published_with_changes yields GmdPublishedWithChanges. Four pieces after the
            /// prefix are each capitalised and joined.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_published_with_changes")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPublishedWithChanges {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_published_with_changes.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_push_pin becomes GmdPushPin, read through the same static field lookup as the
            /// rest.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_push_pin")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdPushPin {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_push_pin.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_qr_code treats qr as an ordinary piece, so the C# name uses Qr rather than all
            /// capitals.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_qr_code")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQrCode {
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_qr_code.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }

            /// <summary>
            /// gmd_qr_code_2 ends with a digit piece, which passes through the conversion unchanged
            /// as GmdQrCode2. C# allows digits after the first character of an identifier, so no
            /// extra prefix is needed.
            /// </summary>
            [global::Android.Runtime.Register ("gmd_qr_code_2")]
            public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQrCode2 {
                // The last getter behaves like all the others. It reads its static field anew on
                // each access and wraps the result as an Icon, and GetObject takes over the local
                // reference through TransferLocalRef.
                get { return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_qr_code_2.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef); }
            }
        }
    }
}
