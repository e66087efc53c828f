/*
 * Declares the COM dual interface for a line style, whose members the runtime forwards to the
 * native object instead of running managed code. Besides a hidden, restricted data accessor, it
 * offers two ways to render the style: as a picture returned through IUnknown, or drawn to a named
 * file.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System;


namespace Bentley.Interop.MicroStationDGN
{
	/// <summary>
	/// Declaration order fixes the vtable slots, so the members must stay in this order.
	/// </summary>
	[Guid("8379EC1A-A760-4609-95CC-3E218C26B6B4")]
	[TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _LineStyle
	{
		[DispId(0x60020000), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void _GetLineStyleData([In, Out] ref int pVal, [In] int Size);

		[DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);

		[DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
	}
}
