/*
 * Declares a dual COM interface over a color table, whose bodies the runtime supplies. Single
 * entries are read and written by int index with int RGB values, and GetColors and SetColors move
 * the whole table through an Array.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType((short) 0x10C0), Guid("7B7B4E1F-DC74-439C-808D-4D0B5BDBBCB5")]
    public interface _ColorTable
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020004)]
        Array GetColors();
        /// <summary>
        /// Colors is [In, Out], so the marshaller may copy element changes made by the native side
        /// back into the caller's array.
        /// </summary>
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetColors([In, Out] Array Colors);
        [DispId(0x60020006), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetColorsToDefaultColorTable();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020007)]
        void SetColorsToAutoCADColorTable();
        [DispId(0x60020008), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetColorAtIndex([In] int ColorIndex);
        /// <summary>
        /// SetColorAtIndex and FindClosestColor take the same int RGBValue form, and
        /// GetColorAtIndex returns an int of that form.
        /// </summary>
        [DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetColorAtIndex([In] int ColorIndex, [In] int RGBValue);
        [DispId(0x6002000A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int FindClosestColor([In] int RGBValue);
    }
}
