/*
 * A plain pair of a success flag and a group id.
 */
namespace Torrobex.Data
{
	internal class CreateGroupResult
	{
		#region CreateGroupResult public properties
		internal bool Success { get; set; }

		internal string GroupId { get; set; }
		#endregion
	}
}
