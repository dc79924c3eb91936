/*
 * Exposes a run of the Java enum constants of GoogleMaterial.Icon, from gmd_all_inclusive to
 * gmd_backspace, as static C# properties, so managed code can pass them wherever IIcon is
 * expected. Each getter asks _members.StaticFields for the Java static field named in its key
 * string. It takes the raw JNI handle of the reference that comes back and hands it to
 * Java.Lang.Object.GetObject, which yields a managed Icon peer and, through TransferLocalRef,
 * takes over the local reference. Nothing is cached in this code, so every property read crosses
 * into the Java VM again. The getters share no state other than _members and need no call order
 * among themselves.
 */
using Android.Runtime;
using Java.Interop;
using System;

namespace Com.Elretia.Typeface
{
    /// <summary>
    /// Iconics typeface
    /// </summary>
    public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface
    {
        public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon
        {
            /// <summary>
            /// Register links this property to the Java name gmd_all_inclusive. That name must
            /// match the text before the dot in the key string below, because the attribute and the
            /// lookup are written separately and nothing here checks that they agree.
            /// </summary>
            [Register("gmd_all_inclusive")]
            public static GoogleMaterial.Icon GmdAllInclusive
            {
                get
                {
                    // The key splits at its dot into the field name gmd_all_inclusive and a JNI
                    // type descriptor. In that descriptor, L…; names a class by its
                    // slash-separated path and $ marks Icon as nested in GoogleMaterial.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_all_inclusive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            /// <summary>
            /// The descriptor after the dot fixes the field's declared type, so a field named
            /// gmd_all_out with any other type would not match this lookup.
            /// </summary>
            [Register("gmd_all_out")]
            public static GoogleMaterial.Icon GmdAllOut
            {
                get
                {
                    // GetObjectValue returns a JNI object reference, and .Handle exposes its raw
                    // pointer for GetObject to wrap, so the wrapping step, not this expression,
                    // ends up owning the reference.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_all_out.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_alternate_email")]
            public static GoogleMaterial.Icon GmdAlternateEmail
            {
                get
                {
                    // TransferLocalRef tells GetObject that it now owns the local reference behind
                    // the handle and must release it. This getter therefore does not delete the
                    // reference itself and must not use the handle again after the call.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_alternate_email.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_alt_route")]
            public static GoogleMaterial.Icon GmdAltRoute
            {
                get
                {
                    // The key is a string literal, so renaming the C# property GmdAltRoute does
                    // not change which Java field is read; only editing the text before the dot
                    // does. Copying a neighbour's key into it is a slip the compiler cannot catch.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_alt_route.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_amp_stories")]
            public static GoogleMaterial.Icon GmdAmpStories
            {
                get
                {
                    // Java enum constants are single objects created when the Java class
                    // initialises, so repeated reads of GmdAmpStories reach the same Java object,
                    // though each read still performs a fresh field fetch.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_amp_stories.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_analytics")]
            public static GoogleMaterial.Icon GmdAnalytics
            {
                get
                {
                    // Whether two reads of GmdAnalytics give the same managed instance depends on
                    // GetObject's peer lookup, not on this getter, which keeps no copy of its own.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_analytics.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_anchor")]
            public static GoogleMaterial.Icon GmdAnchor
            {
                get
                {
                    // The generic argument Com.Elretia.Typeface.GoogleMaterial.Icon sets the
                    // managed type that GetObject produces. It has to agree with the Java type
                    // named in the descriptor for the wrapper to be meaningful.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_anchor.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_android")]
            public static GoogleMaterial.Icon GmdAndroid
            {
                get
                {
                    // If the Java field held null, the fetched reference would have a zero handle
                    // and GetObject would return null, so callers of GmdAndroid would get null
                    // rather than an exception in that case.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_android.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_animation")]
            public static GoogleMaterial.Icon GmdAnimation
            {
                get
                {
                    // Each read of GmdAnimation costs a JNI static-field access plus a peer
                    // lookup, so code that uses the icon in a loop can read it once into a local.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_animation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_announcement")]
            public static GoogleMaterial.Icon GmdAnnouncement
            {
                get
                {
                    // The property is static and has no setter, so the Java constant
                    // gmd_announcement can be read from C# but not replaced through this binding.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_announcement.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_apartment")]
            public static GoogleMaterial.Icon GmdApartment
            {
                get
                {
                    // The result is typed as GoogleMaterial.Icon, which declares IIcon, so it can
                    // be passed wherever IIcon is expected without a cast.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_apartment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_api")]
            public static GoogleMaterial.Icon GmdApi
            {
                get
                {
                    // gmd_api is the shortest field name in this run, yet its key still carries
                    // the full descriptor, because a field lookup matches name and type together.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_api.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_approval")]
            public static GoogleMaterial.Icon GmdApproval
            {
                get
                {
                    // Every key spells out the full package path
                    // com/elretia/iconics/typeface/library/googlematerial, so moving the Java
                    // class to another package would require editing every key here.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_approval.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_apps")]
            public static GoogleMaterial.Icon GmdApps
            {
                get
                {
                    // gmd_apps and gmd_app_blocking below are distinct fields. The plural ends at
                    // the dot in this key, and that is what keeps the two lookups apart.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_apps.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_app_blocking")]
            public static GoogleMaterial.Icon GmdAppBlocking
            {
                get
                {
                    // There is no try/catch: any failure from the field fetch or from GetObject
                    // propagates straight to the caller of GmdAppBlocking.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_app_blocking.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_app_registration")]
            public static GoogleMaterial.Icon GmdAppRegistration
            {
                get
                {
                    // The local reference from GetObjectValue lives only until GetObject releases
                    // it under TransferLocalRef. Callers receive a managed peer and need not
                    // manage JNI references themselves.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_app_registration.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_app_settings_alt")]
            public static GoogleMaterial.Icon GmdAppSettingsAlt
            {
                get
                {
                    // The _alt suffix in gmd_app_settings_alt becomes Alt in the C# name. That
                    // name serves readers only, since the lookup uses the key text alone.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_app_settings_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_architecture")]
            public static GoogleMaterial.Icon GmdArchitecture
            {
                get
                {
                    // The dollar sign in GoogleMaterial$Icon is part of the binary class name, not
                    // a separator this code interprets, and it must stay exactly as the Java class
                    // file names the nested type.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_architecture.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_archive")]
            public static GoogleMaterial.Icon GmdArchive
            {
                get
                {
                    // The semicolon that closes the descriptor is required JNI syntax for a class
                    // type. Without it the descriptor is not valid and the lookup for gmd_archive
                    // cannot match.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_archive.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_back")]
            public static GoogleMaterial.Icon GmdArrowBack
            {
                get
                {
                    // gmd_arrow_back starts a run of arrow constants, each with its own key.
                    // Adding another arrow icon means copying a whole property and changing both
                    // the Register name and the key prefix.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_back.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_back_ios")]
            public static GoogleMaterial.Icon GmdArrowBackIos
            {
                get
                {
                    // The _ios suffix belongs to the Java field name. If the key held only
                    // gmd_arrow_back, this property would return the plain back arrow instead of
                    // gmd_arrow_back_ios.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_back_ios.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_circle_down")]
            public static GoogleMaterial.Icon GmdArrowCircleDown
            {
                get
                {
                    // Trace for GmdArrowCircleDown: the key gives field gmd_arrow_circle_down of
                    // type GoogleMaterial$Icon, GetObjectValue yields its reference, .Handle
                    // extracts the pointer, and GetObject returns the Icon peer while releasing
                    // that local reference.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_circle_down.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_circle_up")]
            public static GoogleMaterial.Icon GmdArrowCircleUp
            {
                get
                {
                    // The up and down variants differ only in their last word, so comparing
                    // gmd_arrow_circle_up with the key above is the quickest check that each
                    // property reads its own field.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_circle_up.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_downward")]
            public static GoogleMaterial.Icon GmdArrowDownward
            {
                get
                {
                    // gmd_arrow_downward is a separate constant from gmd_arrow_drop_down, and the
                    // two similar names are told apart only by exact string match in the key.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_downward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_drop_down")]
            public static GoogleMaterial.Icon GmdArrowDropDown
            {
                get
                {
                    // Register("gmd_arrow_drop_down") and the key prefix repeat the same text, so
                    // editing one means editing the other in this same property.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_drop_down.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_drop_down_circle")]
            public static GoogleMaterial.Icon GmdArrowDropDownCircle
            {
                get
                {
                    // A long name such as gmd_arrow_drop_down_circle needs no escaping in the key,
                    // since underscores are valid in Java field names and carry no meaning to the
                    // lookup.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_drop_down_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_drop_up")]
            public static GoogleMaterial.Icon GmdArrowDropUp
            {
                get
                {
                    // GmdArrowDropUp returns GoogleMaterial.Icon rather than IIcon, so callers
                    // keep access to Java.Lang.Enum members such as the constant's name and
                    // ordinal.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_drop_up.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_forward")]
            public static GoogleMaterial.Icon GmdArrowForward
            {
                get
                {
                    // The ordinal of gmd_arrow_forward is fixed by the Java enum's declaration
                    // order, not by the order of properties in this class.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_forward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_forward_ios")]
            public static GoogleMaterial.Icon GmdArrowForwardIos
            {
                get
                {
                    // gmd_arrow_forward_ios pairs with gmd_arrow_back_ios above. Both keys share
                    // the descriptor and differ only in the field name.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_forward_ios.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_left")]
            public static GoogleMaterial.Icon GmdArrowLeft
            {
                get
                {
                    // The field fetch and the peer lookup run synchronously on the calling thread.
                    // The getter takes no lock, since it writes no managed state.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_right")]
            public static GoogleMaterial.Icon GmdArrowRight
            {
                get
                {
                    // GmdArrowRight reads gmd_arrow_right on its own and is not derived from
                    // GmdArrowLeft in any way.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_right_alt")]
            public static GoogleMaterial.Icon GmdArrowRightAlt
            {
                get
                {
                    // gmd_arrow_right_alt is matched in full before the dot. Trimming the _alt
                    // part from the key would make this property return gmd_arrow_right instead.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_right_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_arrow_upward")]
            public static GoogleMaterial.Icon GmdArrowUpward
            {
                get
                {
                    // gmd_arrow_upward mirrors gmd_arrow_downward above, and both read static
                    // fields through _members, the only state these getters touch.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_arrow_upward.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_article")]
            public static GoogleMaterial.Icon GmdArticle
            {
                get
                {
                    // gmd_article comes before gmd_art_track even though an underscore sorts
                    // before a letter, so the property order is not plain character order. It has
                    // no effect on behaviour.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_article.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_art_track")]
            public static GoogleMaterial.Icon GmdArtTrack
            {
                get
                {
                    // The C# name GmdArtTrack capitalises each underscore-separated word. That
                    // naming plays no part in the lookup, which reads gmd_art_track from the key.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_art_track.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_aspect_ratio")]
            public static GoogleMaterial.Icon GmdAspectRatio
            {
                get
                {
                    // gmd_aspect_ratio is fetched with GetObjectValue, the object-typed accessor,
                    // which fits the L…; class descriptor rather than a primitive one.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_aspect_ratio.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assessment")]
            public static GoogleMaterial.Icon GmdAssessment
            {
                get
                {
                    // The key is resolved only at run time, so a misspelt gmd_assessment would
                    // still compile and fail only when GmdAssessment is first read.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assessment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment")]
            public static GoogleMaterial.Icon GmdAssignment
            {
                get
                {
                    // gmd_assignment begins a family of assignment constants. Each suffix, such as
                    // _ind, _late or _return, is part of a distinct field name.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment_ind")]
            public static GoogleMaterial.Icon GmdAssignmentInd
            {
                get
                {
                    // gmd_assignment_ind ends right at the dot. Longer names below share this
                    // prefix, so the dot is what ends the match.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment_ind.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment_late")]
            public static GoogleMaterial.Icon GmdAssignmentLate
            {
                get
                {
                    // A read of GmdAssignmentLate produces at most one new managed wrapper,
                    // depending on whether GetObject finds an existing peer for the Java object.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment_late.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment_return")]
            public static GoogleMaterial.Icon GmdAssignmentReturn
            {
                get
                {
                    // gmd_assignment_return and gmd_assignment_returned differ by a single
                    // trailing letter. Each key must keep its exact spelling, or both properties
                    // would read the same field.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment_return.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment_returned")]
            public static GoogleMaterial.Icon GmdAssignmentReturned
            {
                get
                {
                    // GmdAssignmentReturned reads the longer name gmd_assignment_returned, a
                    // separate Java constant from the one read just above.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment_returned.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assignment_turned_in")]
            public static GoogleMaterial.Icon GmdAssignmentTurnedIn
            {
                get
                {
                    // gmd_assignment_turned_in closes the assignment family, and all six
                    // assignment properties read fields of the same type through the same
                    // descriptor.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assignment_turned_in.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assistant")]
            public static GoogleMaterial.Icon GmdAssistant
            {
                get
                {
                    // gmd_assistant heads the assistant constants. Its shorter name must not be
                    // confused with gmd_assistant_direction, which follows.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assistant.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assistant_direction")]
            public static GoogleMaterial.Icon GmdAssistantDirection
            {
                get
                {
                    // A null result can only come from the Java field itself, because
                    // GmdAssistantDirection adds no default or fallback icon.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assistant_direction.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assistant_navigation")]
            public static GoogleMaterial.Icon GmdAssistantNavigation
            {
                get
                {
                    // GmdAssistantNavigation and GmdAssistantDirection are different constants
                    // that share a prefix, and each maps one-to-one to its own field.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assistant_navigation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_assistant_photo")]
            public static GoogleMaterial.Icon GmdAssistantPhoto
            {
                get
                {
                    // gmd_assistant_photo completes the assistant group. Nothing links the group
                    // in code except the shared name prefix.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_assistant_photo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_atm")]
            public static GoogleMaterial.Icon GmdAtm
            {
                get
                {
                    // gmd_atm has no further underscore, so the C# property GmdAtm keeps its
                    // suffix as one word.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_atm.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_attachment")]
            public static GoogleMaterial.Icon GmdAttachment
            {
                get
                {
                    // gmd_attachment is a single word in Java and a separate constant from the
                    // attach_ fields that follow.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_attachment.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_attach_email")]
            public static GoogleMaterial.Icon GmdAttachEmail
            {
                get
                {
                    // gmd_attach_email shares its prefix with gmd_attach_file and
                    // gmd_attach_money, and the remainder of each key picks the field.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_attach_email.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_attach_file")]
            public static GoogleMaterial.Icon GmdAttachFile
            {
                get
                {
                    // GetObject is given the handle rather than the JniObjectReference, so
                    // ownership of the reference passes through the TransferLocalRef flag alone.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_attach_file.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_attach_money")]
            public static GoogleMaterial.Icon GmdAttachMoney
            {
                get
                {
                    // gmd_attach_money ends the attach_ group. Like its neighbours, it returns a
                    // Java enum value wrapped as Icon.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_attach_money.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_attractions")]
            public static GoogleMaterial.Icon GmdAttractions
            {
                get
                {
                    // gmd_attractions is found through the Java class's member table held in
                    // _members, not through reflection on C# names.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_attractions.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_audiotrack")]
            public static GoogleMaterial.Icon GmdAudiotrack
            {
                get
                {
                    // gmd_audiotrack is one word in Java, so the C# name is GmdAudiotrack with a
                    // lower-case t.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_audiotrack.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_autorenew")]
            public static GoogleMaterial.Icon GmdAutorenew
            {
                get
                {
                    // gmd_autorenew is also one word and does not belong to the auto_ group that
                    // follows, whose names have an underscore after auto.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_autorenew.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_awesome")]
            public static GoogleMaterial.Icon GmdAutoAwesome
            {
                get
                {
                    // gmd_auto_awesome is the base of two longer names ending in _mosaic and
                    // _motion, so this key must end at awesome.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_awesome.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_awesome_mosaic")]
            public static GoogleMaterial.Icon GmdAutoAwesomeMosaic
            {
                get
                {
                    // gmd_auto_awesome_mosaic and the motion variant below share the letters mo
                    // after awesome_, and only the rest of the key tells them apart.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_awesome_mosaic.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_awesome_motion")]
            public static GoogleMaterial.Icon GmdAutoAwesomeMotion
            {
                get
                {
                    // GmdAutoAwesomeMotion reads gmd_auto_awesome_motion; swapping its key with
                    // the mosaic one above would swap the two icons with no compile error.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_awesome_motion.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_delete")]
            public static GoogleMaterial.Icon GmdAutoDelete
            {
                get
                {
                    // gmd_auto_delete is read fresh on each access, so its cost is paid per read,
                    // not once per class.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_delete.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_fix_high")]
            public static GoogleMaterial.Icon GmdAutoFixHigh
            {
                get
                {
                    // The three auto_fix fields differ only in their last word: high, normal and
                    // off. Each property reads exactly one of them.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_fix_high.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_fix_normal")]
            public static GoogleMaterial.Icon GmdAutoFixNormal
            {
                get
                {
                    // GmdAutoFixNormal returns the normal variant. Changing its key to _high would
                    // duplicate GmdAutoFixHigh unnoticed, since no check compares keys across
                    // properties.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_fix_normal.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_fix_off")]
            public static GoogleMaterial.Icon GmdAutoFixOff
            {
                get
                {
                    // gmd_auto_fix_off finishes the auto_fix trio with the same descriptor and
                    // ownership handling as the other two.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_fix_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_auto_stories")]
            public static GoogleMaterial.Icon GmdAutoStories
            {
                get
                {
                    // gmd_auto_stories shares the stories suffix with gmd_amp_stories above, but
                    // the two fields are unrelated in code.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_auto_stories.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_av_timer")]
            public static GoogleMaterial.Icon GmdAvTimer
            {
                get
                {
                    // gmd_av_timer has a two-letter middle word, and the C# name GmdAvTimer
                    // capitalises it like any other word.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_av_timer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_baby_changing_station")]
            public static GoogleMaterial.Icon GmdBabyChangingStation
            {
                get
                {
                    // gmd_baby_changing_station is the longest key here. Length has no effect on
                    // the lookup, which compares the whole name.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_baby_changing_station.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_backpack")]
            public static GoogleMaterial.Icon GmdBackpack
            {
                get
                {
                    // gmd_backpack and gmd_backspace below both begin with back, and only the text
                    // up to the dot separates them.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_backpack.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }

            [Register("gmd_backspace")]
            public static GoogleMaterial.Icon GmdBackspace
            {
                get
                {
                    // GmdBackspace is the last constant in this run. A new icon added after it
                    // needs its own Register attribute and key, built the same way as every
                    // property above.
                    return Java.Lang.Object.GetObject<Com.Elretia.Typeface.GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_backspace.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
                }
            }
        }
    }
}
