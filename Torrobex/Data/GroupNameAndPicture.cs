/*
 * A plain pair of a name string and a picture string.
 */
namespace Torrobex.Data
{
	internal class GroupNameAndPicture
	{
		#region GroupNameAndPicture public properties
		internal string Name { get; set; }

		internal string Picture { get; set; }
		#endregion
	}
}
