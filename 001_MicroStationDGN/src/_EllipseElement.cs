/*
 * Declares the managed view of a COM dual interface for an ellipse element, so .NET code can call
 * the host's object through runtime-generated COM calls with no managed method bodies. Every
 * member carries a DispId for late-bound calls, while the declaration order fixes the vtable slot
 * that each early-bound call uses. Geometry, tag, XData, database-link, pattern and transform
 * operations pass structs such as Point3d and Matrix3d by reference and get arrays back as
 * SAFEARRAYs. Property accessors appear as get_, set_ and let_ methods, and each paired getter and
 * setter shares one DispId.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
#pragma warning disable 1591

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM type instead of defining a
    /// new one. TypeLibType 4288 is the flag sum 64 FDual + 128 FNonExtensible + 4096
    /// FDispatchable, so calls can go through either the vtable or IDispatch. The runtime maps
    /// members to vtable slots in declaration order, so inserting, removing or reordering members
    /// would send calls to the wrong native method.
    /// </summary>
    [ComImport]
    [TypeLibType(4288)]
    [Guid("15C47BD3-82E9-41E7-A709-5B87CCCD8131")]
    public interface _EllipseElement
    {
        /// <summary>
        /// TypeLibFunc 65 is 1 FRestricted + 64 FHidden. pVal is a reference to the first int of
        /// the caller's buffer and Size goes with it; the buffer is marshalled In and Out, so its
        /// contents are copied back after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        [TypeLibFunc(65)]
        void _GetElementData([In][Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Same flags and the same buffer-and-size shape as _GetElementData, with the buffer again
        /// passed by reference as In and Out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        [TypeLibFunc(65)]
        void _SetElementData([In][Out] ref int pVal, [In] int Size);
        /// <summary>
        /// TypeLibFunc 64 is FHidden alone, without the FRestricted bit that the two data accessors
        /// above carry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [DispId(0x60020002)]
        void _Synchronize();
        /// <summary>
        /// Returns the copy through the general _Element interface, not _EllipseElement, so callers
        /// must cast, which queries the COM object, to reach ellipse-specific members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002003A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        /// <summary>
        /// SpecialName plus the let_ prefix make this a property put that takes the LineStyle
        /// object; no getter is declared in this interface, so the property can only be written
        /// through it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x6002003D)]
        void let_LineStyle([In][MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        /// <summary>
        /// Transform3d is passed by reference but marked In only, so the marshaler is not asked to
        /// copy it back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020051)]
        void Transform([In] ref Transform3d Transform3d);
        /// <summary>
        /// Offset is In and Out, so the caller's Point3d variable can be overwritten when the call
        /// returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020052)]
        void Move([In][Out] ref Point3d Offset);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020056)]
        void Rewrite();
        /// <summary>
        /// Omitting DrawMode passes msdDrawingModeNormal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020057)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002005A)]
        Array GetTags();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002005C)]
        Array AddTags([In][MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002005D)]
        void DeleteAllTags();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002005F)]
        void DeleteTagSet([In][MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD XDatum structs for the application name, which is
        /// passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020062)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([In][MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        /// <summary>
        /// NewXData is passed by reference as In and Out, so after the call the caller's Array
        /// variable may refer to a different array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020063)]
        void SetXData([In][MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020064)]
        void DeleteXData([In][MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020065)]
        bool HasXData([In][MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020066)]
        void AddDatabaseLink([In][MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        /// <summary>
        /// [Optional] without a default lets C# callers omit DatabaseType, and the compiler then
        /// passes default(MsdDatabaseLinkage), the zero value; EntityNumber defaults to 0.
        /// HasAnyDatabaseLinks below follows the same rules.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020067)]
        Array GetDatabaseLinks([In][Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020068)]
        bool HasAnyDatabaseLinks([In][Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020069)]
        void RemoveAllDatabaseLinks();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002006A)]
        void AddUserAttributeData([In] int AttributeID, [In][MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002006B)]
        Array GetUserAttributeData([In] int AttributeID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002006C)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002006F)]
        double Area();
        [DispId(0x60020070)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double Perimeter();
        [DispId(0x60020071)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Point3d Centroid();
        /// <summary>
        /// get_Vertex and set_Vertex share DispId 0x60020074, which is how IDispatch pairs the get
        /// and put halves of one indexed property.
        /// </summary>
        [DispId(0x60020074)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        Point3d get_Vertex([In] int Index);
        /// <summary>
        /// The index comes first and the new point last, by reference, following the property-put
        /// convention that the value is the final argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x60020074)]
        void set_Vertex([In] int Index, [In][Out] ref Point3d pVal);
        [DispId(0x60020076)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetDifferenceShapes([In][MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020077)]
        bool HasPattern();
        [DispId(0x60020078)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ElementEnumerator GetIntersectionShapes([In][MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002007C)]
        void RemovePattern();
        [DispId(0x6002007D)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapes([In][MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        [DispId(0x6002007E)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Pattern GetPattern();
        /// <summary>
        /// Rotation is passed In and Out here; SetPatternWithOrigin below also passes the origin
        /// point by reference in the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002007F)]
        void SetPattern([In][MarshalAs(UnmanagedType.Interface)] Pattern Pattern, [In][Out] ref Matrix3d Rotation);
        [DispId(0x60020080)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SetPatternWithOrigin([In][MarshalAs(UnmanagedType.Interface)] Pattern Pattern, [In][Out]ref Point3d PatternOrigin, [In][Out]ref Matrix3d Rotation);
        /// <summary>
        /// get_Rotation and set_Rotation further down share DispId 0x60020083, and CenterPoint
        /// pairs the same way on 0x60020084. Each getter and its setter sit apart in declaration
        /// order yet form one property, and both positions must stay fixed.
        /// </summary>
        [SpecialName]
        [DispId(0x60020083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Matrix3d get_Rotation();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(0x60020084)]
        Point3d get_CenterPoint();
        /// <summary>
        /// Both intersection-point methods return SAFEARRAYs of Point3d records. This one passes
        /// Rotation In and Out, while GetIntersectionPointsOnIntersector passes its matrix In only.
        /// </summary>
        [DispId(0x60020086)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array GetIntersectionPoints([In][MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In][Out] ref Matrix3d Rotation);
        [DispId(0x60020087)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array GetIntersectionPointsOnIntersector([In][MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In] ref Matrix3d Matrix);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020088)]
        Point3d ProjectPointOnPerpendicular([In][Out] ref Point3d Point, [In][Out] ref Matrix3d Rotation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020089)]
        Point3d ProjectPointOnTangent([In][Out] ref Point3d Point, [In][Out] ref Point3d ClosePoint, [In] ref Matrix3d Rotation);
        /// <summary>
        /// Point is In and Out, so the caller's variable can change on return even though only a
        /// double is returned.
        /// </summary>
        [DispId(0x6002008A)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        double DistanceAtPoint([In][Out] ref Point3d Point);
        [DispId(0x6002008B)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Point3d PointAtDistance([In] double Distance);
        /// <summary>
        /// Setter half of the Rotation property, declared apart from get_Rotation; its slot is set
        /// by this position, not by the shared DispId.
        /// </summary>
        [DispId(0x60020083)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_Rotation([In][Out] ref Matrix3d pVal);
        [DispId(0x60020084)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_CenterPoint([In][Out] ref Point3d pVal);
        /// <summary>
        /// Hidden like _Synchronize, and it uses the same pVal and Size buffer shape as the
        /// restricted data accessors.
        /// </summary>
        [TypeLibFunc(64)]
        [DispId(0x600200A7)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _DetachElementData([In][Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Returns an int. Omitting Detach passes false, because [Optional] on a bool supplies
        /// default(bool).
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200A8)]
        int MdlElementDescrP([In][Optional] bool Detach);
        [TypeLibFunc(64)]
        [DispId(0x600200AB)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x600200AC)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200AD)]
        void DeleteAllXData();
        [DispId(0x600200AE)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Array GetXDataApplicationNames();
        [DispId(0x600200B1)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B2)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B3)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B4)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B5)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B6)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        /// <summary>
        /// The result is marshalled as a raw IUnknown and typed as object, so callers must cast or
        /// query for the interface they need; DrawBackGround defaults to false.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IUnknown)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200B8)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [DispId(0x600200B9)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200BB)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Only Locked has to be passed; TraverseType defaults to msdMemberTraverseCopy and
        /// NewTraversal defaults to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200BC)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200C1)]
        void DrawToFile([In][MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        /// <summary>
        /// Elements is a SAFEARRAY of IDispatch pointers typed as _Element and passed by reference
        /// as In and Out; FillMode defaults to msdFillModeUseActive. The intersection and
        /// difference variants below share this signature and differ only in DispId.
        /// </summary>
        [DispId(0x600200C9)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapesFromRegion([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref Array Elements, [In][MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        [DispId(0x600200CA)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ElementEnumerator GetIntersectionShapesFromRegion([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref Array Elements, [In][MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        [DispId(0x600200CB)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        ElementEnumerator GetDifferenceShapesFromRegion([In][Out][MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref Array Elements, [In][MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        /// <summary>
        /// Unlike ProjectPointOnPerpendicular, all three arguments are In only, and an extra
        /// BiasPoint is passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200CE)]
        Point3d ProjectPointOnPerpendicular1([In] ref Point3d Point, [In] ref Point3d BiasPoint, [In] ref Matrix3d Rotation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(64)]
        [DispId(0x600200CF)]
        void _Validate([In] bool ForWriting);
        /// <summary>
        /// DatabaseType must be given, while [Optional] on MSLinkNumber and EntityNumber supplies 0
        /// when C# callers leave them out.
        /// </summary>
        [DispId(0x600200D0)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In][Optional] int MSLinkNumber, [In][Optional] int EntityNumber);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200D1)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// The two resulting pieces come back as out _Element references. ViewSpecifier is typed
        /// object and marshalled with UnmanagedType.Struct, so any value passed becomes a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x600200D2)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
        [DispId(0x600200D3)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void Reverse();
        /// <summary>
        /// Same signature as ProjectPointOnPerpendicular but with a separate DispId and slot, so
        /// the two reach different native entries.
        /// </summary>
        [DispId(0x600200D4)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular2([In][Out] ref Point3d Point, [In][Out] ref Matrix3d Rotation);
    }
}
