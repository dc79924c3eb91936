/*
 * Exposes constants of the Java enum FontAwesome$Icon to C# as read-only static properties of the
 * partial nested Icon class. Each getter asks _members.StaticFields for the Java static field
 * named in its descriptor string, takes the Handle of the returned reference and passes it to
 * GetObject, which wraps it in a managed Icon and takes over the JNI local reference. No getter
 * caches its result or writes any state; each only reads _members, so the properties can be read
 * in any order and each read repeats the JNI lookup. Adding an icon means adding a property whose
 * Register name, descriptor prefix and Java field all agree.
 */
using System;
using Android.Runtime;
using Com.Elretia.Iconics.Typeface;
using Java.Lang;

namespace Com.Elretia.Typeface
{
    public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
    {
        public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
        {
            /// <summary>
            /// The descriptor joins the Java field name and its JNI type signature with a dot:
            /// "faw_clock" + "." +
            /// "Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;", where L...;
            /// marks a class type and $ joins the nested Icon to FontAwesome.
            /// </summary>
            [global::Android.Runtime.Register("faw_clock")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClock => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_clock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The Register value names the Java field this property stands for and is the same
            /// text as the part before the dot in the descriptor; keep the two in step when either
            /// changes.
            /// </summary>
            [global::Android.Runtime.Register("faw_clone")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClone => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_clone.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// TransferLocalRef hands the local reference from GetObjectValue to GetObject, which
            /// releases it once the wrapper exists, so the caller has no JNI reference to free.
            /// </summary>
            [global::Android.Runtime.Register("faw_closed_captioning")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawClosedCaptioning => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_closed_captioning.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The descriptor names the Java type under
            /// com/elretia/iconics/typeface/library/fontawesome, while this C# type sits in
            /// Com.Elretia.Typeface. Lookup goes by the descriptor string, so the C# namespace can
            /// change without touching these strings.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloud => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// C# names drop the underscores of the Java name and capitalize each part:
            /// faw_cloud_download_alt splits into faw, cloud, download, alt and becomes
            /// FawCloudDownloadAlt.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_download_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudDownloadAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_download_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The field is found by name at run time, so if faw_cloud_meatball disappears from the
            /// Java class this still compiles and fails only when the getter runs.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_meatball")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudMeatball => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_meatball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Each read makes a fresh JNI call; when the same icon is needed in a loop, read
            /// FawCloudMoon once into a local.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_moon")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudMoon => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_moon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Java enum constants are single objects, so every read of FawCloudMoonRain reaches
            /// the same Java instance even though each read does its own lookup.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_moon_rain")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudMoonRain => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_moon_rain.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The type part of the descriptor must stay FontAwesome$Icon so the handle refers to
            /// an object of the class that GetObject&lt;Icon&gt; wraps.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_rain")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudRain => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_rain.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_cloud_showers_heavy has four parts, giving Faw + Cloud + Showers
            /// + Heavy = FawCloudShowersHeavy; the descriptor keeps the Java name unchanged.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_showers_heavy")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudShowersHeavy => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_showers_heavy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// A property's place in this list has no effect on lookup; FawCloudSun finds its
            /// constant only through "faw_cloud_sun" in its descriptor.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_sun")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudSun => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_sun.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// There is no setter, and GetObjectValue only reads the static field, so reading
            /// FawCloudSunRain cannot change the constant.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_sun_rain")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudSunRain => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_sun_rain.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// A null static field would give a zero Handle, for which GetObject returns null; enum
            /// constants are set when the Java class initializes, so this getter is expected to
            /// return an object.
            /// </summary>
            [global::Android.Runtime.Register("faw_cloud_upload_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCloudUploadAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cloud_upload_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Reading a static field makes the JVM initialize FontAwesome$Icon if it has not been
            /// yet, so the first icon read in a process may cost more than later ones.
            /// </summary>
            [global::Android.Runtime.Register("faw_cocktail")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCocktail => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cocktail.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// No try/catch surrounds the lookup, so a JNI failure propagates as an exception to
            /// whoever read FawCode.
            /// </summary>
            [global::Android.Runtime.Register("faw_code")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCode => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_code.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_code_branch maps to FawCodeBranch; the text before the dot must
            /// match exactly, including case, since Java field names are case-sensitive.
            /// </summary>
            [global::Android.Runtime.Register("faw_code_branch")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCodeBranch => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_code_branch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Register ties the property to "faw_coffee" for the Android binding runtime, while
            /// the getter body does its own lookup through the descriptor string.
            /// </summary>
            [global::Android.Runtime.Register("faw_coffee")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCoffee => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_coffee.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_cog and faw_cogs are separate fields; a one-letter slip in a descriptor selects
            /// another constant or fails at run time, never at compile time.
            /// </summary>
            [global::Android.Runtime.Register("faw_cog")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCog => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Icon implements IIcon, so FawCogs can be passed wherever the Iconics interface is
            /// expected without conversion.
            /// </summary>
            [global::Android.Runtime.Register("faw_cogs")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCogs => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cogs.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The descriptor ends with a semicolon because a JNI class signature runs from L to ;,
            /// and without it the string names no type.
            /// </summary>
            [global::Android.Runtime.Register("faw_coins")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCoins => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_coins.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Slashes separate the package parts inside the signature, as JNI requires; the only
            /// dot in the string is the one after faw_columns.
            /// </summary>
            [global::Android.Runtime.Register("faw_columns")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawColumns => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_columns.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawComment and FawComments differ only by a trailing s, matching the Java names
            /// faw_comment and faw_comments.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawComment => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Every getter here asks for a field of type FontAwesome$Icon, so only the part before
            /// the dot differs between entries.
            /// </summary>
            [global::Android.Runtime.Register("faw_comments")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawComments => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comments.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_comments_dollar gives FawCommentsDollar; the split happens only
            /// at underscores, so the plural stays one word.
            /// </summary>
            [global::Android.Runtime.Register("faw_comments_dollar")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentsDollar => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comments_dollar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_comment_alt becomes FawCommentAlt; it sits after FawComments although it sorts
            /// before it by C# name, which has no effect on lookup.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawCommentDollar reads faw_comment_dollar, a different field from the
            /// faw_comments_dollar behind FawCommentsDollar.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment_dollar")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentDollar => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment_dollar.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The Handle is a JNI local reference, valid only on the calling thread, so it goes
            /// straight to GetObject in the same expression instead of being stored.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment_dots")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentDots => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment_dots.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_comment_medical has three underscore-separated parts, giving the
            /// three capitalized words of FawCommentMedical.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment_medical")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentMedical => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawCommentSlash takes the same three steps as its neighbours: read
            /// faw_comment_slash, take the Handle, wrap it with ownership transfer.
            /// </summary>
            [global::Android.Runtime.Register("faw_comment_slash")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCommentSlash => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_comment_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_compact_disc becomes FawCompactDisc; renaming the C# property leaves the JNI
            /// lookup intact, since only the two strings refer to the Java side.
            /// </summary>
            [global::Android.Runtime.Register("faw_compact_disc")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCompactDisc => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_compact_disc.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_compass has a one-word suffix, so it maps simply to FawCompass; the descriptor
            /// still needs the full signature after the dot.
            /// </summary>
            [global::Android.Runtime.Register("faw_compass")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCompass => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_compass.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawCompress, FawCompressAlt and FawCompressArrowsAlt read three different fields;
            /// JNI compares whole field names, so a shared prefix never matches.
            /// </summary>
            [global::Android.Runtime.Register("faw_compress")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCompress => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_compress.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// GetObjectValue returns a reference wrapper, and its Handle property yields the raw
            /// pointer that GetObject takes.
            /// </summary>
            [global::Android.Runtime.Register("faw_compress_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCompressAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_compress_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_compress_arrows_alt has four parts, Faw, Compress, Arrows, Alt,
            /// joined into FawCompressArrowsAlt.
            /// </summary>
            [global::Android.Runtime.Register("faw_compress_arrows_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCompressArrowsAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_compress_arrows_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The =&gt; form makes FawConciergeBell a computed property with no backing field;
            /// each access runs the lookup again.
            /// </summary>
            [global::Android.Runtime.Register("faw_concierge_bell")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawConciergeBell => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_concierge_bell.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Register takes only the field name, faw_cookie; the type signature appears only in
            /// the descriptor given to GetObjectValue.
            /// </summary>
            [global::Android.Runtime.Register("faw_cookie")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCookie => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cookie.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_cookie_bite gives FawCookieBite; both strings keep the lower-case Java name, and
            /// only the C# identifier uses capitals.
            /// </summary>
            [global::Android.Runtime.Register("faw_cookie_bite")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCookieBite => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cookie_bite.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_copy and faw_copyright share a prefix, but the dot in "faw_copy." ends the name,
            /// so this lookup cannot reach the longer field.
            /// </summary>
            [global::Android.Runtime.Register("faw_copy")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCopy => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_copy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_copyright has no inner underscore, so it maps to FawCopyright as one word.
            /// </summary>
            [global::Android.Runtime.Register("faw_copyright")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCopyright => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_copyright.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The wrapper is a Java.Lang.Enum, so the constant's Java name and ordinal are
            /// reachable through it; the getter only returns the wrapper.
            /// </summary>
            [global::Android.Runtime.Register("faw_couch")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCouch => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_couch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_credit_card becomes FawCreditCard: two words after the prefix give two
            /// capitalized words after Faw.
            /// </summary>
            [global::Android.Runtime.Register("faw_credit_card")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCreditCard => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_credit_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// No getter derives one name from another, so each new variant such as FawCropAlt
            /// needs its own property and descriptor.
            /// </summary>
            [global::Android.Runtime.Register("faw_crop")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCrop => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_crop_alt gives Faw + Crop + Alt = FawCropAlt, followed in the
            /// descriptor by the shared Icon signature.
            /// </summary>
            [global::Android.Runtime.Register("faw_crop_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCropAlt => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crop_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The lookup does not fall back to a near match; if faw_cross were absent, reading
            /// FawCross would fail rather than return FawCrosshairs.
            /// </summary>
            [global::Android.Runtime.Register("faw_cross")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCross => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cross.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_crosshairs has no inner underscore, so Crosshairs stays a single word in
            /// FawCrosshairs.
            /// </summary>
            [global::Android.Runtime.Register("faw_crosshairs")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCrosshairs => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crosshairs.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawCrow and FawCrown differ by one letter; JNI treats faw_crow and faw_crown as
            /// unrelated names.
            /// </summary>
            [global::Android.Runtime.Register("faw_crow")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCrow => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crow.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawCrown takes no input, so the only failure points are the field lookup and the
            /// wrapping step.
            /// </summary>
            [global::Android.Runtime.Register("faw_crown")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCrown => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crown.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The descriptor for faw_crutch has the common form: field name, dot, L,
            /// slash-separated package, outer class, $Icon, semicolon.
            /// </summary>
            [global::Android.Runtime.Register("faw_crutch")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCrutch => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_crutch.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// No field in this class keeps the FawCube wrapper alive between reads; callers hold
            /// it as long as they need it.
            /// </summary>
            [global::Android.Runtime.Register("faw_cube")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCube => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cube.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: in the FawCubes descriptor, faw_cubes is the field,
            /// Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome the outer class, and
            /// $Icon the nested enum.
            /// </summary>
            [global::Android.Runtime.Register("faw_cubes")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCubes => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cubes.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_cut maps to FawCut; a three-letter suffix follows the same capitalization rule
            /// as longer ones.
            /// </summary>
            [global::Android.Runtime.Register("faw_cut")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawCut => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_cut.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// GetObjectValue resolves name and type together, so faw_database with a wrong
            /// signature would still fail to find the field.
            /// </summary>
            [global::Android.Runtime.Register("faw_database")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDatabase => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_database.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The global:: prefix on the property type keeps resolution unambiguous even if
            /// another type named Icon is in scope.
            /// </summary>
            [global::Android.Runtime.Register("faw_deaf")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDeaf => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_deaf.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// global:: on Android.Runtime types stops any nearer namespace or type named Android
            /// from hiding the runtime namespace.
            /// </summary>
            [global::Android.Runtime.Register("faw_democrat")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDemocrat => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_democrat.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Passing DoNotTransfer instead of TransferLocalRef would leave the local reference
            /// from faw_desktop to be freed by other means.
            /// </summary>
            [global::Android.Runtime.Register("faw_desktop")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDesktop => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_desktop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_dharmachakra is one word after the prefix, so FawDharmachakra is lower case
            /// after its D.
            /// </summary>
            [global::Android.Runtime.Register("faw_dharmachakra")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDharmachakra => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dharmachakra.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawDiagnoses works only if the FontAwesome$Icon class can be loaded at run time,
            /// since the field lookup starts from that class.
            /// </summary>
            [global::Android.Runtime.Register("faw_diagnoses")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiagnoses => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_diagnoses.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawDice heads a group whose Java names begin with faw_dice_; each variant appends a
            /// suffix and keeps its own descriptor.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDice => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_dice_d20 splits into faw, dice, d20; capitalizing each part
            /// gives FawDiceD20, with the digits unchanged.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_d20")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceD20 => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_d20.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_dice_d6 likewise yields FawDiceD6; digits are not split off, so no extra capital
            /// follows the 6.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_d6")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceD6 => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_d6.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The number is spelled out in faw_dice_five, unlike the d6 and d20 forms, and
            /// FawDiceFive follows that spelling.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_five")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceFive => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_five.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The getters for spelled-out numbers and for d-number forms differ only in the field
            /// name string.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_four")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceFour => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_four.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Eight fields here begin with faw_dice_; each descriptor names one field exactly, so
            /// the shared prefix causes no clash.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_one")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceOne => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_one.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// GetObject&lt;Icon&gt; returns FawDiceSix already typed as Icon, so callers need no
            /// cast from Java.Lang.Object.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_six")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceSix => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_six.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Its Register name and descriptor prefix are the same string, faw_dice_three, as for
            /// every property here.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_three")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceThree => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_three.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// FawDiceTwo ends the dice group; its signature tail matches FawDice, so the whole
            /// group shares one Java type.
            /// </summary>
            [global::Android.Runtime.Register("faw_dice_two")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDiceTwo => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dice_two.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Worked example: faw_digital_tachograph splits into faw, digital, tachograph and
            /// becomes FawDigitalTachograph.
            /// </summary>
            [global::Android.Runtime.Register("faw_digital_tachograph")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDigitalTachograph => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_digital_tachograph.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// A missing field surfaces only when the getter runs, so after changing the Java
            /// library, read each property once to catch renamed fields.
            /// </summary>
            [global::Android.Runtime.Register("faw_directions")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDirections => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_directions.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// The descriptor is a single literal with no run-time concatenation, so the lookup key
            /// for FawDisease is fixed at compile time.
            /// </summary>
            [global::Android.Runtime.Register("faw_disease")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDisease => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_disease.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// Once GetObject returns, the wrapper owns the Java reference for faw_divide; the
            /// caller need not release anything.
            /// </summary>
            [global::Android.Runtime.Register("faw_divide")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDivide => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_divide.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);

            /// <summary>
            /// faw_dizzy maps to FawDizzy, the last in this list; a new entry after it needs the
            /// same Register name, descriptor form and ownership flag as the rest.
            /// </summary>
            [global::Android.Runtime.Register("faw_dizzy")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawDizzy => Icon.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon>(_members.StaticFields.GetObjectValue("faw_dizzy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
        }
    }
}
