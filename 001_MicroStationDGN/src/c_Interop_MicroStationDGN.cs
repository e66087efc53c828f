/*
 * Declares COM interop contracts through which .NET code calls a native element object model.
 * _ArcElement covers an arc element's geometry, tags, extended data, database links, user
 * attributes and transforms; _AreaPattern covers pattern data and a line-style setter. Both are
 * ComImport interfaces with no managed body, and every member is marked InternalCall. The runtime
 * builds each call and marshals arguments and results across the COM boundary, following the
 * MarshalAs, In, Out and Optional attributes on each signature. No state is kept in managed code.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identifier the runtime uses in QueryInterface when a COM object is
    /// cast to _ArcElement, so it must match the native interface exactly. The flags mark the
    /// interface as dual, dispatchable and non-extensible. Because it is bound as dual, early-bound
    /// calls go to vtable slots in declaration order. Inserting, removing or reordering members
    /// shifts which native method each call reaches, while the DispId values serve late-bound
    /// IDispatch callers.
    /// </summary>
    [GuidAttribute("2D6D2646-8419-4F21-8B3A-DD5C1A9A9CBE")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface _ArcElement
    {
        
        // Member Methods
        [DispId(1610743808)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        void _GetElementData(ref int pVal, int Size);
        
        /// <summary>
        /// TypeLibFunc 65 combines the hidden (64) and restricted (1) function flags, so
        /// _GetElementData and _SetElementData are hidden and restricted in the type library. ref
        /// int marshals as a pointer to the caller's int, and Size travels separately as a plain
        /// value.
        /// </summary>
        [DispId(1610743809)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        void _SetElementData(ref int pVal, int Size);
        
        /// <summary>
        /// Flag 64 alone marks _Synchronize as hidden but not restricted, unlike the two data calls
        /// above.
        /// </summary>
        [DispId(1610743810)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// Clone returns the general _Element interface rather than _ArcElement, so reaching
        /// arc-specific members on the result needs a cast, which is a QueryInterface.
        /// </summary>
        [DispId(1610743866)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// Takes the line style as a COM interface pointer; no getter is declared in this
        /// interface, so it only writes the value.
        /// </summary>
        [DispId(1610743869)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void let_LineStyle([MarshalAs(UnmanagedType.Interface), In()] LineStyle pVal);
        
        [DispId(1610743889)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([In()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is a ref parameter without In or Out, so the default by-ref marshaling applies
        /// and the struct travels in both directions.
        /// </summary>
        [DispId(1610743890)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move(ref Point3d Offset);
        
        [DispId(1610743894)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();
        
        /// <summary>
        /// The default drawing mode is a C# optional parameter. The compiler copies
        /// msdDrawingModeNormal into each call site, so changing it here affects only callers
        /// compiled afterward.
        /// </summary>
        [DispId(1610743895)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([In()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        [DispId(1610743898)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();
        
        /// <summary>
        /// AddTags returns an untyped System.Array; this signature does not fix the element type,
        /// unlike GetXData below.
        /// </summary>
        [DispId(1610743900)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([MarshalAs(UnmanagedType.Interface), In()] TagSet TagSet);
        
        [DispId(1610743901)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        
        [DispId(1610743903)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([MarshalAs(UnmanagedType.Interface), In()] TagSet TagSet);
        
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD elements, and the user-defined subtype tells the
        /// marshaler to lay each record out as an XDatum struct. ApplicationName is sent as a BSTR.
        /// </summary>
        [DispId(1610743906)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData([MarshalAs(UnmanagedType.BStr), In()] string ApplicationName);
        
        /// <summary>
        /// NewXData is ref with In and Out, so the array is marshaled to the native side and back.
        /// After the call, the caller's variable can refer to the array as it came back.
        /// </summary>
        [DispId(1610743907)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([MarshalAs(UnmanagedType.BStr), In()] string ApplicationName, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum)), In(), Out()] ref System.Array NewXData);
        
        [DispId(1610743908)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([MarshalAs(UnmanagedType.BStr), In()] string ApplicationName);
        
        /// <summary>
        /// No MarshalAs sits on the bool return, so the COM interface default applies and the value
        /// crosses as a VARIANT_BOOL.
        /// </summary>
        [DispId(1610743909)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([MarshalAs(UnmanagedType.BStr), In()] string ApplicationName);
        
        [DispId(1610743910)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([MarshalAs(UnmanagedType.Interface), In()] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional with no default value, so a C# caller that omits it passes
        /// default(MsdDatabaseLinkage), the enum value 0. EntityNumber defaults to 0, so
        /// GetDatabaseLinks() sends (0, 0).
        /// </summary>
        [DispId(1610743911)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([In(), Optional()] MsdDatabaseLinkage DatabaseType, [In()] int EntityNumber = 0);
        
        /// <summary>
        /// The argument defaults match GetDatabaseLinks, so HasAnyDatabaseLinks() and
        /// GetDatabaseLinks() ask about the same selection.
        /// </summary>
        [DispId(1610743912)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([In(), Optional()] MsdDatabaseLinkage DatabaseType, [In()] int EntityNumber = 0);
        
        [DispId(1610743913)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// The same AttributeID value links AddUserAttributeData, GetUserAttributeData and
        /// DeleteUserAttributeData; the delete call also takes a short Index and returns a short.
        /// </summary>
        [DispId(1610743914)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([In()] int AttributeID, [MarshalAs(UnmanagedType.Interface), In()] DataBlock AttributeData);
        
        [DispId(1610743915)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([In()] int AttributeID);
        
        [DispId(1610743916)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([In()] int AttributeID, [In()] short Index);
        
        /// <summary>
        /// get_EndPoint and set_EndPoint share DispId 1610743917, as do the StartPoint
        /// (1610743919), Rotation (1610743922) and CenterPoint (1610743923) accessors. In
        /// IDispatch, a property's get and put use one id and differ only by invoke kind, so each
        /// pair must keep matching ids.
        /// </summary>
        [DispId(1610743917)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Point3d get_EndPoint();
        
        [DispId(1610743919)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Point3d get_StartPoint();
        
        [DispId(1610743922)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Matrix3d get_Rotation();
        
        [DispId(1610743923)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Point3d get_CenterPoint();
        
        /// <summary>
        /// Rotation is In/Out here, so the native side can write a matrix back into the caller's
        /// variable, while GetIntersectionPointsOnIntersector takes its Matrix as In only. Both
        /// return SAFEARRAYs of Point3d records.
        /// </summary>
        [DispId(1610743925)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPoints([MarshalAs(UnmanagedType.Interface), In()] _Element Intersector, [In(), Out()] ref Matrix3d Rotation);
        
        [DispId(1610743926)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPointsOnIntersector([MarshalAs(UnmanagedType.Interface), In()] _Element Intersector, [In()] ref Matrix3d Matrix);
        
        /// <summary>
        /// Point and Rotation are both In/Out, so either may be written back.
        /// ProjectPointOnPerpendicular1 further down takes its three by-ref arguments as In only
        /// and adds a BiasPoint.
        /// </summary>
        [DispId(1610743927)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular([In(), Out()] ref Point3d Point, [In(), Out()] ref Matrix3d Rotation);
        
        [DispId(1610743928)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnTangent([In(), Out()] ref Point3d Point, [In(), Out()] ref Point3d ClosePoint, [In()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Point is In/Out, so the caller must pass a variable, which the native side may
        /// overwrite.
        /// </summary>
        [DispId(1610743930)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DistanceAtPoint([In(), Out()] ref Point3d Point);
        
        [DispId(1610743931)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d PointAtDistance([In()] double Distance);
        
        /// <summary>
        /// set_Rotation takes the matrix by ref with In and Out, as do the three point setters
        /// below. Callers must pass a variable rather than a temporary value, and the native side
        /// can also write to it.
        /// </summary>
        [DispId(1610743922)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_Rotation([In(), Out()] ref Matrix3d pVal);
        
        [DispId(1610743923)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_CenterPoint([In(), Out()] ref Point3d pVal);
        
        [DispId(1610743919)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_StartPoint([In(), Out()] ref Point3d pVal);
        
        [DispId(1610743917)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_EndPoint([In(), Out()] ref Point3d pVal);
        
        /// <summary>
        /// Hidden (64) but not restricted, like _Synchronize.
        /// </summary>
        [DispId(1610743961)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _DetachElementData(ref int pVal, int Size);
        
        /// <summary>
        /// Detach is Optional without a default, so MdlElementDescrP() sends false; the result is a
        /// 32-bit int.
        /// </summary>
        [DispId(1610743962)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([In(), Optional()] bool Detach);
        
        /// <summary>
        /// Hidden (64); it takes the same int type that MdlElementDescrP returns.
        /// </summary>
        [DispId(1610743965)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void MdlSetElementDescrP([In()] int NewElementDescrP);
        
        [DispId(1610743966)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        [DispId(1610743967)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        [DispId(1610743968)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// Rotate takes separate angles about X, Y and Z around Pivot, while RotateAboutZ below
        /// takes a single angle.
        /// </summary>
        [DispId(1610743971)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([In()] ref Point3d Pivot, [In()] double AboutX, [In()] double AboutY, [In()] double AboutZ);
        
        [DispId(1610743972)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([In()] ref Point3d Pivot, [In()] double Angle);
        
        /// <summary>
        /// ScaleAll takes separate X, Y and Z factors about Origin, while ScaleUniform below
        /// applies one factor to all three axes.
        /// </summary>
        [DispId(1610743973)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([In()] ref Point3d Origin, [In()] double XFactor, [In()] double YFactor, [In()] double ZFactor);
        
        [DispId(1610743974)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([In()] ref Point3d Origin, [In()] double ScaleFactor);
        
        /// <summary>
        /// Mirror3d defines its plane by three points, while Mirror below takes only two.
        /// </summary>
        [DispId(1610743975)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([In()] ref Point3d PlanePoint1, [In()] ref Point3d PlanePoint2, [In()] ref Point3d PlanePoint3);
        
        [DispId(1610743976)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([In()] ref Point3d Point1, [In()] ref Point3d Point2);
        
        /// <summary>
        /// GetPicture returns a raw IUnknown as object, so callers must cast or query it for a
        /// usable interface. DrawBackGround's false default is compiled into each call site.
        /// </summary>
        [DispId(1610743978)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In()] int Width, [In()] int Height, [In()] bool DrawBackGround = false);
        
        /// <summary>
        /// Hidden (64); returns a _DisplayPath interface pointer.
        /// </summary>
        [DispId(1610743979)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(((short)(64)))]
        _DisplayPath GetDisplayPath();
        
        [DispId(1610743981)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked has no default, but TraverseType and NewTraversal do, so GetRelatedElements(true)
        /// also sends msdMemberTraverseCopy and true.
        /// </summary>
        [DispId(1610743982)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In()] bool Locked, [In()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In()] bool NewTraversal = true);
        
        /// <summary>
        /// FileName is sent as a BSTR; Width, Height and DrawBackGround mirror GetPicture's
        /// parameters and default.
        /// </summary>
        [DispId(1610743987)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([MarshalAs(UnmanagedType.BStr), In()] string FileName, [In()] int Width, [In()] int Height, [In()] bool DrawBackGround = false);
        
        [DispId(1610743997)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular1([In()] ref Point3d Point, [In()] ref Point3d BiasPoint, [In()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Hidden (64); ForWriting is its only argument.
        /// </summary>
        [DispId(1610743998)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _Validate([In()] bool ForWriting);

        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional without defaults, so omitted values arrive as
        /// 0. For example, RemoveDatabaseLink(t) sends (t, 0, 0).
        /// </summary>
        [DispId(1610743999)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In()] MsdDatabaseLinkage DatabaseType, [In(), Optional()] int MSLinkNumber, [In(), Optional()] int EntityNumber);

        /// <summary>
        /// Tolerance is passed by value, and the result is a SAFEARRAY of Point3d records.
        /// </summary>
        [DispId(1610744000)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array ConstructVertexList([In()] double Tolerance);

        /// <summary>
        /// The callee assigns both out interface pointers, Partial1 and Partial2. ViewSpecifier is
        /// an object marshaled as UnmanagedType.Struct, which is a VARIANT, so it can carry any
        /// value a VARIANT can hold.
        /// </summary>
        [DispId(1610744001)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, 
                  [In()] ref Point3d Point1, [In()] ref Point3d Point2, [In()] ref Point3d Selector, 
                  [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);

        [DispId(1610744002)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reverse();

        /// <summary>
        /// Same parameter shape as ProjectPointOnPerpendicular but under its own DispId. As the
        /// last member, it holds the final slot, and appending a member after it leaves every
        /// earlier slot in place.
        /// </summary>
        [DispId(1610744003)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular2([In(), Out()] ref Point3d Point, [In(), Out()] ref Matrix3d Rotation);
    }
    
    /// <summary>
    /// _AreaPattern has its own Guid and is dual and dispatchable, without the non-extensible flag
    /// set on _ArcElement. Its members are also bound by declaration order.
    /// </summary>
    [GuidAttribute("1E752261-75F8-11D5-827E-005056DAAC84")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FDual)]
    public interface _AreaPattern
    {
        
        // Member Methods
        [DispId(1610743808)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _GetPatternData(ref int pVal, int Size);
        
        /// <summary>
        /// Same shape as _ArcElement's let_LineStyle but under DispId 1610743817. Dispatch ids
        /// belong to each interface separately, so the two need not agree.
        /// </summary>
        [DispId(1610743817)]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void let_LineStyle([MarshalAs(UnmanagedType.Interface), In()] LineStyle pVal);
    }
}
