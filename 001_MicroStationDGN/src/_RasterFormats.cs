/*
 * Wraps a COM collection of raster formats that can be counted, enumerated with foreach, and asked
 * whether a given combination of file type, color mode, compression mode and block type can be
 * exported.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [Guid("0D838A6C-578D-44D5-A0C6-5CF7116D7282")]
    [ComImport()]
    [TypeLibType(4288)]
    public interface _RasterFormats : IEnumerable
    {
        /// <summary>
        /// DispId -4 supplies the native IEnumVARIANT, which the custom marshaler adapts to an
        /// IEnumerator. The new modifier hides the inherited IEnumerable method.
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
        /// <summary>
        /// This is the getter of a four-argument indexed IsExportable property. Its three int
        /// arguments match the type of the ID properties on formats, color modes and compression
        /// modes, and its block type uses the enum that _RasterBlockType.Type returns.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        bool get_IsExportable([In] int FileTypeID, [In] int ColorModeID, [In] int CompressionModeID, [In] MsdRasterBlockType BlockType);
    }
}
