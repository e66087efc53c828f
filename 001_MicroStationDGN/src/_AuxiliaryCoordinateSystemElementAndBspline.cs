/*
 * Declares two COM interfaces that let managed code drive objects in a DGN automation server. The
 * first covers work on a single element: cloning, geometric transforms, tags, extended data,
 * database links, user attribute data and picture output. The second exposes B-spline helpers for
 * knot counts, knot vectors and weighted poles. Neither interface has managed bodies, so every
 * call goes to the server, and the attributes on each parameter decide how arguments cross: arrays
 * as SAFEARRAYs, strings as BSTRs and objects as interface pointers.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;

    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM interface id, and casting a
    /// COM object that lacks that id throws InvalidCastException. Members map to vtable slots in
    /// declaration order, so inserting, removing or reordering them would route calls to the wrong
    /// server method.
    /// </summary>
    [ComImport, Guid("2392d677-ba4a-4aa6-835d-54b944c00891")]
    [TypeLibType((short)4288)]
    public interface _AuxiliaryCoordinateSystemElement
    {
        /// <summary>
        /// The ref int hands the server the address of the caller's int so it can read and write
        /// through it, while Size travels separately by value.
        /// </summary>
        [DispId(0x60020000), TypeLibFunc(0x41)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001), TypeLibFunc(0x41)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40), DispId(0x60020002)]
        void _Synchronize();
        /// <summary>
        /// The copy comes back typed as the general _Element interface, not this one, so callers
        /// needing the specific type must cast it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003a)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        [SpecialName, DispId(0x6002003d), MethodImpl(MethodImplOptions.InternalCall)]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020051)]
        void Transform([In] ref Transform3d Transform3d);
        /// <summary>
        /// Unlike Transform, whose argument is In only, Offset is In and Out, so the struct is
        /// marshalled back after the call and any value the server writes lands in the caller's
        /// variable.
        /// </summary>
        [DispId(0x60020052), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref Point3d Offset);
        [DispId(0x60020056), MethodImpl(MethodImplOptions.InternalCall)]
        void Rewrite();
        /// <summary>
        /// C# callers that omit DrawMode get msdDrawingModeNormal compiled into the call site.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020057)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002005a)]
        Array GetTags();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002005c)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        [DispId(0x6002005d), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002005f)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        /// <summary>
        /// The result is a SAFEARRAY of XDatum records for the application name, which is passed as
        /// a BSTR.
        /// </summary>
        [DispId(0x60020062), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        /// <summary>
        /// NewXData goes by reference as a SAFEARRAY of XDatum records, so after the call the
        /// caller's variable refers to whatever array the server hands back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020063)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        [DispId(0x60020064), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020065), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020066), MethodImpl(MethodImplOptions.InternalCall)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        /// <summary>
        /// Callers may omit both filters; an omitted EntityNumber is sent as 0.
        /// </summary>
        [DispId(0x60020067), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [DispId(0x60020068), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [DispId(0x60020069), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002006a)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        [DispId(0x6002006b), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetUserAttributeData([In] int AttributeID);
        [DispId(0x6002006c), MethodImpl(MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        [TypeLibFunc(0x40), DispId(0x60020082), MethodImpl(MethodImplOptions.InternalCall)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020083)]
        int MdlElementDescrP([In, Optional] bool Detach);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020086), TypeLibFunc(0x40)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x60020087), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        [DispId(0x60020088), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020089)]
        Array GetXDataApplicationNames();
        [DispId(0x6002008c), MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002008d)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        [DispId(0x6002008e), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [DispId(0x6002008f), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020090)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020091)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        /// <summary>
        /// The picture comes back as a raw IUnknown typed as object, and callers must cast it to
        /// the interface they expect.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020093)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020094), TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020096)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Locked has no default and must be supplied. An omitted TraverseType is sent as
        /// msdMemberTraverseCopy, and an omitted NewTraversal as true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020097)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        [DispId(0x6002009c), MethodImpl(MethodImplOptions.InternalCall)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [DispId(0x600200a5), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40)]
        void _Validate([In] bool ForWriting);
        [DispId(0x600200a6), MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);
        [DispId(0x600200a7), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// The server assigns Partial1 and Partial2. The three points are In-only refs, passed by
        /// address but not copied back. ViewSpecifier is marshalled as a VARIANT, so it can carry
        /// any automation type.
        /// </summary>
        [DispId(0x600200a8), MethodImpl(MethodImplOptions.InternalCall)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }

    /// <summary>
    /// The same binding rules apply as for the element interface: ComImport under its own Guid,
    /// with members in vtable order.
    /// </summary>
    [ComImport, Guid("d42bb2d1-8d0f-4d35-8d1a-7cb942be8a93")]
    [TypeLibType((short)4288)]
    public interface _Bspline
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000)]
        int ComputeKnotsCount([In] int PolesCount, [In] int Order, [In] bool Closed);
        /// <summary>
        /// Poles and Weights both travel in and out. Poles is declared as Point3d records, while
        /// Weights has no element-type attribute.
        /// </summary>
        [DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
        Array ComputeChordLengthKnots([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights, [In] int Order, [In] bool Closed);
        /// <summary>
        /// Both arrays go by reference in both directions, so after the call the caller's variables
        /// refer to the arrays the server returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020002)]
        void WeightPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003)]
        void UnweightPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(0x40), DispId(0x60020004)]
        int ComputeFullKnotsCount([In] int PolesCount, [In] int Order, [In] bool Closed);
        /// <summary>
        /// FullKnots is passed by reference in both directions and Order by value. The result is a
        /// single Point2d struct returned by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020005), TypeLibFunc(0x40)]
        Point2d GetParameterRange([In, Out] ref Array FullKnots, [In] int Order);
    }
}
