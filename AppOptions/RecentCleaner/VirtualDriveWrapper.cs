/*
 * Declares the VirtualDriveWrapper class, whose body defines no members.
 */
namespace RecentCleaner
{
	using Microsoft.Win32;
	using System.Runtime.CompilerServices;
	using System.Windows.Forms;

	public unsafe class VirtualDriveWrapper
	{
	}
}
