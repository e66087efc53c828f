/*
 * Declares the COM interface through which managed code reads a raster bitmap's Point2d extent,
 * reads and writes single pixels, and exports the raster to a file. Every member is an
 * InternalCall dispatched to the native object, so the declared member order and DispId values
 * must stay as they are.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [Guid("014A89CC-EC97-45AB-B02C-FDE41D1B2E19")]
    [ComImport()]
    [TypeLibType(4288)]
    public interface _RasterBitmap
    {
        [DispId(1610743808)]
        Point2d Extent { [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        /// <summary>
        /// get_Pixel and set_Pixel share one DispId, so together they form a single indexed Pixel
        /// property addressed by X and Y.
        /// </summary>
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        int get_Pixel([In] int X, [In] int Y);
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        void set_Pixel([In] int X, [In] int Y, [In, Out] ref int pVal);
        /// <summary>
        /// The four specifiers cross as VARIANTs, so any boxed value can be passed. Omitted
        /// trailing arguments default to compression level 0, 0 colors, no inversion and gamma 1.
        /// </summary>
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExportRaster([In, MarshalAs(UnmanagedType.BStr)] string FullName, [In, MarshalAs(UnmanagedType.Struct)] object NewFormatSpecifier, [In, MarshalAs(UnmanagedType.Struct)] object NewColorModeSpecifier, [In, MarshalAs(UnmanagedType.Struct)] object NewCompressionModeSpecifier, [In, MarshalAs(UnmanagedType.Struct)] object NewBlockTypeSpecifier, [In] byte CompressionLevel = 0, [In] int MaxNumberOfColors = 0, [In] bool InvertColors = false, [In] double Gamma = 1);
    }
}
