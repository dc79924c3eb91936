/*
 * Exposes constants of the Java enum type Ionicons$Icon as static C# properties on the Icon
 * wrapper, which derives from Java.Lang.Enum and implements IIcon. Each getter reads one static
 * Java field through _members.StaticFields, using a string made of the field name, a dot and a JNI
 * type signature. It then turns the returned JNI local reference into a managed Icon with
 * Java.Lang.Object.GetObject and TransferLocalRef. Nothing is cached in C#, so every property read
 * performs a new field lookup. The getters share no mutable state, take no input and need no
 * particular call order.
 */
using System;
using Android.Runtime;

namespace Com.Elretia.Typeface {
	public sealed partial class Ionicons : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register value ties this property to the Java field ion_android_upload and must
			/// equal the text before the first dot in the lookup string below. The C# name comes
			/// from splitting that field name at underscores into ion, android and upload,
			/// capitalizing each segment and joining them into IonAndroidUpload.
			/// </summary>
			[Register ("ion_android_upload")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidUpload {
				// Only a getter exists because the value is a Java enum constant, a static final
				// field that is fixed once the Java class has been initialized.
				get {
					// The string passed here is the field name, a dot, then the field's JNI type
					// signature. The signature names the Java nested type Ionicons$Icon in the
					// package com/elretia/iconics/typeface/library/ionicons, which is not the C#
					// namespace. Moving or renaming the C# type leaves this lookup working, but
					// editing either half of the string makes the static field lookup fail when
					// this getter runs.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_upload.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					// GetObjectValue returns a JNI local reference. TransferLocalRef hands that
					// reference to GetObject, which releases it after producing the managed Icon,
					// so repeated reads in a long loop do not pile up local references on the
					// calling thread. The trailing ! has no runtime effect and only tells the
					// compiler to treat the result as non-null.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_volume_down splits into ion, android, volume and down. Capitalizing and
			/// joining them gives IonAndroidVolumeDown, the same conversion every property here
			/// follows.
			/// </summary>
			[Register ("ion_android_volume_down")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidVolumeDown {
				get {
					// No result is kept on the C# side, so each read of this property crosses into
					// the VM again. A caller that needs the value many times can hold it in a
					// local.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_volume_down.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					// Java enum constants are single instances, so every read yields a reference
					// to the same Java object, even though each call performs its own lookup.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// Adding an icon means writing its Java field name three times in step: in the
			/// Register attribute, as the field-name half of the lookup string, and converted into
			/// the property name.
			/// </summary>
			[Register ("ion_android_volume_mute")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidVolumeMute {
				get {
					// Only the field name before the dot changes from one getter to the next. The
					// signature after it is the same for every property because each of these
					// fields holds an Icon.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_volume_mute.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_volume_off maps to IonAndroidVolumeOff. It and the nearby mute and up
			/// properties read separate Java fields, and their similar names do not make them share
			/// a lookup.
			/// </summary>
			[Register ("ion_android_volume_off")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidVolumeOff {
				get {
					// In a JNI signature the leading L and the trailing semicolon bracket a
					// reference type, and package segments are joined with slashes instead of
					// dots. Dropping the semicolon or writing the path in Java source form gives a
					// different signature string.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_volume_off.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_volume_up maps to IonAndroidVolumeUp; the short segment up is
			/// capitalized like any other.
			/// </summary>
			[Register ("ion_android_volume_up")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidVolumeUp {
				get {
					// StaticFields reads a field of the class rather than of an instance. That is
					// why this property is static and can be read before any Icon object exists in
					// managed code.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_volume_up.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_walk has three segments and yields IonAndroidWalk.
			/// </summary>
			[Register ("ion_android_walk")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidWalk {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_android_walk.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// Renaming only the C# property, for example to AndroidWarning, leaves the Java lookup
			/// working, because the lookup uses the string literal and not the C# identifier.
			/// </summary>
			[Register ("ion_android_warning")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidWarning {
				get {
					// JNI field names are case-sensitive, so this literal must match the Java
					// field exactly; ion_android_warning and ION_ANDROID_WARNING name different
					// fields.
					var __v = _members.StaticFields.GetObjectValue ("ion_android_warning.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_watch becomes IonAndroidWatch by the same split-and-capitalize rule.
			/// </summary>
			[Register ("ion_android_watch")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidWatch {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_android_watch.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_android_wifi maps to IonAndroidWifi. Only the first letter of each segment is
			/// raised, so wifi keeps its remaining letters lowercase.
			/// </summary>
			[Register ("ion_android_wifi")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAndroidWifi {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_android_wifi.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_aperture has only two segments, ion and aperture, which give IonAperture.
			/// </summary>
			[Register ("ion_aperture")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAperture {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_aperture.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_archive maps to IonArchive in the same way as ion_aperture above.
			/// </summary>
			[Register ("ion_archive")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArchive {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_archive.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// The single-letter suffixes a, b and c name three distinct Java fields. Each suffix
			/// is capitalized on its own, so ion_arrow_down_a becomes IonArrowDownA and the next
			/// two properties end in B and C.
			/// </summary>
			[Register ("ion_arrow_down_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowDownA {
				get {
					// Reading IonArrowDownA never touches the b or c fields, because each property
					// resolves exactly one Java field by its own name.
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_down_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_down_b becomes IonArrowDownB. Its lookup string differs from the one above
			/// only in the last letter of the field name.
			/// </summary>
			[Register ("ion_arrow_down_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowDownB {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_down_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_down_c becomes IonArrowDownC, the third of the lettered down-arrow fields.
			/// </summary>
			[Register ("ion_arrow_down_c")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowDownC {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_down_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_expand maps to IonArrowExpand. ion_arrow_shrink further down is a separate
			/// field with the same signature.
			/// </summary>
			[Register ("ion_arrow_expand")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowExpand {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_expand.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_graph_down_left has five segments: ion, arrow, graph, down and left.
			/// Joined, they give IonArrowGraphDownLeft.
			/// </summary>
			[Register ("ion_arrow_graph_down_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowGraphDownLeft {
				get {
					// A longer field name does not change the signature half of the string, which
					// stays the same for every Icon field whatever the name's length.
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_graph_down_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_graph_down_right differs from the previous field only in its last segment
			/// and maps to IonArrowGraphDownRight.
			/// </summary>
			[Register ("ion_arrow_graph_down_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowGraphDownRight {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_graph_down_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_graph_up_left becomes IonArrowGraphUpLeft.
			/// </summary>
			[Register ("ion_arrow_graph_up_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowGraphUpLeft {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_graph_up_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_graph_up_right becomes IonArrowGraphUpRight, the fourth graph field read
			/// here.
			/// </summary>
			[Register ("ion_arrow_graph_up_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowGraphUpRight {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_graph_up_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_left_a maps to IonArrowLeftA. As with the down arrows, the a, b and c
			/// variants are separate fields.
			/// </summary>
			[Register ("ion_arrow_left_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowLeftA {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_left_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_left_b maps to IonArrowLeftB.
			/// </summary>
			[Register ("ion_arrow_left_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowLeftB {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_left_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_left_c maps to IonArrowLeftC.
			/// </summary>
			[Register ("ion_arrow_left_c")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowLeftC {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_left_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_move maps to IonArrowMove.
			/// </summary>
			[Register ("ion_arrow_move")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowMove {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_move.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_resize maps to IonArrowResize.
			/// </summary>
			[Register ("ion_arrow_resize")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowResize {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_resize.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_return_left becomes IonArrowReturnLeft, with return treated as an ordinary
			/// segment of the Java field name.
			/// </summary>
			[Register ("ion_arrow_return_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowReturnLeft {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_return_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_return_right becomes IonArrowReturnRight and is looked up independently of
			/// the left variant.
			/// </summary>
			[Register ("ion_arrow_return_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowReturnRight {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_return_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_right_a maps to IonArrowRightA and begins the third lettered group after
			/// down and left.
			/// </summary>
			[Register ("ion_arrow_right_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowRightA {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_right_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_right_b maps to IonArrowRightB.
			/// </summary>
			[Register ("ion_arrow_right_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowRightB {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_right_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_right_c maps to IonArrowRightC.
			/// </summary>
			[Register ("ion_arrow_right_c")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowRightC {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_right_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_shrink becomes IonArrowShrink.
			/// </summary>
			[Register ("ion_arrow_shrink")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowShrink {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_shrink.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_swap becomes IonArrowSwap.
			/// </summary>
			[Register ("ion_arrow_swap")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowSwap {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_swap.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_up_a maps to IonArrowUpA, the first of the lettered up-arrow fields.
			/// </summary>
			[Register ("ion_arrow_up_a")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowUpA {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_up_a.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_up_b maps to IonArrowUpB.
			/// </summary>
			[Register ("ion_arrow_up_b")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowUpB {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_up_b.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_arrow_up_c maps to IonArrowUpC.
			/// </summary>
			[Register ("ion_arrow_up_c")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonArrowUpC {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_arrow_up_c.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_asterisk has two segments and yields IonAsterisk.
			/// </summary>
			[Register ("ion_asterisk")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAsterisk {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_asterisk.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_at is the shortest field name here, two segments giving IonAt. The lookup string
			/// still carries the full signature after the dot.
			/// </summary>
			[Register ("ion_at")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonAt {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_at.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_backspace maps to IonBackspace. The next property reads a different field whose
			/// name only adds a segment.
			/// </summary>
			[Register ("ion_backspace")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBackspace {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_backspace.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// The extra outline segment makes ion_backspace_outline its own field, and
			/// capitalizing it adds Outline to give IonBackspaceOutline.
			/// </summary>
			[Register ("ion_backspace_outline")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBackspaceOutline {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_backspace_outline.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bag maps to IonBag.
			/// </summary>
			[Register ("ion_bag")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBag {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bag.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_battery_charging, empty, full, half and low are five separate fields. Each maps
			/// to IonBattery plus its capitalized last segment, starting here with
			/// IonBatteryCharging.
			/// </summary>
			[Register ("ion_battery_charging")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBatteryCharging {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_battery_charging.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_battery_empty becomes IonBatteryEmpty.
			/// </summary>
			[Register ("ion_battery_empty")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBatteryEmpty {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_battery_empty.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_battery_full becomes IonBatteryFull.
			/// </summary>
			[Register ("ion_battery_full")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBatteryFull {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_battery_full.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_battery_half becomes IonBatteryHalf.
			/// </summary>
			[Register ("ion_battery_half")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBatteryHalf {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_battery_half.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_battery_low becomes IonBatteryLow, the fifth battery field.
			/// </summary>
			[Register ("ion_battery_low")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBatteryLow {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_battery_low.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_beaker maps to IonBeaker.
			/// </summary>
			[Register ("ion_beaker")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBeaker {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_beaker.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_beer maps to IonBeer.
			/// </summary>
			[Register ("ion_beer")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBeer {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_beer.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bluetooth maps to IonBluetooth. The letters after the first stay lowercase
			/// because the name has no underscore inside that segment.
			/// </summary>
			[Register ("ion_bluetooth")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBluetooth {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bluetooth.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bonfire maps to IonBonfire.
			/// </summary>
			[Register ("ion_bonfire")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBonfire {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bonfire.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bookmark maps to IonBookmark.
			/// </summary>
			[Register ("ion_bookmark")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBookmark {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bookmark.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bowtie maps to IonBowtie.
			/// </summary>
			[Register ("ion_bowtie")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBowtie {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bowtie.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_briefcase maps to IonBriefcase.
			/// </summary>
			[Register ("ion_briefcase")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBriefcase {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_briefcase.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_bug maps to IonBug.
			/// </summary>
			[Register ("ion_bug")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonBug {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_bug.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_calculator maps to IonCalculator.
			/// </summary>
			[Register ("ion_calculator")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCalculator {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_calculator.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_calendar maps to IonCalendar.
			/// </summary>
			[Register ("ion_calendar")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCalendar {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_calendar.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_camera maps to IonCamera.
			/// </summary>
			[Register ("ion_camera")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCamera {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_camera.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_card maps to IonCard.
			/// </summary>
			[Register ("ion_card")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCard {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_card.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_cash maps to IonCash.
			/// </summary>
			[Register ("ion_cash")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCash {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_cash.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chatbox, ion_chatboxes and ion_chatbox_working are three distinct fields.
			/// Underscores alone decide where capitals go, so this one becomes IonChatbox.
			/// </summary>
			[Register ("ion_chatbox")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatbox {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatbox.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// With no underscore before es, ion_chatboxes keeps a lowercase b and becomes
			/// IonChatboxes rather than IonChatBoxes.
			/// </summary>
			[Register ("ion_chatboxes")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatboxes {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatboxes.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// The underscore before working starts a new segment, so ion_chatbox_working becomes
			/// IonChatboxWorking.
			/// </summary>
			[Register ("ion_chatbox_working")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatboxWorking {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatbox_working.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chatbubble follows the chatbox pattern and maps to IonChatbubble.
			/// </summary>
			[Register ("ion_chatbubble")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatbubble {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatbubble.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chatbubbles maps to IonChatbubbles, with the plural s inside the same segment.
			/// </summary>
			[Register ("ion_chatbubbles")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatbubbles {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatbubbles.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chatbubble_working maps to IonChatbubbleWorking.
			/// </summary>
			[Register ("ion_chatbubble_working")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChatbubbleWorking {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chatbubble_working.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_checkmark maps to IonCheckmark. The circled and round variants below are
			/// separate fields.
			/// </summary>
			[Register ("ion_checkmark")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCheckmark {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_checkmark.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_checkmark_circled becomes IonCheckmarkCircled.
			/// </summary>
			[Register ("ion_checkmark_circled")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCheckmarkCircled {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_checkmark_circled.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_checkmark_round becomes IonCheckmarkRound.
			/// </summary>
			[Register ("ion_checkmark_round")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonCheckmarkRound {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_checkmark_round.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// The four chevron fields differ only in their direction segment; ion_chevron_down
			/// maps to IonChevronDown.
			/// </summary>
			[Register ("ion_chevron_down")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChevronDown {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chevron_down.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chevron_left maps to IonChevronLeft.
			/// </summary>
			[Register ("ion_chevron_left")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChevronLeft {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chevron_left.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chevron_right maps to IonChevronRight.
			/// </summary>
			[Register ("ion_chevron_right")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChevronRight {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chevron_right.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_chevron_up maps to IonChevronUp.
			/// </summary>
			[Register ("ion_chevron_up")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonChevronUp {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_chevron_up.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
			/// <summary>
			/// ion_clipboard maps to IonClipboard, and its getter takes the same lookup-and-wrap
			/// steps as every property above.
			/// </summary>
			[Register ("ion_clipboard")]
			public static global::Com.Elretia.Typeface.Ionicons.Icon IonClipboard {
				get {
					var __v = _members.StaticFields.GetObjectValue ("ion_clipboard.Lcom/elretia/iconics/typeface/library/ionicons/Ionicons$Icon;");
					// As in every getter here, TransferLocalRef passes the local reference from
					// the field read to GetObject, so this property leaves no local reference
					// behind.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.Ionicons.Icon> (__v.Handle, JniHandleOwnership.TransferLocalRef)!;
				}
			}
		}
	}
}
