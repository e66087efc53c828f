/*
 * Wraps a COM collection of raster block types that managed code can walk with foreach, count, and
 * ask whether a given MsdRasterBlockType is supported.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [Guid("50EF83AA-032F-41EF-86DF-41535B385DC8")]
    [ComImport()]
    [TypeLibType(4288)]
    public interface _RasterBlockTypes : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard new-enum slot. The custom marshaler turns the returned
        /// IEnumVARIANT into an IEnumerator, and the new modifier hides the inherited IEnumerable
        /// method so that this one is called.
        /// </summary>
        [TypeLibFunc(1088)]
        [DispId(-4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();
        [DispId(1610743810)]
        int Count { [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        bool IsRasterBlockTypeSupported([In] MsdRasterBlockType Type);
    }
}
