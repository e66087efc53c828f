/*
 * Exposes one raster block type over COM: Type returns its MsdRasterBlockType value. A ToString
 * call made through this interface reaches the native method and returns a BSTR marshaled to a
 * string, rather than running object.ToString.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport()]
    [TypeLibType(4288)]
    [Guid("769D0345-1F8D-4669-9C19-B6E3A8DFD58D")]
    public interface _RasterBlockType
    {
        [DispId(1610743808)]
        MsdRasterBlockType Type { [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
    }
}
