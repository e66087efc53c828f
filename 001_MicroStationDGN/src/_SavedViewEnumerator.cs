/*
 * Declares a hidden, restricted dual COM interface for enumerating saved views, whose two stubs
 * the runtime forwards to the native enumerator object.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// TypeLibType 4816 adds the hidden and restricted flags to dual, nonextensible and
    /// dispatchable.
    /// </summary>
    [Guid("C30920E6-44A2-11D5-A93B-00508B4D8FED")]
    [TypeLibType(4816)]
    [ComImport]
    public interface _SavedViewEnumerator
    {
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        bool MoveNext();

        [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void Reset();
    }
}
