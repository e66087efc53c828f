/*
 * Wraps a COM collection of raster color modes that can be counted and walked with foreach.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [TypeLibType(4288)]
    [ComImport()]
    [Guid("A61A6393-AA07-414A-8480-B7AD7EB83F14")]
    public interface _RasterColorModes : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the new-enum slot. The marshaler converts the native IEnumVARIANT into an
        /// IEnumerator, and new hides the inherited IEnumerable method.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(1088)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new IEnumerator GetEnumerator();
        [DispId(1610743810)]
        int Count { [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
    }
}
