/*
 * Exposes a set of Java enum constants of the nested Icon type to C#, each as a static read-only
 * property. Each getter does the same thing: the _members field's StaticFields accessor reads a
 * Java static field named by a "name.descriptor" string, and the raw handle of that reference goes
 * to Java.Lang.Object.GetObject. TransferLocalRef gives the returned wrapper ownership of the
 * local reference. The getters store nothing between reads. The properties do not depend on one
 * another, so they can be read in any order.
 */
namespace Com.Elretia.Typeface {
	public sealed partial class GoogleMaterial : global::Java.Lang.Object, global::Com.Elretia.Iconics.Typeface.ITypeface {
		public sealed partial class Icon : global::Java.Lang.Enum, global::Com.Elretia.Iconics.Typeface.IIcon {
			/// <summary>
			/// The Register attribute records gmd_qr_code_scanner as the Java member this property
			/// stands for. It has to match the field name at the front of the lookup string below,
			/// because both name the same Java field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_qr_code_scanner")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQrCodeScanner {
				get {
					// The lookup string has three parts: the field name, a dot, and the field's
					// JNI type descriptor. The descriptor is L, then the slash-separated class
					// path, then a closing semicolon, with $ between GoogleMaterial and its nested
					// Icon class. If either half changes, the read targets a different field.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_qr_code_scanner.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// To add another constant, copy one of these blocks and change three names together:
			/// the Register string, the field name before the dot, and the property name. Only the
			/// first two have to match the Java field; the C# property name can be anything.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_query_builder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQueryBuilder {
				// The property has a getter and no setter, so C# code can read this constant but
				// never replace it.
				get {
					// Handle takes the raw pointer out of the reference that GetObjectValue
					// returns. GetObject takes that pointer, not the reference object.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_query_builder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The Register name and the lookup prefix are both gmd_question_answer. The property
			/// name GmdQuestionAnswer comes from removing the underscores and capitalising each
			/// segment.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_question_answer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQuestionAnswer {
				get {
					// TransferLocalRef makes the wrapper returned by GetObject the owner of the
					// local reference created by the field read, so the getter does not release
					// it. A different ownership value here would change who has to release it.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_question_answer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Short names follow the same pattern. gmd_queue gives the lookup string "gmd_queue."
			/// followed by the shared Icon descriptor, and the property GmdQueue.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_queue")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQueue {
				get {
					// The type argument to GetObject is the Icon class itself. The result is
					// therefore already typed as Icon, and callers need no cast.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_queue.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_queue_music has three segments, which become GmdQueueMusic. Only the underscores
			/// in the Java name mark where the capitals go.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_queue_music")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQueueMusic {
				get {
					// Because the property is static, it is read from the Icon type, as
					// GoogleMaterial.Icon.GmdQueueMusic, and no instance is needed.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_queue_music.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_queue_play_next gives GmdQueuePlayNext. The lookup string still uses the
			/// underscored Java name, never the C# one.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_queue_play_next")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQueuePlayNext {
				get {
					// Every type name carries global::, so lookup starts at the root namespace.
					// Inside Com.Elretia.Typeface, a nested namespace called Java or Android would
					// otherwise be found first and could hide the intended types.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_queue_play_next.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_quickreply has no underscore between quick and reply, so the property is
			/// GmdQuickreply with a lower-case r. Renaming the property alone does not change which
			/// Java field is read.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_quickreply")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQuickreply {
				get {
					// The getter calls GetObjectValue on every read and keeps no copy. A caller
					// that reads it repeatedly makes a JNI field access each time, so it may want
					// to hold the result in a local variable.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_quickreply.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The quick_contacts_dialer and quick_contacts_mail entries share a prefix but read
			/// different fields. Each property reads only the field whose name comes before the dot
			/// in its own string.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_quick_contacts_dialer")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQuickContactsDialer {
				get {
					// No try or catch surrounds the field read or the GetObject call, so any
					// exception raised while resolving or reading the field reaches the code that
					// read this property.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_quick_contacts_dialer.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// This entry differs from the dialer one only in its last segment, in both the
			/// Register name and the lookup string. If those two fell out of step, the attribute
			/// would describe one field while the getter read another.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_quick_contacts_mail")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdQuickContactsMail {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_quick_contacts_mail.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_radio and the gmd_radio_button_* entries below are separate Java fields. The
			/// shared start of their names creates no grouping or link in this code.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_radio")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRadio {
				get {
					// The class path in the descriptor is identical in every lookup string here.
					// Only the part before the dot picks which constant is returned.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_radio.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_radio_button_checked has four segments and becomes GmdRadioButtonChecked. It
			/// reads its own field and has no link to the _off, _on or _unchecked entries.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_radio_button_checked")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRadioButtonChecked {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_radio_button_checked.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GmdRadioButtonOff and GmdRadioButtonOn stay separate properties. Nothing in this
			/// code treats them as opposites or derives one from the other.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_radio_button_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRadioButtonOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_radio_button_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_radio_button_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRadioButtonOn {
				get {
					// As with every getter here, the object comes straight from the Java static
					// field. No value is computed or converted in C#.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_radio_button_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The Java name gmd_radio_button_unchecked appears twice, in the attribute and in the
			/// lookup prefix, so an edit to one must also be made to the other.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_radio_button_unchecked")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRadioButtonUnchecked {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_radio_button_unchecked.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_railway_alert gives GmdRailwayAlert, the same conversion applied to a two-word
			/// suffix.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_railway_alert")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRailwayAlert {
				get {
					// GetObjectValue reads the field named in the string on the Java class given
					// by the descriptor. The same descriptor also tells JNI that the field holds
					// an Icon.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_railway_alert.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The property name GmdRamenDining is used only from C#. The Java side only sees
			/// gmd_ramen_dining.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_ramen_dining")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRamenDining {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ramen_dining.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// For gmd_rate_review, the attribute string and the lookup prefix match character for
			/// character, which is the rule every block here follows.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_rate_review")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRateReview {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_rate_review.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_read_more maps to GmdReadMore. Two-letter or longer segments are treated alike:
			/// only the first letter is capitalised.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_read_more")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReadMore {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_read_more.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_receipt and gmd_receipt_long are separate fields. The longer name is not a
			/// variant produced from the shorter one in this code.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_receipt")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReceipt {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_receipt.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The _long suffix becomes Long in GmdReceiptLong, with the same capitalisation as any
			/// other segment.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_receipt_long")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReceiptLong {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_receipt_long.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_recent_actors is read through the same static-field path as the entries above,
			/// with nothing particular to this icon.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_recent_actors")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRecentActors {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_recent_actors.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_recommend is a single segment after the prefix, so the property name is simply
			/// GmdRecommend.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_recommend")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRecommend {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_recommend.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_record_voice_over has three word segments after the prefix and gives
			/// GmdRecordVoiceOver.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_record_voice_over")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRecordVoiceOver {
				get {
					// The Icon instance returned here wraps whatever the Java static field holds
					// at the moment of reading, since nothing is cached in C#.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_record_voice_over.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_redeem and gmd_redo sit next to each other but are unrelated fields, each with
			/// its own lookup string.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_redeem")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRedeem {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_redeem.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_redo")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRedo {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_redo.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_reduce_capacity gives GmdReduceCapacity. A typo in the lookup string would point
			/// the read at a misspelled Java field, and a compile would not catch it, because the
			/// string is only checked at run time.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_reduce_capacity")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReduceCapacity {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_reduce_capacity.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The field name string is the only link to the Java constant. Tools that rename C#
			/// symbols do not touch it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_refresh")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRefresh {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_refresh.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_remove starts a run of entries that share this prefix: _circle, _circle_outline,
			/// _done, _from_queue, _moderator, _red_eye and _shopping_cart. Each one reads only its
			/// own field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemove {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// GmdRemoveCircle and GmdRemoveCircleOutline differ only by the trailing _outline
			/// segment in their Java names.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_circle")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveCircle {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_circle.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_remove_circle_outline")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveCircleOutline {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_circle_outline.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_remove_done gives GmdRemoveDone by the same rule of dropping underscores and
			/// capitalising.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_done")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveDone {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_done.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_remove_from_queue has four segments after gmd, giving GmdRemoveFromQueue.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_from_queue")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveFromQueue {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_from_queue.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The ownership passed to GetObject here matches every other getter, so all these
			/// properties handle references the same way.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_moderator")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveModerator {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_moderator.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_remove_red_eye gives GmdRemoveRedEye. Three short segments are capitalised one
			/// by one.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_red_eye")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveRedEye {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_red_eye.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_remove_shopping_cart gives GmdRemoveShoppingCart and ends this run of remove
			/// entries.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_remove_shopping_cart")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRemoveShoppingCart {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_remove_shopping_cart.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_reorder is one segment and gives GmdReorder.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_reorder")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReorder {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_reorder.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_repeat, gmd_repeat_on, gmd_repeat_one and gmd_repeat_one_on are four separate
			/// fields. They are read by name alone, with no state toggled between them.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_repeat")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRepeat {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_repeat.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// The _on suffix becomes On. GmdRepeatOn and GmdRepeatOne differ by one letter, and
			/// their lookup strings must keep that difference.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_repeat_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRepeatOn {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_repeat_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_repeat_one")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRepeatOne {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_repeat_one.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_repeat_one_on combines both suffixes and gives GmdRepeatOneOn.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_repeat_one_on")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRepeatOneOn {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_repeat_one_on.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_replay is the base name for the numbered entries that follow. Each numbered
			/// entry is its own field and is not built from this one.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_replay")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplay {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_replay.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// Digit segments are kept as written when the property name is formed: gmd_replay_10
			/// becomes GmdReplay10, with no underscore left before the digits.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_replay_10")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplay10 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_replay_10.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_replay_30 gives GmdReplay30. The number exists only in the names, and no
			/// arithmetic uses it.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_replay_30")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplay30 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_replay_30.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_replay_5 gives GmdReplay5. The digit appears unchanged in the lookup string, so
			/// the Java field name must end with _5.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_replay_5")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplay5 {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_replay_5.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_replay_circle_filled gives GmdReplayCircleFilled, again one capital per segment.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_replay_circle_filled")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplayCircleFilled {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_replay_circle_filled.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_reply and gmd_reply_all are separate fields. GmdReplyAll gets nothing from
			/// GmdReply.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_reply")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReply {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_reply.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_reply_all")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReplyAll {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_reply_all.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_report starts the entries ending in _off and _problem. Each one reads the field
			/// named before its dot.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_report")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReport {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_report.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_report_off")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReportOff {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_report_off.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_report_problem gives GmdReportProblem and follows the same steps as the other
			/// getters.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_report_problem")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdReportProblem {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_report_problem.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_request_page and gmd_request_quote differ only in their final segment, in both
			/// the attribute and the lookup string.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_request_page")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRequestPage {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_request_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_request_quote")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRequestQuote {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_request_quote.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_reset_tv keeps tv as one segment, so the property is GmdResetTv with a
			/// lower-case v.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_reset_tv")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdResetTv {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_reset_tv.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_restaurant and gmd_restaurant_menu are separate fields. The menu variant is not
			/// built from the base entry.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_restaurant")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRestaurant {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_restaurant.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_restaurant_menu")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRestaurantMenu {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_restaurant_menu.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_restore has three longer variants after it, _from_trash and _page among them,
			/// each bound to its own field.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_restore")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRestore {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_restore.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_restore_from_trash gives GmdRestoreFromTrash. Short linking words such as from
			/// get a capital like any other segment.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_restore_from_trash")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRestoreFromTrash {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_restore_from_trash.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_restore_page")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRestorePage {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_restore_page.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_rice_bowl gives GmdRiceBowl. Its lookup string uses the same descriptor as every
			/// block in this class.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_rice_bowl")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRiceBowl {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_rice_bowl.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_ring_volume gives GmdRingVolume, with no segment left lower-case.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_ring_volume")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRingVolume {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_ring_volume.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_roofing is a single word after the prefix and gives GmdRoofing.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_roofing")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRoofing {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_roofing.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_room and its _preferences and _service variants are three separate fields. Each
			/// getter reads only the one named in its own string.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_room")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRoom {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_room.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_room_preferences")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRoomPreferences {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_room_preferences.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_room_service")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRoomService {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_room_service.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_rotate_90_degrees_ccw mixes a digit segment with words and gives
			/// GmdRotate90DegreesCcw. The 90 is kept as written, and ccw is capitalised only at its
			/// first letter.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_rotate_90_degrees_ccw")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRotate90DegreesCcw {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_rotate_90_degrees_ccw.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			/// <summary>
			/// gmd_rotate_left and gmd_rotate_right are mirror-named fields, but no code here
			/// relates them. Each is read on its own.
			/// </summary>
			[global::Android.Runtime.Register ("gmd_rotate_left")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRotateLeft {
				get {
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_rotate_left.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}

			[global::Android.Runtime.Register ("gmd_rotate_right")]
			public static global::Com.Elretia.Typeface.GoogleMaterial.Icon GmdRotateRight {
				get {
					// This last getter goes through the same steps as the rest: it reads the
					// static field by name and descriptor, takes its handle, and wraps it as an
					// Icon that owns the local reference.
					return global::Java.Lang.Object.GetObject<global::Com.Elretia.Typeface.GoogleMaterial.Icon> (_members.StaticFields.GetObjectValue ("gmd_rotate_right.Lcom/elretia/iconics/typeface/library/googlematerial/GoogleMaterial$Icon;").Handle, global::Android.Runtime.JniHandleOwnership.TransferLocalRef);
				}
			}
		}
	}
}
