/*
 * Exposes each constant of the Java Icon enum as a static, read-only C# property of type Icon, so
 * managed code can obtain the constants as IIcon values. Every getter follows the same path. It
 * asks _members.StaticFields for the static field named by a "field-name.descriptor" string, takes
 * the raw JNI handle from the returned reference, and passes that handle to
 * Java.Lang.Object.GetObject, which wraps it in a managed Icon and takes over the local reference.
 * No state is kept between reads, so each access crosses into Java again. For every property, the
 * Register name and the field name in its lookup string must match each other and the Java class.
 */
using System;
using Android.Runtime;
using Java.Lang;

namespace Com.Elretia.Typeface
{
    public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

        public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

            /// <summary>
            /// The Register name is the Java static field this property stands for. It must equal
            /// the text before the first dot in the getter's lookup string, faw_hourglass_end here,
            /// so the two have to change together.
            /// </summary>
            [Register ("faw_hourglass_end")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHourglassEnd {
                // With no setter, the property is read-only from C#, and each read returns the
                // object the Java field refers to at the moment of the call.
                get {
                    // The string passed to GetObjectValue has two parts joined by a dot: the Java
                    // static field name, then its JNI type signature. The signature
                    // "Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;" is
                    // the enum class, with "$" separating the nested Icon type from FontAwesome.
                    // If either part stops matching the loaded Java class, the lookup fails at run
                    // time rather than at compile time.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_hourglass_end.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_hourglass_half becomes FawHourglassHalf: each underscore is dropped, the word
            /// after it is capitalised, and the faw prefix is capitalised as well.
            /// </summary>
            [Register ("faw_hourglass_half")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHourglassHalf {
                get {
                    // TransferLocalRef hands the local JNI reference returned by GetObjectValue
                    // over to GetObject, which becomes responsible for releasing it, so the raw
                    // handle must not be used again after this call.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_hourglass_half.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_hourglass_start shares its prefix with the two hourglass fields above, but each
            /// is a separate Java field with its own getter and its own full name in the lookup
            /// string.
            /// </summary>
            [Register ("faw_hourglass_start")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHourglassStart {
                get {
                    // GetObjectValue returns a JNI reference, Handle takes the raw pointer from
                    // it, and the type argument Icon tells GetObject which managed wrapper class
                    // to build around that pointer.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_hourglass_start.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// Adding a constant means copying one block and changing the name in three places:
            /// Register("faw_house_damage"), the property name FawHouseDamage, and the field part
            /// of the lookup string.
            /// </summary>
            [Register ("faw_house_damage")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHouseDamage {
                get {
                    // The getter keeps no cached value, so two reads of FawHouseDamage make two
                    // JNI field lookups; a caller that needs the icon repeatedly can hold it in a
                    // local variable.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_house_damage.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_house_user becomes FawHouseUser. The C# name serves only managed callers, while
            /// the Register name and the lookup string are what tie the property to Java.
            /// </summary>
            [Register ("faw_house_user")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHouseUser {
                get {
                    // The property is static, so callers reach it as FontAwesome.Icon.FawHouseUser
                    // without first creating an instance of FontAwesome or Icon.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_house_user.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// A name with one word after the prefix still gains the capitalised prefix, so
            /// faw_hryvnia becomes FawHryvnia.
            /// </summary>
            [Register ("faw_hryvnia")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHryvnia {
                get {
                    // The result is typed as Icon, which implements IIcon, so it can be passed
                    // wherever an IIcon is expected without a cast.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_hryvnia.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// A one-letter segment becomes its own capital, so faw_h_square maps to FawHSquare
            /// rather than FawHsquare.
            /// </summary>
            [Register ("faw_h_square")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawHSquare {
                get {
                    // The text after the dot is identical in every getter because every field has
                    // the Icon enum type; only the field name in front of it differs.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_h_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_ice_cream has two words after the prefix, so the C# name FawIceCream has two
            /// capitalised segments after Faw.
            /// </summary>
            [Register ("faw_ice_cream")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIceCream {
                get {
                    // JNI class descriptors separate package parts with slashes, so the only dot
                    // in this string is the one that splits the field name from its type.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_ice_cream.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_icicles becomes FawIcicles, and like every property here it returns the same
            /// Icon type as its Java field.
            /// </summary>
            [Register ("faw_icicles")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIcicles {
                get {
                    // In a JNI descriptor a class type is written as L, then the slash-separated
                    // class path, then a semicolon; the descriptor is not valid without that
                    // closing semicolon.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_icicles.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// Icon extends Java.Lang.Enum, and a Java enum constant's name() equals its field
            /// name, so FawIcons.Name() yields faw_icons, the same text as the Register attribute.
            /// </summary>
            [Register ("faw_icons")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIcons {
                get {
                    // global:: makes each type name resolve from the root namespace, so a nearby
                    // namespace or type called Java or Com cannot change what these references
                    // mean.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_icons.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_id_badge maps to FawIdBadge; the two-letter word id becomes Id, not ID.
            /// </summary>
            [Register ("faw_id_badge")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIdBadge {
                get {
                    // The descriptor's Java package,
                    // com/elretia/iconics/typeface/library/fontawesome, differs from the C#
                    // namespace Com.Elretia.Typeface. Only the descriptor is used for the lookup,
                    // so renaming the C# namespace leaves it working.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_id_badge.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_id_card must stay distinct from faw_id_card_alt below; the lookup matches the
            /// full field name before the dot, not a prefix of it.
            /// </summary>
            [Register ("faw_id_card")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIdCard {
                get {
                    // A Java enum constant is created once when its class is initialised, so every
                    // read of FawIdCard reaches the same Java object even though each read obtains
                    // a new local reference.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_id_card.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_id_card_alt maps to FawIdCardAlt, with each of the three words after the prefix
            /// capitalised.
            /// </summary>
            [Register ("faw_id_card_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIdCardAlt {
                get {
                    // Renaming the C# property changes only the managed API; the lookup keeps
                    // working as long as this string and the Java field are unchanged.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_id_card_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_igloo becomes FawIgloo, and the getter below reads the field with exactly that
            /// lower-case name.
            /// </summary>
            [Register ("faw_igloo")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIgloo {
                get {
                    // The getters do not depend on one another, so their order in the class has no
                    // effect on which field each one reads.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_igloo.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_image and faw_images below are different fields, so a dropped or extra s in the
            /// Register name or the lookup string would point this property at the other constant.
            /// </summary>
            [Register ("faw_image")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawImage {
                get {
                    // GetObject<Icon> already returns the value typed as Icon, so the property
                    // needs no further conversion before returning it.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_image.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_images becomes FawImages, keeping the plural from the Java name.
            /// </summary>
            [Register ("faw_images")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawImages {
                get {
                    // The expression runs inside out: the static field is read first, then its raw
                    // handle is taken, and last that handle is wrapped as an Icon.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_images.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_inbox maps to FawInbox; as a single word after the prefix, it gets one capital
            /// after Faw.
            /// </summary>
            [Register ("faw_inbox")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawInbox {
                get {
                    // Access goes through StaticFields rather than any instance member, which is
                    // what allows this property, like the others here, to be static.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_inbox.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_indent maps to FawIndent. Register("faw_indent") must keep the exact lower-case
            /// spelling because Java field names are case-sensitive.
            /// </summary>
            [Register ("faw_indent")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIndent {
                get {
                    // The C# order of these properties says nothing about Ordinal() on the
                    // returned constant, which follows the declaration order of the Java enum.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_indent.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_industry maps to FawIndustry, one word after the prefix.
            /// </summary>
            [Register ("faw_industry")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawIndustry {
                get {
                    // If the Java field were renamed, only this string and the Register name above
                    // would need to change; the property name FawIndustry could stay as it is.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_industry.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_infinity maps to FawInfinity, one word after the prefix.
            /// </summary>
            [Register ("faw_infinity")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawInfinity {
                get {
                    // Every getter in this class returns through the same GetObject call, so any
                    // change to ownership or wrapping has to be made the same way in all of them.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_infinity.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_info is a prefix of faw_info_circle below, yet each lookup names its field in
            /// full, so FawInfo never returns the circle constant.
            /// </summary>
            [Register ("faw_info")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawInfo {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_info.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_info_circle becomes FawInfoCircle, with two capitalised words after Faw.
            /// </summary>
            [Register ("faw_info_circle")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawInfoCircle {
                get {
                    // As with FawInfo above, this lookup string repeats the Register name exactly,
                    // here faw_info_circle, before the shared descriptor.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_info_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_italic maps to FawItalic, one word after the prefix.
            /// </summary>
            [Register ("faw_italic")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawItalic {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_italic.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_i_cursor follows the single-letter rule seen in faw_h_square: the lone i becomes
            /// a capital I, giving FawICursor.
            /// </summary>
            [Register ("faw_i_cursor")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawICursor {
                get {
                    // The lookup name keeps the underscore after i; writing faw_icursor would name
                    // a different field from faw_i_cursor.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_i_cursor.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_jedi maps to FawJedi, one word after the prefix.
            /// </summary>
            [Register ("faw_jedi")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawJedi {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_jedi.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_joint maps to FawJoint, one word after the prefix.
            /// </summary>
            [Register ("faw_joint")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawJoint {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_joint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_journal_whills maps to FawJournalWhills, with two capitalised words after the
            /// prefix.
            /// </summary>
            [Register ("faw_journal_whills")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawJournalWhills {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_journal_whills.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_kaaba maps to FawKaaba, one word after the prefix.
            /// </summary>
            [Register ("faw_kaaba")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKaaba {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_kaaba.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_key is the shortest shape a name takes here, the prefix plus one short word, and
            /// it maps to FawKey.
            /// </summary>
            [Register ("faw_key")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKey {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_key.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_keyboard maps to FawKeyboard and is distinct from faw_key above because the
            /// whole name is compared.
            /// </summary>
            [Register ("faw_keyboard")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKeyboard {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_keyboard.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_khanda maps to FawKhanda, one word after the prefix.
            /// </summary>
            [Register ("faw_khanda")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKhanda {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_khanda.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_kiss, faw_kiss_beam and faw_kiss_wink_heart below are three separate fields, and
            /// each getter names only its own.
            /// </summary>
            [Register ("faw_kiss")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKiss {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_kiss.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_kiss_beam maps to FawKissBeam, two words after the prefix.
            /// </summary>
            [Register ("faw_kiss_beam")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKissBeam {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_kiss_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_kiss_wink_heart has three words after the prefix and maps to FawKissWinkHeart.
            /// </summary>
            [Register ("faw_kiss_wink_heart")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKissWinkHeart {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_kiss_wink_heart.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_kiwi_bird maps to FawKiwiBird, two words after the prefix.
            /// </summary>
            [Register ("faw_kiwi_bird")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawKiwiBird {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_kiwi_bird.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_landmark maps to FawLandmark. A Java word written without an underscore stays
            /// one C# segment, so it is Landmark, not LandMark.
            /// </summary>
            [Register ("faw_landmark")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLandmark {
                get {
                    // The descriptor gives the type of the field being read; for an enum constant,
                    // that type is the enum class itself.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_landmark.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_language maps to FawLanguage, one word after the prefix.
            /// </summary>
            [Register ("faw_language")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLanguage {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_language.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laptop and the three faw_laptop_ fields after it are separate constants, and
            /// FawLaptop reads only faw_laptop.
            /// </summary>
            [Register ("faw_laptop")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaptop {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laptop.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laptop_code maps to FawLaptopCode.
            /// </summary>
            [Register ("faw_laptop_code")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaptopCode {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laptop_code.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laptop_house maps to FawLaptopHouse.
            /// </summary>
            [Register ("faw_laptop_house")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaptopHouse {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laptop_house.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laptop_medical maps to FawLaptopMedical.
            /// </summary>
            [Register ("faw_laptop_medical")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaptopMedical {
                get {
                    // Java enum constants are public static final fields, so the value read here
                    // cannot be reassigned on the Java side between reads.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laptop_medical.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laugh starts a group of four fields that begin with the same name; the lookup
            /// strings below differ only after faw_laugh.
            /// </summary>
            [Register ("faw_laugh")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaugh {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laugh.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laugh_beam maps to FawLaughBeam.
            /// </summary>
            [Register ("faw_laugh_beam")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaughBeam {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laugh_beam.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laugh_squint maps to FawLaughSquint.
            /// </summary>
            [Register ("faw_laugh_squint")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaughSquint {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laugh_squint.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_laugh_wink maps to FawLaughWink.
            /// </summary>
            [Register ("faw_laugh_wink")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLaughWink {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_laugh_wink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_layer_group maps to FawLayerGroup, two words after the prefix.
            /// </summary>
            [Register ("faw_layer_group")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLayerGroup {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_layer_group.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_leaf maps to FawLeaf, one word after the prefix.
            /// </summary>
            [Register ("faw_leaf")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLeaf {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_leaf.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lemon maps to FawLemon, one word after the prefix.
            /// </summary>
            [Register ("faw_lemon")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLemon {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lemon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_less_than maps to FawLessThan, and faw_less_than_equal below extends it by one
            /// more word.
            /// </summary>
            [Register ("faw_less_than")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLessThan {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_less_than.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_less_than_equal has three words after the prefix and maps to FawLessThanEqual.
            /// </summary>
            [Register ("faw_less_than_equal")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLessThanEqual {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_less_than_equal.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_level_down_alt maps to FawLevelDownAlt; its partner faw_level_up_alt follows and
            /// differs only in the middle word.
            /// </summary>
            [Register ("faw_level_down_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLevelDownAlt {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_level_down_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_level_up_alt maps to FawLevelUpAlt.
            /// </summary>
            [Register ("faw_level_up_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLevelUpAlt {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_level_up_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_life_ring maps to FawLifeRing, two words after the prefix.
            /// </summary>
            [Register ("faw_life_ring")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLifeRing {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_life_ring.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lightbulb is one Java word, so it maps to FawLightbulb with a single capital
            /// after Faw.
            /// </summary>
            [Register ("faw_lightbulb")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLightbulb {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lightbulb.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_link maps to FawLink, one word after the prefix.
            /// </summary>
            [Register ("faw_link")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLink {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_link.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lira_sign maps to FawLiraSign, two words after the prefix.
            /// </summary>
            [Register ("faw_lira_sign")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLiraSign {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lira_sign.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_list starts four fields, faw_list, faw_list_alt, faw_list_ol and faw_list_ul,
            /// each with its own getter.
            /// </summary>
            [Register ("faw_list")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawList {
                get {
                    // Register tells the Android binding which Java member this property
                    // corresponds to, while the getter itself reaches the field through the
                    // explicit lookup string.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_list.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_list_alt maps to FawListAlt.
            /// </summary>
            [Register ("faw_list_alt")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawListAlt {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_list_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_list_ol maps to FawListOl; the two-letter word takes only an initial capital.
            /// </summary>
            [Register ("faw_list_ol")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawListOl {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_list_ol.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_list_ul maps to FawListUl under the same rule.
            /// </summary>
            [Register ("faw_list_ul")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawListUl {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_list_ul.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_location_arrow maps to FawLocationArrow, two words after the prefix.
            /// </summary>
            [Register ("faw_location_arrow")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLocationArrow {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_location_arrow.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lock maps to FawLock, one word after the prefix.
            /// </summary>
            [Register ("faw_lock")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLock {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lock_open maps to FawLockOpen and is read separately from faw_lock above.
            /// </summary>
            [Register ("faw_lock_open")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLockOpen {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lock_open.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_long_arrow_alt_down has four words after the prefix, giving FawLongArrowAltDown.
            /// </summary>
            [Register ("faw_long_arrow_alt_down")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLongArrowAltDown {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_long_arrow_alt_down.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_long_arrow_alt_left follows the same four-word pattern and gives
            /// FawLongArrowAltLeft.
            /// </summary>
            [Register ("faw_long_arrow_alt_left")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLongArrowAltLeft {
                get {
                    // The left, right, up and down variants differ only in the last word of both
                    // the Register name and the lookup string.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_long_arrow_alt_left.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_long_arrow_alt_right gives FawLongArrowAltRight.
            /// </summary>
            [Register ("faw_long_arrow_alt_right")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLongArrowAltRight {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_long_arrow_alt_right.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_long_arrow_alt_up gives FawLongArrowAltUp.
            /// </summary>
            [Register ("faw_long_arrow_alt_up")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLongArrowAltUp {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_long_arrow_alt_up.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_low_vision maps to FawLowVision, two words after the prefix.
            /// </summary>
            [Register ("faw_low_vision")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLowVision {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_low_vision.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_luggage_cart maps to FawLuggageCart, two words after the prefix.
            /// </summary>
            [Register ("faw_luggage_cart")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLuggageCart {
                get {
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_luggage_cart.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lungs and faw_lungs_virus below share a prefix, but each lookup matches the
            /// whole name before the dot, so each getter reaches only its own field.
            /// </summary>
            [Register ("faw_lungs")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLungs {
                get {
                    // Like the getters above, this read performs its own JNI lookup and wrapping
                    // each time it runs.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lungs.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// faw_lungs_virus maps to FawLungsVirus, two words after the prefix.
            /// </summary>
            [Register ("faw_lungs_virus")]
            public static global::Com.Elretia.Typeface.FontAwesome.Icon FawLungsVirus {
                get {
                    // The local reference obtained here is handed to GetObject through
                    // TransferLocalRef, exactly as in every other getter in this class.
                    return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_lungs_virus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }
        }
    }
}
