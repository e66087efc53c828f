/*
 * Declares a COM enumerator interface that offers Next and Skip, which move by a given element
 * count, alongside MoveNext and Reset.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport()]
    [TypeLibType(4288)]
    [Guid("DDE08DED-E2ED-4937-A889-5698903179BA")]
    public interface _RasterEnumerator
    {
        /// <summary>
        /// TypeLibFunc 64 hides Next and Skip from type-library browsers. Next returns a uint and
        /// hands back its output in a single VARIANT out parameter.
        /// </summary>
        [TypeLibFunc(64)]
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        uint Next([In] uint cElements, [Out, MarshalAs(UnmanagedType.Struct)] out object pvar);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        [TypeLibFunc(64)]
        void Skip([In] uint cElements);
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool MoveNext();
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Reset();
    }
}
