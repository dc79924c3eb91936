/*
 * Nests plain data classes inside ObjectReader, each made only of public get/set properties for
 * callers to fill and read; ObjectReader itself has no other members. Four of them derive from
 * NameBase and so share its rule of preferring CustomName over the stored name.
 * UnsentChatMessageSelect extends PeerUsers, and DetailedSelect extends ShortProfile, adding
 * fields on top of those types. Several classes keep Sent and Readed as strings, while ChatTimes
 * keeps them as long values, so the same names do not carry the same type across classes.
 */
using System;
using System.Reflection;
using Torrobex.Communication;

namespace Torrobex.Data
{
	internal class ObjectReader
	{
		#region ObjectReader internal classes
		#region NameBase
		/// <summary>
		/// Base for the classes whose Name may be overridden by a separately set CustomName.
		/// </summary>
		internal class NameBase
		{
			#region NameBase public properties
			[Obfuscation(Exclude = true)]
			public string Name
			{
				// CustomName wins whenever it holds any non-whitespace text. For example,
				// CustomName "Team" with name "Bob" returns "Team", while CustomName "  " or null
				// returns "Bob".
				get
				{
					if (!string.IsNullOrWhiteSpace(CustomName))
						return CustomName;
					return name;
				}
				// Writes only the backing field, so setting Name never clears CustomName and can
				// still be hidden by it.
				set { name = value; }
			}

			[Obfuscation(Exclude = true)]
			public string CustomName { get; set; }
			#endregion

			#region NameBase private fields
			/// <summary>
			/// Backing value for Name, returned only when CustomName is null, empty or whitespace.
			/// </summary>
			private string name;
			#endregion
		}
		#endregion

		#region QueryPlan
		/// <summary>
		/// Four-field record of integer ids, order and source plus a text detail.
		/// </summary>
		internal class QueryPlan
		{
			[Obfuscation(Exclude = true)]
			public int SelectId { get; set; }

			[Obfuscation(Exclude = true)]
			public int Order { get; set; }

			[Obfuscation(Exclude = true)]
			public int From { get; set; }

			[Obfuscation(Exclude = true)]
			public string Detail { get; set; }
		}
		#endregion

		#region ChatTimes
		/// <summary>
		/// Adds long Sent and Readed values to a name; its Name follows the NameBase override rule.
		/// </summary>
		internal class ChatTimes : NameBase
		{
			[Obfuscation(Exclude = true)]
			public long Sent { get; set; }

			[Obfuscation(Exclude = true)]
			public long Readed { get; set; }
		}

		#endregion

		#region SettingsValues
		/// <summary>
		/// Offers one slot per value type: bool, long, float and string. Nothing here records which
		/// slot holds the meaningful value.
		/// </summary>
		internal class SettingsValues
		{
			[Obfuscation(Exclude = true)]
			public bool BoolValue { get; set; }

			[Obfuscation(Exclude = true)]
			public long IntegerValue { get; set; }

			[Obfuscation(Exclude = true)]
			public float NumericValue { get; set; }

			[Obfuscation(Exclude = true)]
			public string StringValue { get; set; }
		}
		#endregion

		#region TrySelect
		/// <summary>
		/// Pairs a friend id with an integer try count.
		/// </summary>
		internal class TrySelect
		{
			[Obfuscation(Exclude = true)]
			public int TryCount { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }
		}
		#endregion

		#region StringIdSelect
		internal class StringIdSelect
		{
			[Obfuscation(Exclude = true)]
			public string Id { get; set; }
		}
		#endregion

		#region IdSelect
		/// <summary>
		/// Unlike StringIdSelect, it pairs the id with a friend id.
		/// </summary>
		internal class IdSelect
		{
			[Obfuscation(Exclude = true)]
			public string Id { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }
		}
		#endregion

		#region InviteSelect
		/// <summary>
		/// Pairs an integer count with an InviteType.
		/// </summary>
		internal class InviteCountSelect
		{
			[Obfuscation(Exclude = true)]
			public int Count { get; set; }

			[Obfuscation(Exclude = true)]
			public InviteType InviteType { get; set; }
		}
		#endregion

		#region MaxValueSelect
		internal class MaxLongValueSelect
		{
			[Obfuscation(Exclude = true)]
			public long Value { get; set; }
		}
		#endregion

		#region MaxPostTicks
		/// <summary>
		/// Holds two long values, Created and Written, side by side.
		/// </summary>
		internal class MaxPostTicks
		{
			[Obfuscation(Exclude = true)]
			public long Created { get; set; }

			[Obfuscation(Exclude = true)]
			public long Written { get; set; }
		}
		#endregion

		#region DetailsChatSelect
		/// <summary>
		/// Sent and Readed are strings here, not the long values ChatTimes uses. Id is an int,
		/// while FriendId is a string.
		/// </summary>
		internal class DetailsChatSelect : NameBase
		{
			#region DetailsChatSelect public properties
			[Obfuscation(Exclude = true)]
			public int Id { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Web { get; set; }

			[Obfuscation(Exclude = true)]
			public int Part { get; set; }

			[Obfuscation(Exclude = true)]
			public int Count { get; set; }

			[Obfuscation(Exclude = true)]
			public string Sent { get; set; }

			[Obfuscation(Exclude = true)]
			public string Quote { get; set; }

			[Obfuscation(Exclude = true)]
			public int Lifetime { get; set; }

			[Obfuscation(Exclude = true)]
			public string Readed { get; set; }

			[Obfuscation(Exclude = true)]
			public bool IsSender { get; set; }

			[Obfuscation(Exclude = true)]
			public long TimeTicks { get; set; }

			[Obfuscation(Exclude = true)]
			public string Message { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Forwarded { get; set; }

			[Obfuscation(Exclude = true)]
			public bool AllowShare { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }

			[Obfuscation(Exclude = true)]
			public MessageType Type { get; set; }

			[Obfuscation(Exclude = true)]
			public long EditedTicks { get; set; }
			#endregion
		}
		#endregion

		#region UnsentChatMessageSelect
		/// <summary>
		/// Inherits the user and friend ids of PeerUsers and adds the message fields, so one object
		/// describes both the pair and the message.
		/// </summary>
		[Obfuscation(Exclude = false)]
		public class UnsentChatMessageSelect : PeerUsers
		{
			#region UnsentChatMessageSelect public properties
			/// <summary>
			/// Part and Count both start at 1, not 0, so an instance whose values are never
			/// assigned reads as a single part of a single message.
			/// </summary>
			[Obfuscation(Exclude = true)]
			public int Part { get; set; } = 1;

			[Obfuscation(Exclude = true)]
			public int Count { get; set; } = 1;

			[Obfuscation(Exclude = true)]
			public long Sent { get; set; }

			[Obfuscation(Exclude = true)]
			public string Quote { get; set; }

			[Obfuscation(Exclude = true)]
			public int Lifetime { get; set; }

			[Obfuscation(Exclude = true)]
			public bool IsSender { get; set; }

			[Obfuscation(Exclude = true)]
			public string Message { get; set; }

			[Obfuscation(Exclude = true)]
			public long TimeTicks { get; set; }

			[Obfuscation(Exclude = true)]
			public string GroupId { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Forwarded { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Broadcast { get; set; }

			[Obfuscation(Exclude = true)]
			public bool AllowShare { get; set; }

			[Obfuscation(Exclude = true)]
			public MessageType Type { get; set; }

			[Obfuscation(Exclude = true)]
			public long EditedTicks { get; set; }
			#endregion
		}
		#endregion

		#region GroupSelect
		/// <summary>
		/// Its Name also resolves through NameBase, so a CustomName replaces the stored name.
		/// </summary>
		internal class GroupsAndMemberSelect : NameBase
		{
			#region GroupsAndMemberSelect public properties
			[Obfuscation(Exclude = true)]
			public string Picture { get; set; }

			[Obfuscation(Exclude = true)]
			public long TimeTicks { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Broadcast { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }
			#endregion
		}
		#endregion

		#region AccountSelect
		/// <summary>
		/// Holds account text fields plus two flags, IFollowing and CanGetLocation.
		/// </summary>
		internal class AccountSelect
		{
			[Obfuscation(Exclude = true)]
			public string Id { get; set; }

			[Obfuscation(Exclude = true)]
			public string Name { get; set; }

			[Obfuscation(Exclude = true)]
			public string Status { get; set; }

			[Obfuscation(Exclude = true)]
			public string Picture { get; set; }

			[Obfuscation(Exclude = true)]
			public string Details { get; set; }

			[Obfuscation(Exclude = true)]
			public bool IFollowing { get; set; }

			[Obfuscation(Exclude = true)]
			public bool CanGetLocation { get; set; }
		}
		#endregion

		#region LifetimeSelect
		/// <summary>
		/// Carries both a string Id and an int MessageId, and keeps Sent and Readed as strings.
		/// </summary>
		internal class LifetimeSelect
		{
			[Obfuscation(Exclude = true)]
			public string Id { get; set; }

			[Obfuscation(Exclude = true)]
			public string Sent { get; set; }

			[Obfuscation(Exclude = true)]
			public int Lifetime { get; set; }

			[Obfuscation(Exclude = true)]
			public string Readed { get; set; }

			[Obfuscation(Exclude = true)]
			public int MessageId { get; set; }

			[Obfuscation(Exclude = true)]
			public bool IsSender { get; set; }

			[Obfuscation(Exclude = true)]
			public string Message { get; set; }

			[Obfuscation(Exclude = true)]
			public long TimeTicks { get; set; }

			[Obfuscation(Exclude = true)]
			public string GroupId { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }

			[Obfuscation(Exclude = true)]
			public MessageType Type { get; set; }
		}
		#endregion

		#region ChatOverviewSelect
		/// <summary>
		/// Unread is an int count, and ChatId is an int kept separate from the string GroupId and
		/// FriendId.
		/// </summary>
		internal class ChatOverviewSelect : NameBase
		{
			[Obfuscation(Exclude = true)]
			public bool Web { get; set; }

			[Obfuscation(Exclude = true)]
			public int ChatId { get; set; }

			[Obfuscation(Exclude = true)]
			public int Unread { get; set; }

			[Obfuscation(Exclude = true)]
			public string Sent { get; set; }

			[Obfuscation(Exclude = true)]
			public int Lifetime { get; set; }

			[Obfuscation(Exclude = true)]
			public bool IsSender { get; set; }

			[Obfuscation(Exclude = true)]
			public string Readed { get; set; }

			[Obfuscation(Exclude = true)]
			public bool Broadcast { get; set; }

			[Obfuscation(Exclude = true)]
			public string Picture { get; set; }

			[Obfuscation(Exclude = true)]
			public string Message { get; set; }

			[Obfuscation(Exclude = true)]
			public long TimeTicks { get; set; }

			[Obfuscation(Exclude = true)]
			public string GroupId { get; set; }

			[Obfuscation(Exclude = true)]
			public string FriendId { get; set; }

			[Obfuscation(Exclude = true)]
			public MessageType Type { get; set; }
		}
		#endregion // ChatOverviewSelect

		#region InvitesToSendSelect
		/// <summary>
		/// ToUsers is one string rather than a collection, so all of its recipients arrive in a
		/// single value.
		/// </summary>
		internal class InvitesToSendSelect
		{
			[Obfuscation(Exclude = true)]
			public string Id { get; set; }

			[Obfuscation(Exclude = true)]
			public string FromUser { get; set; }

			[Obfuscation(Exclude = true)]
			public string ToUsers { get; set; }
		}
		#endregion // InvitesToSendSelect

		#region DetailedSelect
		/// <summary>
		/// Adds details text and a long LastOnline value to the members inherited from
		/// ShortProfile.
		/// </summary>
		internal class DetailedSelect : ShortProfile
		{
			[Obfuscation(Exclude = true)]
			public string Details { get; set; }

			[Obfuscation(Exclude = true)]
			public long LastOnline { get; set; }
		}
		#endregion // DetailedSelect
		#endregion
	}
}
