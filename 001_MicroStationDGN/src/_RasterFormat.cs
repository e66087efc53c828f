/*
 * Describes one raster file format through COM: an int ID, a BSTR description via ToString,
 * default and full extension strings, and read-only flags for export and import capability.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(4288)]
    [Guid("2960DA3B-E295-4708-8EF8-AA19CF0ADEBA")]
    [ComImport()]
    public interface _RasterFormat
    {
        /// <summary>
        /// ID has the same int type as the FileTypeID argument of _RasterFormats.get_IsExportable.
        /// </summary>
        [DispId(1610743808)]
        int ID { [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
        /// <summary>
        /// DefaultExtension and Extensions both arrive as BSTRs marshaled to managed strings.
        /// </summary>
        [DispId(1610743811)]
        string DefaultExtension { [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        get; }
        [DispId(1610743812)]
        string Extensions { [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        get; }
        /// <summary>
        /// IsExportFormat and IsImportFormat are read-only, and each is computed by the native
        /// object on every read.
        /// </summary>
        [DispId(1610743813)]
        bool IsExportFormat { [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [DispId(1610743814)]
        bool IsImportFormat { [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
    }
}
