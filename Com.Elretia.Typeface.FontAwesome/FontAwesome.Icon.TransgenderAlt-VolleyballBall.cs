/*
 * Exposes a run of constants of a Java enum, nested inside the FontAwesome Java class, as static,
 * read-only C# properties of the Icon wrapper. Each property maps to one Java static field. Every
 * getter takes the same path: it asks the shared _members accessor for the value of a named static
 * field through JNI, receives a local reference to that enum constant, and hands the reference to
 * GetObject, which produces the managed Icon and takes over the reference. Nothing is cached, so
 * each read repeats the JNI field lookup. No getter writes to any field, so the properties can be
 * read in any order.
 */
using Android.Runtime;

using Com.Elretia.Iconics.Typeface;

using Java.Lang;


namespace Com.Elretia.Typeface {
  /// <summary>
  /// An instance of font awesome typeface.<br></br>
  /// This class contains a list of all the icons.
  /// </summary>
  public sealed partial class FontAwesome : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {

    public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {

      /// <summary>
      /// The Register attribute records the Java field name faw_transgender_alt for this property.
      /// It must stay identical to the text before the dot in the getter's member string, or the
      /// declared Java name and the field actually read will disagree.
      /// </summary>
      [global::Android.Runtime.Register ("faw_transgender_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTransgenderAlt { get {
          // The string passed to GetObjectValue is the JNI member encoding
          // "fieldName.typeDescriptor". The part before the dot is the Java static field. The part
          // after it is that field's JNI type descriptor: "L", then the slash-separated class
          // path, then ";", with "$" marking Icon as a class nested inside FontAwesome. The
          // descriptor follows the Java package com.elretia.iconics.typeface.library.fontawesome,
          // not the C# namespace Com.Elretia.Typeface. Moving or renaming the C# types must
          // therefore leave this string untouched. A mistake in either half still compiles and
          // only shows up when the property is first read, as a failed Java field lookup.
          // GetObjectValue yields a JNI local reference, and passing its Handle with
          // TransferLocalRef makes GetObject responsible for releasing that local reference.
          // Because of that, the handle must not be reused or deleted after this call.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_transgender_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_trash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrash { get {
          // Reads the field faw_trash. The C# name comes from splitting the Java name at
          // underscores and capitalising each piece, so faw and trash become Faw and Trash.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_trash_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrashAlt { get {
          // faw_trash_alt and faw_trash are separate Java fields. Because both exist, typing one
          // in place of the other here would not fail at the JNI lookup; it would quietly return
          // the other icon.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trash_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_trash_restore")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrashRestore { get {
          // The type argument Icon decides which managed wrapper GetObject builds. It is the C#
          // counterpart of FontAwesome$Icon in the descriptor, so here both name the same type and
          // must change together.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trash_restore.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_trash_restore_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrashRestoreAlt { get {
          // Four pieces become four capitalised parts: faw_trash_restore_alt maps to
          // FawTrashRestoreAlt. The Register value keeps the Java spelling with its underscores,
          // not the C# spelling.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trash_restore_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_tree")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTree { get {
          // The getter is static and needs no instance. This matches the Java side, where faw_tree
          // is a static field of the enum class rather than of any one Icon object.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tree.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_trophy")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTrophy { get {
          // Nothing here caches the result, so every read of FawTrophy makes a fresh JNI
          // static-field read and a new GetObject call. A caller reading it in a tight loop can
          // keep it in a local variable.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_trophy.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_truck")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTruck { get {
          // The property has only a getter. A Java enum constant is a final static field, and no
          // write path to it is offered here.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_truck.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_truck_loading")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTruckLoading { get {
          // faw_truck_loading starts with the faw_truck name. The lookup matches the whole field
          // name exactly, so a shared prefix never makes one property resolve to the other.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_truck_loading.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_truck_monster")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTruckMonster { get {
          // If faw_truck_monster named no field of the Java class, the failure would come from
          // GetObjectValue on the first read, before GetObject is reached.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_truck_monster.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_truck_moving")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTruckMoving { get {
          // The descriptor after the dot is the same for every property in this class, because
          // each field holds the same enum type. Only the field name before the dot differs, here
          // faw_truck_moving.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_truck_moving.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_truck_pickup")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTruckPickup { get {
          // Without the ownership transfer, each read of faw_truck_pickup would leave one more JNI
          // local reference alive until the surrounding native frame ends. Repeated reads would
          // then pile those references up.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_truck_pickup.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_tshirt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTshirt { get {
          // faw_tshirt has no underscore between t and shirt, so it stays one piece and the C#
          // name is FawTshirt. Renaming the C# property does not change the Java lookup string.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tshirt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_tty")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTty { get {
          // Short names follow the same rule: faw_tty splits into faw and tty, giving FawTty. The
          // Register value and the member string both keep the lower-case Java form.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tty.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_tv")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawTv { get {
          // Icon implements IIcon, so the value read from faw_tv can be passed wherever an IIcon
          // is expected without any conversion.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_tv.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_umbrella")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUmbrella { get {
          // The value is a Java enum constant. Its ordinal and name come from the Java
          // declaration, not from the order or spelling of the properties in this C# class.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_umbrella.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_umbrella_beach")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUmbrellaBeach { get {
          // Mapping faw_umbrella_beach to FawUmbrellaBeach shows the pattern for any added
          // property. Three strings must agree: the Register value, the field name before the dot,
          // and the shared descriptor after it.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_umbrella_beach.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_underline")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUnderline { get {
          // underline is one word in faw_underline, giving FawUnderline. Splitting it as
          // faw_under_line would name a different field, and the lookup fails at first read if no
          // field has that name.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_underline.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_undo")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUndo { get {
          // The global:: qualifier makes each type name resolve from the root namespace. A
          // namespace or type called Com, Java or Android nested under Com.Elretia.Typeface
          // therefore cannot capture these names.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_undo.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_undo_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUndoAlt { get {
          // faw_undo_alt gives FawUndoAlt. It reads a field separate from faw_undo, and the two
          // properties return unrelated constants.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_undo_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_universal_access")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUniversalAccess { get {
          // A Java enum has exactly one object per constant. Every read of faw_universal_access
          // therefore reaches the same Java object, even though each read performs its own lookup.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_universal_access.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_university")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUniversity { get {
          // faw_university and faw_universal_access share the prefix faw_univers. The lookup
          // compares full names, so keep the whole spelling when editing either string.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_university.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_unlink")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUnlink { get {
          // Nothing in this getter catches exceptions. A failure from the JNI field read or from
          // GetObject therefore reaches the caller of FawUnlink directly.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_unlink.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_unlock")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUnlock { get {
          // Java field names are case-sensitive, so faw_unlock must stay lower-case. FAW_UNLOCK or
          // Faw_Unlock would not match the field, even though the C# name is capitalised.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_unlock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_unlock_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUnlockAlt { get {
          // faw_unlock_alt gives FawUnlockAlt. As with faw_trash_alt, the trailing alt names its
          // own Java field and is not computed from faw_unlock.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_unlock_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_upload")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUpload { get {
          // GetObjectValue returns a JniObjectReference. Its Handle is the raw pointer form that
          // this GetObject overload accepts, together with the ownership flag.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_upload.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUser { get {
          // faw_user and faw_users differ by one letter, and both are read as fields in this
          // class. A slip between them still runs and silently yields the other icon.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_users")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUsers { get {
          // faw_users maps to FawUsers. Its plural form carries through unchanged into both the
          // Register value and the member string.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_users.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_users_cog")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUsersCog { get {
          // Compare faw_users_cog with faw_user_cog further down: they differ only by the s. Check
          // each string against its own property name when editing.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_users_cog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_users_slash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUsersSlash { get {
          // faw_users_slash maps to FawUsersSlash. Its singular partner faw_user_slash has its own
          // property, and the two lookups share only the descriptor.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_users_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_alt")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserAlt { get {
          // The lookup key has three pieces, faw, user and alt, joined by underscores.
          // Capitalising each piece and dropping the underscores gives FawUserAlt.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_alt.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_alt_slash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserAltSlash { get {
          // faw_user_alt_slash has four pieces, giving FawUserAltSlash. It names its own field and
          // is not built at run time from faw_user_alt or faw_user_slash.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_alt_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_astronaut")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserAstronaut { get {
          // The read depends on the Java class named in the descriptor being present at run time.
          // The field name faw_user_astronaut alone does not identify the field.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_astronaut.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_check")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserCheck { get {
          // The getter writes to no field. Repeated or concurrent reads of FawUserCheck therefore
          // change nothing that this class stores.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_check.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_circle")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserCircle { get {
          // JNI looks a static field up by both name and type signature. The descriptor must match
          // the declared type of faw_user_circle exactly, not a supertype such as java/lang/Enum.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_circle.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_clock")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserClock { get {
          // The order of properties has no effect at run time. Each getter names its own field, so
          // faw_user_clock resolves the same wherever FawUserClock is placed.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_clock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_cog")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserCog { get {
          // faw_user_cog maps to FawUserCog. It uses singular user, matching the Register value
          // above, unlike FawUsersCog.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_cog.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_edit")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserEdit { get {
          // faw_user_edit gives FawUserEdit: three underscore pieces become three capitalised
          // parts with no separators.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_edit.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_friends")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserFriends { get {
          // friends is plural in the Java name faw_user_friends, and the C# name FawUserFriends
          // keeps that plural.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_friends.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_graduate")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserGraduate { get {
          // faw_user_graduate gives FawUserGraduate. Like every getter here, it returns a fresh
          // wrapper call result rather than a stored field.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_graduate.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_injured")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserInjured { get {
          // faw_user_injured gives FawUserInjured. The Register value and member string must be
          // edited together if the Java field is renamed.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_injured.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_lock")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserLock { get {
          // faw_user_lock ends in lock, not unlock. faw_unlock and faw_unlock_alt share letters
          // with it, but nothing in the lookup links them.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_lock.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_md")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserMd { get {
          // md is a lower-case Java piece and becomes Md in FawUserMd. The Register value and the
          // member string keep faw_user_md exactly as written.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_md.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_minus")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserMinus { get {
          // faw_user_minus and faw_user_plus are separate fields. Each property reads only the
          // field named in its own string.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_minus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_ninja")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserNinja { get {
          // faw_user_ninja gives FawUserNinja, following the same split-and-capitalise rule as its
          // neighbours.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_ninja.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_nurse")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserNurse { get {
          // faw_user_nurse gives FawUserNurse. A misspelt name here compiles and fails only on the
          // first read.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_nurse.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_plus")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserPlus { get {
          // faw_user_plus gives FawUserPlus, the counterpart read by name of faw_user_minus above.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_plus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_secret")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserSecret { get {
          // faw_user_secret gives FawUserSecret. The value is resolved at the moment of the read,
          // not when the class is loaded.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_secret.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_shield")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserShield { get {
          // faw_user_shield gives FawUserShield. The returned constant can be passed on as an
          // IIcon like every other property here.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_shield.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_slash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserSlash { get {
          // faw_user_slash gives FawUserSlash, the singular form. faw_users_slash is read by
          // FawUsersSlash.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_tag")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserTag { get {
          // faw_user_tag gives FawUserTag. Three lower-case pieces map to three capitalised parts.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_tag.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_tie")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserTie { get {
          // faw_user_tie gives FawUserTie. Case matters in the Java name, so the string keeps its
          // lower-case letters.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_tie.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_user_times")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUserTimes { get {
          // faw_user_times gives FawUserTimes. times is one piece, not a plural of another field
          // name in this class.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_user_times.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_utensils")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUtensils { get {
          // faw_utensils is one piece in plural form, giving FawUtensils. faw_utensil_spoon is a
          // different field read by the next property.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_utensils.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_utensil_spoon")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawUtensilSpoon { get {
          // faw_utensil_spoon uses singular utensil plus spoon, giving FawUtensilSpoon. Do not
          // merge it with faw_utensils when editing.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_utensil_spoon.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vector_square")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVectorSquare { get {
          // faw_vector_square gives FawVectorSquare, with two pieces after the prefix.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vector_square.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_venus")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVenus { get {
          // faw_venus gives FawVenus. faw_venus_double and faw_venus_mars extend it but are read
          // as separate fields.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_venus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_venus_double")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVenusDouble { get {
          // faw_venus_double gives FawVenusDouble. The exact-name lookup keeps it distinct from
          // faw_venus.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_venus_double.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_venus_mars")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVenusMars { get {
          // faw_venus_mars gives FawVenusMars. Each piece after faw is capitalised in turn.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_venus_mars.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vest")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVest { get {
          // faw_vest gives FawVest. faw_vest_patches, read next, is a separate field despite the
          // shared prefix.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vest.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vest_patches")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVestPatches { get {
          // faw_vest_patches gives FawVestPatches. A typo dropping _patches would return the
          // faw_vest constant instead of failing.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vest_patches.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vial")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVial { get {
          // faw_vial and faw_vials differ by one letter. Both are read in this class, so a slip
          // would return the wrong icon without any error.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vial.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vials")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVials { get {
          // faw_vials gives FawVials, the plural partner of faw_vial above.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vials.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_video")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVideo { get {
          // faw_video gives FawVideo. Editing it to faw_video_slash would silently read the next
          // property's field.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_video.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_video_slash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVideoSlash { get {
          // faw_video_slash gives FawVideoSlash, a separate field from faw_video.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_video_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_vihara")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVihara { get {
          // faw_vihara is a single piece after the prefix, giving FawVihara.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_vihara.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_virus")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVirus { get {
          // faw_virus, faw_viruses and faw_virus_slash are three distinct fields. This one reads
          // only the exact name faw_virus.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_virus.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_viruses")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawViruses { get {
          // faw_viruses gives FawViruses. The es ending is part of the Java field name and must
          // stay in both strings.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_viruses.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_virus_slash")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVirusSlash { get {
          // faw_virus_slash gives FawVirusSlash. It is matched by full name, not as a variant of
          // faw_virus.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_virus_slash.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_voicemail")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVoicemail { get {
          // voicemail is one word in faw_voicemail, so the C# name is FawVoicemail and not
          // FawVoiceMail.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_voicemail.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }

      [global::Android.Runtime.Register ("faw_volleyball_ball")]
      public static global::Com.Elretia.Typeface.FontAwesome.Icon FawVolleyballBall { get {
          // faw_volleyball_ball splits into faw, volleyball and ball, giving FawVolleyballBall.
          // volleyball stays one piece because it has no underscore.
          return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.FontAwesome.Icon> (_members.StaticFields.GetObjectValue ("faw_volleyball_ball.Lcom/elretia/iconics/typeface/library/fontawesome/FontAwesome$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
        } }
    }
  }
}
