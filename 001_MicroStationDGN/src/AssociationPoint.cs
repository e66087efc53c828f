/*
 * Carries an association point through COM interop as an opaque, fixed-size byte block, hidden
 * from the type library.
 */
namespace Bentley.Interop.MicroStationDGN
{
	using System;
	using System.Runtime;
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;

	[Guid("60ABE411-AC4B-49A9-B7C3-2D7B232563BD")]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[StructLayout(LayoutKind.Sequential, Pack=1)]
	public struct AssociationPoint
	{
		/// <summary>
		/// Marshalled inline as exactly 40 bytes, so with Pack=1 the struct's native size is 40
		/// bytes.
		/// </summary>
		[MarshalAs(UnmanagedType.ByValArray, SizeConst=40)]
		public byte[] Contents;
	}
}
