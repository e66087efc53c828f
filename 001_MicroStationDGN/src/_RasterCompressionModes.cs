/*
 * Wraps a COM collection of raster compression modes that can be counted and enumerated with
 * foreach.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [TypeLibType(4288)]
    [Guid("DE6AF13B-B09C-451A-AC06-58DBB658127F")]
    [ComImport()]
    public interface _RasterCompressionModes : IEnumerable
    {
        /// <summary>
        /// The custom marshaler turns the IEnumVARIANT returned at DispId -4 into an IEnumerator.
        /// The new modifier makes this method replace the inherited IEnumerable one.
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
