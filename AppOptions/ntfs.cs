/*
 * Declares four opaque value types that each reserve a fixed block of memory: the Size in
 * StructLayout sets the byte length, and the single private field sets only the alignment, so the
 * contents are reached through pointers or native code.
 */
using Microsoft.VisualC;
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Runtime.Versioning;
using System.Runtime;

using u8  = System.Byte;
using u16 = System.UInt16;
using u32 = System.UInt32;
using u64 = System.UInt64;

using i8  = System.SByte;
using i16 = System.Int16;
using i32 = System.Int32;
using i64 = System.Int64;

[StructLayout(LayoutKind.Sequential, Size=56)]
[NativeCppClass]
[DebugInfoInPDB]
[MiscellaneousBits(65)]
internal struct FILE_RECORD_HEADER
{
	/// <summary>
	/// The long field gives 8-byte alignment, and the rest of the 56 bytes is padding.
	/// </summary>
	private long alignment;
}

[StructLayout(LayoutKind.Sequential, Size=72)]
[DebugInfoInPDB]
[NativeCppClass]
[MiscellaneousBits(65)]
[UnsafeValueType]
internal struct NONRESIDENT_ATTRIBUTE
{
	private long alignment;
}

[StructLayout(LayoutKind.Sequential, Size=16)]
[NativeCppClass]
[DebugInfoInPDB]
[MiscellaneousBits(65)]
internal struct NTFS_RECORD_HEADER
{
	private long alignment;
}

[StructLayout(LayoutKind.Sequential, Size=24)]
[NativeCppClass]
[DebugInfoInPDB]
[MiscellaneousBits(65)]
internal struct RESIDENT_ATTRIBUTE
{
	/// <summary>
	/// An int field gives this type 4-byte alignment, unlike the other three types, which use long.
	/// </summary>
	private int alignment;
}
