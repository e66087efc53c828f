/*
 * Represents one raster compression mode over COM: ID gives its int identifier, and ToString
 * called through this interface returns native BSTR text rather than running object.ToString.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(4288)]
    [Guid("DFC2D2A5-13BB-4EE0-BB45-E14E75A944BA")]
    [ComImport()]
    public interface _RasterCompressionMode
    {
        [DispId(1610743808)]
        int ID { [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
    }
}
