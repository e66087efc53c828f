/*
 * Declares a COM interface that lets managed code call operations on a multi-line element held by
 * an unmanaged object. Every member is bodiless, so the runtime forwards each call to the COM
 * object and converts arguments according to the marshaling attributes. The members cover raw
 * element data, copying, geometric transforms, tags, extended data, database links, user attribute
 * data, rendering to pictures or files, and vertex extraction. No state is kept on the managed
 * side, and the interface sets no call order beyond the parameters each member takes.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM type, so instances come from
    /// COM objects cast to it, not from managed classes; members must stay in this order with these
    /// DispIds or calls reach the wrong slot.
    /// </summary>
    [ComImport()]
    [Guid("5CB7FFB4-96E9-48D5-A559-ADAB45420E66")]
    [TypeLibType((short) 4288)]
    public interface _MultiLineElement
    {
        /// <summary>
        /// pVal is passed by reference with In and Out, so the callee receives its address and may
        /// both read and overwrite it, while Size travels by value alongside.
        /// </summary>
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x41)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc((short) 0x41)]
        [DispId(0x60020001)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Takes no arguments and returns nothing, so any effect appears only in the COM object's
        /// own state.
        /// </summary>
        [TypeLibFunc((short) 0x40), DispId(0x60020002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Synchronize();
        /// <summary>
        /// The returned element is marshaled as a COM interface pointer and comes back typed as the
        /// general _Element, not as this interface.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002003a)]
        _Element Clone();
        /// <summary>
        /// SpecialName and the let_ prefix make this the by-value property put form, taking a
        /// LineStyle interface pointer.
        /// </summary>
        [DispId(0x6002003d)]
        [SpecialName]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        /// <summary>
        /// Transform3d is passed by reference but marked In only, so changes made by the callee are
        /// not copied back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020051)]
        void Transform([In] ref Transform3d Transform3d);
        /// <summary>
        /// Unlike Transform, Offset is marked In and Out, so the callee may write a value back into
        /// the caller's Point3d.
        /// </summary>
        [DispId(0x60020052)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Move([In, Out] ref Point3d Offset);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020056)]
        void Rewrite();
        /// <summary>
        /// Omitting DrawMode sends msdDrawingModeNormal.
        /// </summary>
        [DispId(0x60020057)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Redraw([In, Optional, DefaultParameterValue(MsdDrawingMode.msdDrawingModeNormal)] MsdDrawingMode DrawMode);
        [DispId(0x6002005a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetTags();
        [DispId(0x6002005c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        [DispId(0x6002005d)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAllTags();
        [DispId(0x6002005f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        /// <summary>
        /// The result is a SafeArray of XDatum records keyed by ApplicationName, the same record
        /// type that SetXData accepts.
        /// </summary>
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        [DispId(0x60020062), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        /// <summary>
        /// NewXData is a by-reference SafeArray of XDatum records marked In and Out, so after the
        /// call the caller's variable may refer to a different array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020063)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020064)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020065)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020066)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        /// <summary>
        /// Only EntityNumber has an explicit default of 0; DatabaseType is optional with no stated
        /// default value.
        /// </summary>
        [DispId(0x60020067), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetDatabaseLinks([Optional, In] MsdDatabaseLinkage DatabaseType, [In, Optional, DefaultParameterValue(0)] int EntityNumber);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020068)]
        bool HasAnyDatabaseLinks([Optional, In] MsdDatabaseLinkage DatabaseType, [Optional, DefaultParameterValue(0), In] int EntityNumber);
        [DispId(0x60020069)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllDatabaseLinks();
        [DispId(0x6002006a)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002006b)]
        Array GetUserAttributeData([In] int AttributeID);
        /// <summary>
        /// Deletes by AttributeID and a short Index and returns a short, mirroring
        /// GetUserAttributeData, which reads by AttributeID alone.
        /// </summary>
        [DispId(0x6002006c)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        /// <summary>
        /// Returns an ElementEnumerator interface rather than a single element, so the caller walks
        /// whatever elements the drop yields.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002006d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();
        [TypeLibFunc((short) 0x40), DispId(0x60020081), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// The descriptor is exchanged as a plain int, and Detach is optional with no explicit
        /// default.
        /// </summary>
        [DispId(0x60020082)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int MdlElementDescrP([In, Optional] bool Detach);
        /// <summary>
        /// Takes the descriptor as an int, the same type MdlElementDescrP returns.
        /// </summary>
        [TypeLibFunc((short) 0x40), DispId(0x60020085), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x60020086)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasAnyXData();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020087)]
        void DeleteAllXData();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020088)]
        Array GetXDataApplicationNames();
        /// <summary>
        /// Pivot is an In-only reference, and the three doubles give the rotation about each axis.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002008b)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002008c)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        /// <summary>
        /// XFactor, YFactor and ZFactor scale each axis separately about Origin; ScaleUniform below
        /// applies one factor to all three.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x6002008d)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [DispId(0x6002008e)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        /// <summary>
        /// Three points define the mirror plane; Mirror below takes two points instead.
        /// </summary>
        [DispId(0x6002008f)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        [DispId(0x60020090)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        /// <summary>
        /// The picture comes back as a raw IUnknown object, so the caller must cast it to the
        /// interface it needs; DrawBackGround defaults to false.
        /// </summary>
        [DispId(0x60020092), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In, Optional, DefaultParameterValue(false)] bool DrawBackGround);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020093)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc((short) 0x40)]
        _DisplayPath GetDisplayPath();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020095)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Locked is required, while omitting TraverseType sends msdMemberTraverseCopy and omitting
        /// NewTraversal sends true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x60020096)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [Optional, In, DefaultParameterValue(MsdMemberTraverseType.msdMemberTraverseCopy)] MsdMemberTraverseType TraverseType, [In, Optional, DefaultParameterValue(true)] bool NewTraversal);
        /// <summary>
        /// Writes the rendered element to FileName at the given pixel size; DrawBackGround defaults
        /// to false, as in GetPicture.
        /// </summary>
        [DispId(0x6002009b)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [Optional, In, DefaultParameterValue(false)] bool DrawBackGround);
        /// <summary>
        /// ForWriting selects whether the check is made for reading or for writing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x600200a6), TypeLibFunc((short) 0x40)]
        void _Validate([In] bool ForWriting);
        /// <summary>
        /// DatabaseType is required, while MSLinkNumber and EntityNumber are optional with no
        /// explicit default; the int result comes straight from the COM call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x600200a7)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [Optional, In] int EntityNumber);
        /// <summary>
        /// The result is a SafeArray of Point3d records, and Tolerance is handed to the COM object
        /// as a plain double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0x600200a8)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the caller gets up to two new element
        /// references back, and ViewSpecifier is marshaled as a VARIANT.
        /// </summary>
        [DispId(0x600200a9)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }
}
