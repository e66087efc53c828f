/*
 * Declares the COM interface through which managed code works on a saved-view element in the host
 * application. It covers raw element data access, geometric edits (move, rotate, scale, mirror,
 * transform), tags, extended data keyed by application name, database links, user attribute data
 * and drawing to a picture or file. Each member is an InternalCall stub that the runtime forwards
 * to the native object, so no managed code runs, and a failing HRESULT from the server surfaces as
 * an exception. Strings cross as BSTRs, point and XDatum arrays as SAFEARRAYs of records, and
 * objects as interface pointers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// The Guid is the interface ID used in QueryInterface. TypeLibType 4288 combines the dual,
    /// nonextensible and dispatchable flags. For a dual interface, the runtime assigns vtable slots
    /// by declaration order, so reordering or inserting members changes which native method a call
    /// reaches.
    /// </summary>
    [Guid("936C52BC-7E11-46BE-BB81-856E59398E18")]
    [ComImport]
    [TypeLibType(4288)]
    public interface _SavedViewElement
    {
        /// <summary>
        /// TypeLibFunc 65 marks this member restricted and hidden. pVal is passed by reference and
        /// marked In and Out, so the native side gets the address of the caller's int and any value
        /// it writes there is copied back. Size travels by value alongside it.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void _GetElementData([In] [Out] ref int pVal, [In] int Size);

        /// <summary>
        /// Takes the same two arguments as _GetElementData, with the same by-reference handling of
        /// pVal and the same restricted and hidden flags.
        /// </summary>
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(65)]
        void _SetElementData([In] [Out] ref int pVal, [In] int Size);

        /// <summary>
        /// TypeLibFunc 64 only hides this member from type browsers; it stays callable.
        /// </summary>
        [DispId(1610743810)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _Synchronize();

        /// <summary>
        /// The result is typed as the general _Element interface, so callers must cast it to reach
        /// the saved-view members on the copy.
        /// </summary>
        [DispId(1610743866)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();

        /// <summary>
        /// This is a VB-style "let" property setter exposed as a plain method, taking a LineStyle
        /// interface pointer. No matching getter is declared in this interface.
        /// </summary>
        [DispId(1610743869)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        void let_LineStyle([In] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

        /// <summary>
        /// Transform3d is passed by reference but marked only In, so the native side reads the
        /// caller's struct and nothing is copied back.
        /// </summary>
        [DispId(1610743889)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Transform([In] ref Transform3d Transform3d);

        /// <summary>
        /// Offset is marked In and Out, so any change the native method makes to the point is
        /// copied back into the caller's Point3d.
        /// </summary>
        [DispId(1610743890)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Move([In] [Out] ref Point3d Offset);

        [DispId(1610743894)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Rewrite();

        /// <summary>
        /// The default is a compile-time value, so callers that omit DrawMode send
        /// msdDrawingModeNormal.
        /// </summary>
        [DispId(1610743895)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Redraw(
            [In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal
        );

        /// <summary>
        /// The SAFEARRAY comes back as an untyped System.Array, so callers must cast each element
        /// themselves.
        /// </summary>
        [DispId(1610743898)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetTags();

        [DispId(1610743900)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array AddTags([In] [MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

        [DispId(1610743901)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteAllTags();

        [DispId(1610743903)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteTagSet([In] [MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

        /// <summary>
        /// The result is a SAFEARRAY of XDatum records, selected by the ApplicationName string.
        /// </summary>
        [DispId(1610743906)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(XDatum))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetXData([In] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// NewXData is a ref Array marked In and Out, so after the call the caller's variable may
        /// point to the array the server returned rather than the one passed in.
        /// </summary>
        [DispId(1610743907)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetXData(
            [In] [MarshalAs(UnmanagedType.BStr)] string ApplicationName,
            [In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(XDatum))] ref Array NewXData
        );

        [DispId(1610743908)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteXData([In] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        [DispId(1610743909)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HasXData([In] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        [DispId(1610743910)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddDatabaseLink([In] [MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);

        /// <summary>
        /// DatabaseType is [Optional] with no default value, so a C# caller that omits it sends the
        /// enum's zero value. EntityNumber defaults to 0.
        /// </summary>
        [DispId(1610743911)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetDatabaseLinks(
            [In] [Optional] MsdDatabaseLinkage DatabaseType, 
            [In] int EntityNumber = 0
        );

        [DispId(1610743912)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HasAnyDatabaseLinks(
            [In] [Optional] MsdDatabaseLinkage DatabaseType, 
            [In] int EntityNumber = 0
        );

        [DispId(1610743913)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RemoveAllDatabaseLinks();

        [DispId(1610743914)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddUserAttributeData(
            [In] int AttributeID,
            [In] [MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData
        );

        [DispId(1610743915)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetUserAttributeData([In] int AttributeID);

        [DispId(1610743916)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        short DeleteUserAttributeData(
            [In] int AttributeID,
            [In] short Index
        );

        [TypeLibFunc(64)]
        [DispId(1610743939)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void _DetachElementData(
            [In] [Out] ref int pVal, 
            [In] int Size
        );

        /// <summary>
        /// Detach is [Optional], so omitting it sends false. The result is a 32-bit int.
        /// </summary>
        [DispId(1610743940)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int MdlElementDescrP([In] [Optional] bool Detach);

        [TypeLibFunc(64)]
        [DispId(1610743943)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void MdlSetElementDescrP([In] int NewElementDescrP);

        [DispId(1610743944)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool HasAnyXData();

        [DispId(1610743945)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DeleteAllXData();

        [DispId(1610743946)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetXDataApplicationNames();

        [DispId(1610743949)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Rotate(
            [In] ref Point3d Pivot,
            [In] double AboutX,
            [In] double AboutY,
            [In] double AboutZ
        );

        [DispId(1610743950)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void RotateAboutZ(
            [In] ref Point3d Pivot,
            [In] double Angle
        );

        [DispId(1610743951)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ScaleAll(
            [In] ref Point3d Origin,
            [In] double XFactor,
            [In] double YFactor,
            [In] double ZFactor
        );

        [DispId(1610743952)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void ScaleUniform(
            [In] ref Point3d Origin,
            [In] double ScaleFactor
        );

        [DispId(1610743953)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Mirror3d(
            [In] ref Point3d PlanePoint1,
            [In] ref Point3d PlanePoint2,
            [In] ref Point3d PlanePoint3
        );

        [DispId(1610743954)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Mirror(
            [In] ref Point3d Point1, 
            [In] ref Point3d Point2
        );

        /// <summary>
        /// The result is marshalled as a raw IUnknown and returned as object. DrawBackGround
        /// defaults to false.
        /// </summary>
        [DispId(1610743956)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture(
            [In] int Width,
            [In] int Height, 
            [In] bool DrawBackGround = false
        );

        [DispId(1610743957)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();

        [DispId(1610743959)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array GetContainingNamedGroups();

        /// <summary>
        /// If the caller gives only Locked, the call uses msdMemberTraverseCopy and NewTraversal
        /// true.
        /// </summary>
        [DispId(1610743960)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements(
            [In] bool Locked,
            [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy,
            [In] bool NewTraversal = true
        );

        [DispId(1610743965)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void DrawToFile(
            [In] [MarshalAs(UnmanagedType.BStr)] string FileName,
            [In] int Width,
            [In] int Height,
            [In] bool DrawBackGround = false
        );

        [DispId(1610743975)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(64)]
        void _Validate([In] bool ForWriting);

        /// <summary>
        /// Both optional ints are sent as 0 when omitted. DatabaseType is the only argument a
        /// caller must supply.
        /// </summary>
        [DispId(1610743976)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int RemoveDatabaseLink(
            [In] MsdDatabaseLinkage DatabaseType,
            [In] [Optional] int MSLinkNumber,
            [In] [Optional] int EntityNumber
        );

        /// <summary>
        /// The result is a SAFEARRAY of Point3d records, so its elements unbox directly as Point3d.
        /// </summary>
        [DispId(1610743977)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Array ConstructVertexList([In] double Tolerance);

        /// <summary>
        /// Partial1 and Partial2 are out parameters that receive element interfaces from the
        /// server. ViewSpecifier is marshalled as a VARIANT, so any value that converts to one can
        /// be passed.
        /// </summary>
        [DispId(1610743978)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void PartialDelete(
            [MarshalAs(UnmanagedType.Interface)] out _Element Partial1,
            [MarshalAs(UnmanagedType.Interface)] out _Element Partial2,
            [In] ref Point3d Point1,
            [In] ref Point3d Point2,
            [In] ref Point3d Selector,
            [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier
        );
    }
}
