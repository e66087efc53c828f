/*
 * Describes a raster clip boundary as an editable polygon of Point3d vertices held by the native
 * object. Callers can count, list and search vertices, insert, modify and remove them by index,
 * and read or set the reference system of the coordinates. Calls bind by vtable slot, so
 * reordering members breaks them.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport()]
    [Guid("A08DEF4A-0D34-400F-9B80-11C2B0A16F72")]
    [TypeLibType(4288)]
    public interface _RasterClipBoundary
    {
        [DispId(1610743808)]
        int VerticesCount { [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; }
        /// <summary>
        /// Point is passed by reference in both directions, so callers must pass a variable, and
        /// the native side may overwrite it.
        /// </summary>
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetClosestSegment([In, Out] ref Point3d Point);
        [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int GetClosestVertex([In, Out] ref Point3d Point);
        /// <summary>
        /// The result is a SAFEARRAY of Point3d records surfaced as a System.Array.
        /// </summary>
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array GetVertices();
        /// <summary>
        /// Both the insert and the modify call take the point by reference, so a property value
        /// cannot be passed directly.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void InsertVertex([In] int Index, [In, Out] ref Point3d Point);
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ModifyVertex([In] int Index, [In, Out] ref Point3d Point);
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveVertex([In] int Index);
        /// <summary>
        /// get_Vertex and set_Vertex share a DispId and form one indexed Vertex property.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        Point3d get_Vertex([In] int Index);
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        void set_Vertex([In] int Index, [In, Out] ref Point3d pVal);
        /// <summary>
        /// The getter and setter share one DispId, so this is a single read-write COM property.
        /// </summary>
        [DispId(1610743817)]
        MsdReferenceSystem ReferenceSystem { [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        get; [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [param: In]
        set; }
    }
}
