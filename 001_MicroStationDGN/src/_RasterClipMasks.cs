/*
 * Manages the set of clip masks on a raster through COM. The set can be enumerated with foreach
 * and counted, emptied with Clear, grown with Add from an element, and shrunk with Remove, and
 * each change reports its outcome as a bool.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Collections;

    [Guid("304F3BEC-7E24-48FC-BFF2-64EBD4234387")]
    [ComImport()]
    [TypeLibType(4288)]
    public interface _RasterClipMasks : IEnumerable
    {
        /// <summary>
        /// The custom marshaler adapts the native IEnumVARIANT at DispId -4 to an IEnumerator. The
        /// new modifier replaces the inherited IEnumerable method.
        /// </summary>
        [TypeLibFunc(1088)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new IEnumerator GetEnumerator();
        [DispId(1610743810)]
        int Count { [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        bool Clear();
        /// <summary>
        /// When ReferenceSystem is omitted it defaults to msdReferenceSystemDgn. The element
        /// crosses as a COM interface pointer.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Add([In, MarshalAs(UnmanagedType.Interface)] _Element Element, [In] MsdReferenceSystem ReferenceSystem = MsdReferenceSystem.msdReferenceSystemDgn);
        /// <summary>
        /// The descriptor is marshaled as a VARIANT, so any boxed value can be passed, and the
        /// native side decides what it accepts.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Remove([In, MarshalAs(UnmanagedType.Struct)] object ClipMaskDescriptor);
    }
}
