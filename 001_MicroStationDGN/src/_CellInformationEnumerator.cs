/*
 * Declares a dual COM interface for stepping through CellInformation items. MoveNext reports with
 * a bool whether it advanced, Reset rewinds, and Current reads the item at the native position.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("8D4CF625-6FA3-11D5-A960-00508B4D8FED"), TypeLibType((short) 0x1040)]
    public interface _CellInformationEnumerator
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000)]
        bool MoveNext();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020001)]
        void Reset();
        CellInformation Current { get; }
    }
}
