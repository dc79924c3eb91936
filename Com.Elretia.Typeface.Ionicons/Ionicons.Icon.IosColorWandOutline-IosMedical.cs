/*
 * Exposes a run of constants of the Java Icon enum nested inside Ionicons as static, read-only C#
 * properties. Every getter follows the same three steps. It builds a constant field id from the
 * Java field name and the enum's type signature. It asks _members.StaticFields for that static
 * field's object reference. It then wraps the returned handle in a managed Icon through
 * Java.Lang.Object.GetObject. Nothing is cached in this code, so each read goes back through JNI,
 * and the getters need no set-up or call order among themselves. Both classes are declared
 * partial, so these properties become members of the single Ionicons.Icon type.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface, global::Java.Interop.IJavaPeerable {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon, global::Java.Interop.IJavaPeerable {
        /// <summary>
        /// The Register name is the Java field name and must equal the text before the dot in __id.
        /// The C# property name is only the managed spelling and plays no part in the lookup.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_color_wand_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosColorWandOutline {
            // There is no setter because a Java enum constant is a fixed static field. The getter
            // only reads it and never writes it back.
            get {
                // The id is the field name, a dot, then the JNI type signature of the field. The
                // signature uses the Java package com/elretia/iconics/typeface/library/ionicons,
                // not the C# namespace, and it must follow the Java side. If it does not match,
                // the lookup fails when the property is read, not when the code is built. The $
                // separates the outer class Ionicons from its nested Icon enum.
                const string __id = "ion_ios_color_wand_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // GetObjectValue performs a JNI static field read on every call and returns a
                // JniObjectReference to whatever the field holds at that moment. That reference is
                // a local reference, so it is only meant to live until it is handed on in the next
                // step.
                var __v = _members.StaticFields.GetObjectValue (__id);
                // TransferLocalRef hands the local reference in __v.Handle to GetObject, which
                // takes over releasing it. The getter therefore must not delete it itself. If the
                // flag were changed to one that does not transfer ownership, each read would leave
                // a local reference alive until the JNI frame ends. The generic argument is Icon
                // because the field's signature names the Icon enum, so the Java object is always
                // of that class when the lookup succeeds.
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The property name is the Register name converted to PascalCase, segment by segment. Here
        /// ion_ios_compose becomes IonIosCompose. Renaming the property alone does not change which
        /// Java field is read.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_compose")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCompose {
            get {
                // The id is the Register name followed by the shared suffix. Here
                // "ion_ios_compose" plus "." plus
                // "Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;" gives exactly
                // this constant. Being const, it is fixed at build time and no string is built per
                // read.
                const string __id = "ion_ios_compose.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The outline variant is a separate Java field with its own name. It is not derived from
        /// IonIosCompose at run time, so each variant needs its own property and id.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_compose_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosComposeOutline {
            get {
                const string __id = "ion_ios_compose_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // JNI field names are case-sensitive. Every character before the dot must match
                // the Java constant exactly, including underscores, or the read fails.
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Each property looks up its field independently by name, so the order of properties here
        /// has no effect on which constant is returned.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_contact")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosContact {
            get {
                // The part after the dot uses JNI notation for an object type: an L, the class
                // path with slashes, and a closing semicolon. Dropping the semicolon or using dots
                // in the path yields a different signature that will not match.
                const string __id = "ion_ios_contact.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_contact_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosContactOutline {
            get {
                const string __id = "ion_ios_contact_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // This id has the same shape as its base icon, with _outline inserted before the
                // dot. The Register value above carries the same suffix, so both strings have to
                // change together.
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The Register value, the property name and the id prefix have to be kept in step when an
        /// icon is added or renamed. Here all three use ion_ios_copy.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_copy")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCopy {
            get {
                const string __id = "ion_ios_copy.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                // The managed object returned here implements IIcon through the Icon class
                // declaration. It can therefore be passed anywhere the Iconics API expects an
                // IIcon.
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_copy_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCopyOutline {
            get {
                const string __id = "ion_ios_copy_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The same three-step getter is repeated for every constant. Any change to how a field is
        /// read has to be made in each property, since they share no helper in this code.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_crop")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCrop {
            get {
                const string __id = "ion_ios_crop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Some constants use a _strong suffix instead of _outline. The suffix is part of the Java
        /// field name and is carried unchanged into both the Register value and the id.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_crop_strong")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosCropStrong {
            get {
                const string __id = "ion_ios_crop_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // The object read here is the Java enum singleton for ion_ios_crop_strong.
                // Repeated reads ask JNI for the same static field each time.
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The C# name drops the underscores and capitalizes each segment: ion_ios_download becomes
        /// IonIosDownload.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_download")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosDownload {
            get {
                const string __id = "ion_ios_download.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_download_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosDownloadOutline {
            get {
                // The only part of this id that differs from IonIosDownload is the _outline
                // segment before the dot. The signature after the dot is identical for every
                // constant because all of them are of the same enum type.
                const string __id = "ion_ios_download_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_drag")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosDrag {
            get {
                const string __id = "ion_ios_drag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// This is a base icon whose outline variant follows directly below as a separate property.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_email")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosEmail {
            get {
                const string __id = "ion_ios_email.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_email_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosEmailOutline {
            get {
                const string __id = "ion_ios_email_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_eye")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosEye {
            get {
                // A misspelled field name here would still compile, because the id is only a
                // string. The error would appear only when IonIosEye is first read.
                const string __id = "ion_ios_eye.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_eye_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosEyeOutline {
            get {
                const string __id = "ion_ios_eye_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Java field names that join two words without an underscore stay joined in C#. So
        /// ion_ios_fastforward becomes IonIosFastforward, not IonIosFastForward.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_fastforward")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFastforward {
            get {
                const string __id = "ion_ios_fastforward.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_fastforward_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFastforwardOutline {
            get {
                const string __id = "ion_ios_fastforward_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The Register name and the start of __id agree, as they must for every property in this
        /// class.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_filing")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFiling {
            get {
                const string __id = "ion_ios_filing.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_filing_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFilingOutline {
            get {
                const string __id = "ion_ios_filing_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_film")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFilm {
            get {
                const string __id = "ion_ios_film.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // The reference returned by GetObjectValue is consumed by the very next statement.
                // Do not store __v beyond it, because the transfer below leaves it owned by
                // GetObject.
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_film_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFilmOutline {
            get {
                const string __id = "ion_ios_film_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// This is another base-and-outline pair. Each member reads its own static field with no
        /// shared state between them.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_flag")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlag {
            get {
                const string __id = "ion_ios_flag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_flag_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlagOutline {
            get {
                const string __id = "ion_ios_flag_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_flame")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlame {
            get {
                // The const id is local to this getter. Nothing outside the property refers to it,
                // so editing it affects only IonIosFlame.
                const string __id = "ion_ios_flame.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_flame_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlameOutline {
            get {
                const string __id = "ion_ios_flame_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Each property is static, so it is read through the type as Ionicons.Icon.IonIosFlask and
        /// needs no Icon instance.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_flask")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlask {
            get {
                const string __id = "ion_ios_flask.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_flask_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlaskOutline {
            get {
                const string __id = "ion_ios_flask_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The pattern is unchanged here: the field name ion_ios_flower is followed by the shared
        /// enum signature.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_flower")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlower {
            get {
                const string __id = "ion_ios_flower.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_flower_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFlowerOutline {
            get {
                const string __id = "ion_ios_flower_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The Register value and the id prefix are both ion_ios_folder. The property name is its
        /// PascalCase form.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_folder")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFolder {
            get {
                const string __id = "ion_ios_folder.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_folder_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFolderOutline {
            get {
                const string __id = "ion_ios_folder_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The getter returns a wrapper of the Java enum constant, not a copy of any glyph data.
        /// Everything about the icon stays on the Java side.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_football")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFootball {
            get {
                const string __id = "ion_ios_football.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_football_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosFootballOutline {
            get {
                const string __id = "ion_ios_football_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// A single-letter trailing segment is capitalized like any other. So
        /// ion_ios_game_controller_a becomes IonIosGameControllerA, and its _b counterpart below
        /// becomes IonIosGameControllerB.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_game_controller_a")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGameControllerA {
            get {
                const string __id = "ion_ios_game_controller_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Here the outline suffix follows the letter segment. The field name is
        /// ion_ios_game_controller_a_outline, and the property is IonIosGameControllerAOutline.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_game_controller_a_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGameControllerAOutline {
            get {
                const string __id = "ion_ios_game_controller_a_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_game_controller_b")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGameControllerB {
            get {
                // This id differs from the _a one only in the letter before the dot. A slip
                // between a and b would silently return the other controller icon, because both
                // fields exist.
                const string __id = "ion_ios_game_controller_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_game_controller_b_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGameControllerBOutline {
            get {
                const string __id = "ion_ios_game_controller_b_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Both gear constants below follow the same base-and-outline naming.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_gear")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGear {
            get {
                const string __id = "ion_ios_gear.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_gear_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGearOutline {
            get {
                const string __id = "ion_ios_gear_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_glasses")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGlasses {
            get {
                // As with every getter, an unmatched id surfaces as a failure on read rather than
                // at build time.
                const string __id = "ion_ios_glasses.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_glasses_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGlassesOutline {
            get {
                const string __id = "ion_ios_glasses_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Multi-word names keep each underscore segment as a capitalized word: ion_ios_grid_view
        /// becomes IonIosGridView.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_grid_view")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGridView {
            get {
                const string __id = "ion_ios_grid_view.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_grid_view_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosGridViewOutline {
            get {
                const string __id = "ion_ios_grid_view_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_heart")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHeart {
            get {
                const string __id = "ion_ios_heart.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_heart_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHeartOutline {
            get {
                const string __id = "ion_ios_heart_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The help icon has three variants, base, _empty and _outline, each a separate Java field
        /// read by its own property.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_help")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHelp {
            get {
                const string __id = "ion_ios_help.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_help_empty")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHelpEmpty {
            get {
                // The _empty segment is part of the Java field name in the same way as _outline.
                // It goes into the id unchanged.
                const string __id = "ion_ios_help_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_help_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHelpOutline {
            get {
                const string __id = "ion_ios_help_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The getter still performs a live JNI read on each access, as for the other constants.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_home")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHome {
            get {
                const string __id = "ion_ios_home.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_home_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosHomeOutline {
            get {
                const string __id = "ion_ios_home_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Each infinite variant is looked up by its own field name. Neither one falls back to the
        /// other.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_infinite")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosInfinite {
            get {
                const string __id = "ion_ios_infinite.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_infinite_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosInfiniteOutline {
            get {
                const string __id = "ion_ios_infinite_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The information icon mirrors the help set with base, _empty and _outline variants.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_information")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosInformation {
            get {
                const string __id = "ion_ios_information.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_information_empty")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosInformationEmpty {
            get {
                const string __id = "ion_ios_information_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_information_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosInformationOutline {
            get {
                // Only the segment before the dot distinguishes this id from the two information
                // ids above.
                const string __id = "ion_ios_information_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Only an outline variant of ion_ios_ionic appears among these properties. The id still
        /// follows the same field-name-plus-signature shape.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_ionic_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosIonicOutline {
            get {
                const string __id = "ion_ios_ionic_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The keypad pair follows the base-and-outline pattern.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_keypad")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosKeypad {
            get {
                const string __id = "ion_ios_keypad.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_keypad_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosKeypadOutline {
            get {
                const string __id = "ion_ios_keypad_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The Java field name is a single word after the prefix, so the C# name is
        /// IonIosLightbulb.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_lightbulb")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLightbulb {
            get {
                const string __id = "ion_ios_lightbulb.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_lightbulb_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLightbulbOutline {
            get {
                const string __id = "ion_ios_lightbulb_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Each list constant is read independently, as with the pairs above.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_list")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosList {
            get {
                const string __id = "ion_ios_list.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_list_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosListOutline {
            get {
                const string __id = "ion_ios_list_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The location pair again follows the base-and-outline naming.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_location")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLocation {
            get {
                const string __id = "ion_ios_location.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_location_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLocationOutline {
            get {
                const string __id = "ion_ios_location_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The locked constants are read through JNI like every other constant here, with no cached
        /// value.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_locked")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLocked {
            get {
                const string __id = "ion_ios_locked.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_locked_outline")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLockedOutline {
            get {
                const string __id = "ion_ios_locked_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// Both loop constants, base and _strong, are separate Java fields.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_loop")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLoop {
            get {
                const string __id = "ion_ios_loop.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        [global::Android.Runtime.Register ("ion_ios_loop_strong")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosLoopStrong {
            get {
                // The _strong suffix sits before the dot just as _outline does elsewhere. The
                // Register value above must carry the same suffix.
                const string __id = "ion_ios_loop_strong.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }

        /// <summary>
        /// The last property in this run follows the identical three-step getter.
        /// </summary>
        [global::Android.Runtime.Register ("ion_ios_medical")]
        public static global::Com.Elretia.Typeface.Ionicons.Icon IonIosMedical {
            get {
                const string __id = "ion_ios_medical.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;";
                // The same JNI read and ownership rules apply here as in every getter above.
                var __v = _members.StaticFields.GetObjectValue (__id);
                return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef);
            }
        }
		}
	}
}
