/*
 * Exposes Java static icon fields of the nested GoogleMaterial$Icon class to C# as read-only
 * static properties. Every property follows one path: its Register attribute names a Java field,
 * the getter asks _members.StaticFields for that field's value with a "name.descriptor" key, and
 * Java.Lang.Object.GetObject wraps the returned JNI handle in a managed GoogleMaterial.Icon. The
 * getters cache nothing, so every read crosses JNI again. The properties share no state except the
 * _members lookup object, and they can be read in any order.
 */
using Android.Runtime;


namespace Com.Elretia.Typeface
{
	public sealed partial class GoogleMaterial
	{
		public sealed partial class Icon
		{
			/// <summary>
			/// The Register string carries the Java field name exactly as written, with underscores
			/// and lower case, while the C# name drops the underscores and capitalizes each word,
			/// so gmd_insert_drive_file becomes GmdInsertDriveFile. The C# name can be chosen
			/// freely, but the Register value and the name at the start of the lookup key below
			/// must stay identical.
			/// </summary>
			[Register("gmd_insert_drive_file")]
			public static GoogleMaterial.Icon GmdInsertDriveFile =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insert_drive_file.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// GetObject returns null when it is given a zero handle. If the Java field held null,
			/// this property would therefore return null rather than throw, so callers that cannot
			/// accept null should check the result.
			/// </summary>
			[Register("gmd_insert_emoticon")]
			public static GoogleMaterial.Icon GmdInsertEmoticon =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insert_emoticon.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Each read goes through JNI to fetch the field and find or create a managed wrapper.
			/// Code that uses the same icon many times, such as inside a list adapter's bind loop,
			/// can read the property once and keep the result in a local variable.
			/// </summary>
			[Register("gmd_insert_invitation")]
			public static GoogleMaterial.Icon GmdInsertInvitation =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insert_invitation.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_insert_link")]
			public static GoogleMaterial.Icon GmdInsertLink =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insert_link.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_insert_photo")]
			public static GoogleMaterial.Icon GmdInsertPhoto =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insert_photo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Single-word fields follow the same rule. gmd_insights yields GmdInsights, and its
			/// key is "gmd_insights." followed by the shared Icon descriptor.
			/// </summary>
			[Register("gmd_insights")]
			public static GoogleMaterial.Icon GmdInsights =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_insights.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_integration_instructions")]
			public static GoogleMaterial.Icon GmdIntegrationInstructions =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_integration_instructions.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_inventory")]
			public static GoogleMaterial.Icon GmdInventory =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_inventory.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_invert_colors")]
			public static GoogleMaterial.Icon GmdInvertColors =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_invert_colors.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// GmdInvertColorsOff and GmdInvertColorsOn read two separate Java fields. If the
			/// suffix were swapped in only one of their strings, that property would quietly return
			/// the other icon without any error.
			/// </summary>
			[Register("gmd_invert_colors_off")]
			public static GoogleMaterial.Icon GmdInvertColorsOff =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_invert_colors_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The On variant sits beside the base gmd_invert_colors entry above. Each one resolves
			/// its own field by its full name, so none of them falls back to the base field.
			/// </summary>
			[Register("gmd_invert_colors_on")]
			public static GoogleMaterial.Icon GmdInvertColorsOn =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_invert_colors_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Words are capitalized one at a time, so gmd_ios_share becomes GmdIosShare, not an
			/// all-caps form. Keeping this rule lets a reader predict the C# name from the Java
			/// name.
			/// </summary>
			[Register("gmd_ios_share")]
			public static GoogleMaterial.Icon GmdIosShare =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_ios_share.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// In the key, the part before the dot is the field name and the part after it is the
			/// field's type. For gmd_iso, that gives "gmd_iso" as the field and the Icon descriptor
			/// as its type.
			/// </summary>
			[Register("gmd_iso")]
			public static GoogleMaterial.Icon GmdIso =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_iso.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard")]
			public static GoogleMaterial.Icon GmdKeyboard =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The four keyboard-arrow properties differ only in their direction word. Each
			/// direction must match in both the Register value and the lookup key. Otherwise, for
			/// example, GmdKeyboardArrowLeft would read gmd_keyboard_arrow_right.
			/// </summary>
			[Register("gmd_keyboard_arrow_down")]
			public static GoogleMaterial.Icon GmdKeyboardArrowDown =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_arrow_down.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_arrow_left")]
			public static GoogleMaterial.Icon GmdKeyboardArrowLeft =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_arrow_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_arrow_right")]
			public static GoogleMaterial.Icon GmdKeyboardArrowRight =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_arrow_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_arrow_up")]
			public static GoogleMaterial.Icon GmdKeyboardArrowUp =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_arrow_up.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The field name is matched character for character. gmd_keyboard_backspace keeps
			/// "backspace" as one lower-case word, which is why the C# name is GmdKeyboardBackspace
			/// and not GmdKeyboardBackSpace.
			/// </summary>
			[Register("gmd_keyboard_backspace")]
			public static GoogleMaterial.Icon GmdKeyboardBackspace =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_backspace.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The same holds for gmd_keyboard_capslock. The Java field has no underscore between
			/// caps and lock, so the C# name capitalizes only the first letter of that word.
			/// </summary>
			[Register("gmd_keyboard_capslock")]
			public static GoogleMaterial.Icon GmdKeyboardCapslock =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_capslock.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_control")]
			public static GoogleMaterial.Icon GmdKeyboardControl =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_control.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_hide")]
			public static GoogleMaterial.Icon GmdKeyboardHide =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_hide.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_return")]
			public static GoogleMaterial.Icon GmdKeyboardReturn =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_return.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_tab")]
			public static GoogleMaterial.Icon GmdKeyboardTab =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_tab.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_keyboard_voice")]
			public static GoogleMaterial.Icon GmdKeyboardVoice =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_keyboard_voice.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Short multi-word names convert the same way. gmd_king_bed becomes GmdKingBed, and
			/// the descriptor after the dot does not change from entry to entry.
			/// </summary>
			[Register("gmd_king_bed")]
			public static GoogleMaterial.Icon GmdKingBed =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_king_bed.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_kitchen")]
			public static GoogleMaterial.Icon GmdKitchen =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_kitchen.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_label")]
			public static GoogleMaterial.Icon GmdLabel =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_label.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_label_important")]
			public static GoogleMaterial.Icon GmdLabelImportant =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_label_important.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Longer names are converted word by word. gmd_label_important_outline becomes
			/// GmdLabelImportantOutline, while the lookup key keeps the full underscore form before
			/// the dot.
			/// </summary>
			[Register("gmd_label_important_outline")]
			public static GoogleMaterial.Icon GmdLabelImportantOutline =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_label_important_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// GmdLabelOff and GmdLabelOutline both start with "gmd_label_o". Only the full name in
			/// the key tells them apart, so a shortened or mistyped string would read the wrong
			/// field or none at all.
			/// </summary>
			[Register("gmd_label_off")]
			public static GoogleMaterial.Icon GmdLabelOff =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_label_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_label_outline")]
			public static GoogleMaterial.Icon GmdLabelOutline =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_label_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_landscape")]
			public static GoogleMaterial.Icon GmdLandscape =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_landscape.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_language")]
			public static GoogleMaterial.Icon GmdLanguage =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_language.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_laptop")]
			public static GoogleMaterial.Icon GmdLaptop =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_laptop.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Product-like words inside a field name are ordinary word parts here.
			/// gmd_laptop_chromebook becomes GmdLaptopChromebook, and "chromebook" stays lower case
			/// in the Java string.
			/// </summary>
			[Register("gmd_laptop_chromebook")]
			public static GoogleMaterial.Icon GmdLaptopChromebook =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_laptop_chromebook.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_laptop_mac")]
			public static GoogleMaterial.Icon GmdLaptopMac =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_laptop_mac.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_laptop_windows")]
			public static GoogleMaterial.Icon GmdLaptopWindows =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_laptop_windows.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_last_page")]
			public static GoogleMaterial.Icon GmdLastPage =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_last_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// None of these getters depends on another. A property can be added, removed or moved
			/// without changing how any other property resolves its field.
			/// </summary>
			[Register("gmd_launch")]
			public static GoogleMaterial.Icon GmdLaunch =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_launch.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_layers")]
			public static GoogleMaterial.Icon GmdLayers =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_layers.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_layers_clear")]
			public static GoogleMaterial.Icon GmdLayersClear =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_layers_clear.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// gmd_leaderboard is one word in the Java name, so only its first letter is
			/// capitalized in GmdLeaderboard. Splitting it into two capitalized words would not
			/// affect the lookup, because the lookup uses the string.
			/// </summary>
			[Register("gmd_leaderboard")]
			public static GoogleMaterial.Icon GmdLeaderboard =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_leaderboard.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_leak_add")]
			public static GoogleMaterial.Icon GmdLeakAdd =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_leak_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_leak_remove")]
			public static GoogleMaterial.Icon GmdLeakRemove =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_leak_remove.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Short connecting words are capitalized too. gmd_leave_bags_at_home becomes
			/// GmdLeaveBagsAtHome, with "At" in upper case, even though the Java name writes every
			/// word in lower case.
			/// </summary>
			[Register("gmd_leave_bags_at_home")]
			public static GoogleMaterial.Icon GmdLeaveBagsAtHome =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_leave_bags_at_home.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_legend_toggle")]
			public static GoogleMaterial.Icon GmdLegendToggle =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_legend_toggle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_lens")]
			public static GoogleMaterial.Icon GmdLens =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_lens.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_library_add")]
			public static GoogleMaterial.Icon GmdLibraryAdd =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_library_add.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The key repeats the Register value with ".L...;" appended. For
			/// gmd_library_add_check, the key is "gmd_library_add_check." plus the Icon descriptor.
			/// </summary>
			[Register("gmd_library_add_check")]
			public static GoogleMaterial.Icon GmdLibraryAddCheck =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_library_add_check.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_library_books")]
			public static GoogleMaterial.Icon GmdLibraryBooks =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_library_books.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_library_music")]
			public static GoogleMaterial.Icon GmdLibraryMusic =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_library_music.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_lightbulb")]
			public static GoogleMaterial.Icon GmdLightbulb =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_lightbulb.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Outline variants are separate fields, as with the label pair above.
			/// GmdLightbulbOutline never reads gmd_lightbulb, even though one name begins with the
			/// other.
			/// </summary>
			[Register("gmd_lightbulb_outline")]
			public static GoogleMaterial.Icon GmdLightbulbOutline =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_lightbulb_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// gmd_linear_scale and gmd_line_style share the prefix "gmd_line". Field lookup
			/// compares whole names, so the order of entries here makes no difference to which
			/// field each property reads.
			/// </summary>
			[Register("gmd_linear_scale")]
			public static GoogleMaterial.Icon GmdLinearScale =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_linear_scale.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_line_style")]
			public static GoogleMaterial.Icon GmdLineStyle =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_line_style.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_line_weight")]
			public static GoogleMaterial.Icon GmdLineWeight =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_line_weight.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_link")]
			public static GoogleMaterial.Icon GmdLink =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_link.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_linked_camera")]
			public static GoogleMaterial.Icon GmdLinkedCamera =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_linked_camera.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// gmd_link_off becomes GmdLinkOff, and gmd_linked_camera above becomes
			/// GmdLinkedCamera. The underscore is the only thing separating "link" from "off", so
			/// it must stay in the Java string even though the C# name drops it.
			/// </summary>
			[Register("gmd_link_off")]
			public static GoogleMaterial.Icon GmdLinkOff =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_link_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_liquor")]
			public static GoogleMaterial.Icon GmdLiquor =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_liquor.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_list")]
			public static GoogleMaterial.Icon GmdList =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_list.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// Abbreviated words keep their spelling. gmd_list_alt becomes GmdListAlt, and "alt" is
			/// not expanded in either name.
			/// </summary>
			[Register("gmd_list_alt")]
			public static GoogleMaterial.Icon GmdListAlt =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_list_alt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_live_help")]
			public static GoogleMaterial.Icon GmdLiveHelp =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_live_help.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// gmd_live_tv becomes GmdLiveTv, not GmdLiveTV. This keeps the casing rule consistent
			/// with GmdIosShare above.
			/// </summary>
			[Register("gmd_live_tv")]
			public static GoogleMaterial.Icon GmdLiveTv =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_live_tv.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			[Register("gmd_local_activity")]
			public static GoogleMaterial.Icon GmdLocalActivity =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_local_activity.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
			/// <summary>
			/// The descriptor after the dot is identical for every property because every field
			/// shown has the Icon type. A field of any other type would need both that descriptor
			/// and the generic argument of GetObject changed together, since the wrapper type must
			/// match the Java object's type.
			/// </summary>
			[Register("gmd_local_airport")]
			public static GoogleMaterial.Icon GmdLocalAirport =>
				Java.Lang.Object.GetObject<GoogleMaterial.Icon>(_members.StaticFields.GetObjectValue("gmd_local_airport.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, JniHandleOwnership.TransferLocalRef);
		}
	}
}
