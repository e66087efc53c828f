/*
 * Represents one raster color mode over COM: ID gives its int identifier, and ToString called
 * through this interface returns the native BSTR text instead of running object.ToString.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport()]
    [TypeLibType(4288)]
    [Guid("874DE3FF-C3DC-436E-ABF8-FAE12CD0EFA5")]
    public interface _RasterColorMode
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
