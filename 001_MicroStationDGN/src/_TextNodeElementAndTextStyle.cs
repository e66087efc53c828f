/*
 * Declares COM interop views of three DGN automation objects: a text node element, a text style,
 * and the collection of text styles. None of these members has a managed body. Each call goes to
 * the COM server behind the object, which is matched by the interface GUID and, for IDispatch
 * callers, by DispId. _TextStyles hands out and creates TextStyle objects. _TextNodeElement and
 * _TextStyle accept LineStyle, Font, TagSet and TextStyle objects that the caller obtained
 * elsewhere.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// No InterfaceType attribute is given, so the runtime treats this ComImport interface as dual.
    /// Early-bound calls go through vtable slots in declaration order, so adding, removing or
    /// reordering members here sends calls to different server functions.
    /// </summary>
    [ComImport, Guid("41100376-6C15-46B9-A069-7A8BB7200FEB"), TypeLibType((short)0x10C0)]
    public interface _TextNodeElement
    {
        /// <summary>
        /// The server receives the address of pVal together with Size, so the call works on
        /// caller-owned storage that starts at that int. [In, Out] copies the value in both
        /// directions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x41), DispId(0x60020000)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Same shape as _GetElementData: an address plus a Size. The int at pVal is copied back
        /// after the call because of [In, Out].
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020001), TypeLibFunc((short)0x41)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        [MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x40), DispId(0x60020002)]
        void _Synchronize();
        /// <summary>
        /// The result comes back as an interface pointer typed as _Element, not as
        /// _TextNodeElement, so callers wanting text-node members must cast it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002003A)]
        _Element Clone();
        /// <summary>
        /// This property-put accessor takes a LineStyle interface pointer and passes it to the
        /// server as is.
        /// </summary>
        [DispId(0x6002003D), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020051)]
        void Transform([In] ref Transform3d Transform3d);
        /// <summary>
        /// Offset is marshaled in both directions, so whatever the server leaves in the struct is
        /// copied back into the caller's variable.
        /// </summary>
        [DispId(0x60020052), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref Point3d Offset);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020056)]
        void Rewrite();
        [DispId(0x60020057), MethodImpl(MethodImplOptions.InternalCall)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        [DispId(0x6002005A), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetTags();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002005C)]
        Array AddTags([MarshalAs(UnmanagedType.Interface), In] TagSet TagSet);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002005D)]
        void DeleteAllTags();
        [DispId(0x6002005F), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteTagSet([MarshalAs(UnmanagedType.Interface), In] TagSet TagSet);
        /// <summary>
        /// The return is a SAFEARRAY whose elements are XDatum records, surfaced as a plain Array.
        /// Callers index it or cast it to reach the XDatum values.
        /// </summary>
        [DispId(0x60020062), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([MarshalAs(UnmanagedType.BStr), In] string ApplicationName);
        /// <summary>
        /// NewXData is ref and [In, Out]. After the call, the caller's variable may refer to an
        /// array rebuilt from the SAFEARRAY the server hands back, rather than the one passed in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020063)]
        void SetXData([MarshalAs(UnmanagedType.BStr), In] string ApplicationName, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum)), In, Out] ref Array NewXData);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020064)]
        void DeleteXData([MarshalAs(UnmanagedType.BStr), In] string ApplicationName);
        [DispId(0x60020065), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasXData([MarshalAs(UnmanagedType.BStr), In] string ApplicationName);
        [DispId(0x60020066), MethodImpl(MethodImplOptions.InternalCall)]
        void AddDatabaseLink([MarshalAs(UnmanagedType.Interface), In] DatabaseLink LinkToAdd);
        [DispId(0x60020067), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        /// <summary>
        /// Optional handling matches GetDatabaseLinks: an omitted DatabaseType becomes the enum's
        /// zero value, and an omitted EntityNumber becomes 0.
        /// </summary>
        [DispId(0x60020068), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020069)]
        void RemoveAllDatabaseLinks();
        [DispId(0x6002006A), MethodImpl(MethodImplOptions.InternalCall)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002006B)]
        Array GetUserAttributeData([In] int AttributeID);
        /// <summary>
        /// The server reports its outcome as a 16-bit short, alongside the AttributeID and Index it
        /// was given.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002006C)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x6002006D), MethodImpl(MethodImplOptions.InternalCall)]
        ElementEnumerator GetSubElements();
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002006E)]
        ElementEnumerator Drop();
        [DispId(0x60020073), MethodImpl(MethodImplOptions.InternalCall)]
        void AddTextLine([In, MarshalAs(UnmanagedType.BStr)] string NewTextLine);
        [DispId(0x60020074), MethodImpl(MethodImplOptions.InternalCall)]
        void InsertTextLine([In] int LineNumber, [MarshalAs(UnmanagedType.BStr), In] string NewTextLine);
        [DispId(0x60020075), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteTextLine([In] int LineNumber);
        [DispId(0x60020076), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllTextLines();
        [TypeLibFunc((short)0x40), DispId(0x60020092), MethodImpl(MethodImplOptions.InternalCall)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Detach is [Optional] with no default, so omitting it passes false. The result crosses
        /// the boundary as a 32-bit int.
        /// </summary>
        [DispId(0x60020093), MethodImpl(MethodImplOptions.InternalCall)]
        int MdlElementDescrP([In, Optional] bool Detach);
        /// <summary>
        /// Takes the same 32-bit int form that MdlElementDescrP returns.
        /// </summary>
        [DispId(0x60020096), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x40)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x60020097), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020098)]
        void DeleteAllXData();
        [DispId(0x60020099), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetXDataApplicationNames();
        [DispId(0x6002009C), MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [DispId(0x6002009D), MethodImpl(MethodImplOptions.InternalCall)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6002009E)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [DispId(0x6002009F), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        [DispId(0x600200A0), MethodImpl(MethodImplOptions.InternalCall)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        [DispId(0x600200A1), MethodImpl(MethodImplOptions.InternalCall)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        /// <summary>
        /// The result is a raw IUnknown wrapped in object. The caller must cast it to whatever
        /// interface it expects before using it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.IUnknown)]
        [DispId(0x600200A5), MethodImpl(MethodImplOptions.InternalCall)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600200A6), TypeLibFunc((short)0x40)]
        _DisplayPath GetDisplayPath();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600200A8)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Only Locked must be supplied. TraverseType defaults to msdMemberTraverseCopy and
        /// NewTraversal defaults to true.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600200A9)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600200AE)]
        void DrawToFile([MarshalAs(UnmanagedType.BStr), In] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [TypeLibFunc((short)0x40), DispId(0x600200B7), MethodImpl(MethodImplOptions.InternalCall)]
        void _Validate([In] bool ForWriting);
        /// <summary>
        /// MSLinkNumber and EntityNumber are [Optional] without defaults, so omitting either one
        /// passes 0.
        /// </summary>
        [DispId(0x600200B8), MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);
        /// <summary>
        /// The return is a SAFEARRAY of Point3d records, surfaced as an Array. The server receives
        /// Tolerance unchanged.
        /// </summary>
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x600200B9)]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// The server fills Partial1 and Partial2 as out interface pointers. ViewSpecifier is
        /// marshaled as a VARIANT because of UnmanagedType.Struct on an object parameter, so it may
        /// carry any value a VARIANT can hold.
        /// </summary>
        [DispId(0x600200BA), MethodImpl(MethodImplOptions.InternalCall)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }

    /// <summary>
    /// This is also a dual ComImport interface, so member order here fixes the vtable slot each
    /// call lands on.
    /// </summary>
    [Guid("C119B7A9-AEFA-423B-A4CE-4D7FE6507097"), TypeLibType((short)0x10C0), ComImport]
    public interface _TextStyle
    {
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020000), TypeLibFunc((short)0x41)]
        void _GetTextStyleData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// set_BorderMargins and get_BorderMargins share DispId 0x60020003, which makes them the
        /// put and get halves of one COM property. The setter passes the Point2d by reference in
        /// both directions.
        /// </summary>
        [DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_BorderMargins([In, Out] ref Point2d pVal);
        [SpecialName, DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall)]
        Point2d get_BorderMargins();
        [DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void let_BorderLineStyle([MarshalAs(UnmanagedType.Interface), In] LineStyle pVal);
        [MethodImpl(MethodImplOptions.InternalCall), SpecialName, DispId(0x6002000D)]
        void let_Font([MarshalAs(UnmanagedType.Interface), In] Font pVal);
        /// <summary>
        /// set_Offset and get_Offset pair on DispId 0x60020028 in the same way as the BorderMargins
        /// accessors.
        /// </summary>
        [DispId(0x60020028), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_Offset([In, Out] ref Point2d pVal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020028), SpecialName]
        Point2d get_Offset();
        [DispId(0x60020031), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void let_OverlineLineStyle([MarshalAs(UnmanagedType.Interface), In] LineStyle pVal);
        /// <summary>
        /// Takes another TextStyle as an interface pointer, so a style is assigned here by passing
        /// an object rather than a name.
        /// </summary>
        [DispId(0x60020037), SpecialName, MethodImpl(MethodImplOptions.InternalCall)]
        void let_ParentStyle([MarshalAs(UnmanagedType.Interface), In] TextStyle pVal);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020045)]
        void let_UnderlineLineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020059)]
        void Delete();
        /// <summary>
        /// Unlike the members above, these three properties carry no DispId or MethodImpl
        /// attributes. As members of a dual ComImport interface, their accessors take the vtable
        /// slots after Delete, in declaration order.
        /// </summary>
        MsdTextJustification Justification { get; set; }
        double Height { get; set; }
        double Width { get; set; }
    }

    /// <summary>
    /// Inheriting IEnumerable lets foreach walk a _TextStyles instance directly. Each element
    /// arrives as object and must be cast to TextStyle.
    /// </summary>
    [ComImport, Guid("F6CFA9AE-1D84-426E-BBD7-A74A7A402DE2"), TypeLibType((short)0x10C0)]
    public interface _TextStyles : IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enum member. The custom marshaler wraps the server's
        /// IEnumVARIANT as an IEnumerator. The new modifier hides the inherited
        /// IEnumerable.GetEnumerator, so both paths reach this COM call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [DispId(-4), MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc((short)0x440)]
        new IEnumerator GetEnumerator();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x60020003), TypeLibFunc((short)0x40)]
        void Refresh();
        /// <summary>
        /// PreviouslyFoundTextStyle is an [Optional] reference-type parameter with no default, so
        /// omitting it passes null. NamePattern travels as a BSTR.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020004), MethodImpl(MethodImplOptions.InternalCall)]
        TextStyle Find([MarshalAs(UnmanagedType.BStr), In] string NamePattern, [MarshalAs(UnmanagedType.Interface), In, Optional] TextStyle PreviouslyFoundTextStyle);
        /// <summary>
        /// Needs an existing TextStyle as the template plus a BSTR name. The server returns the new
        /// style as a TextStyle interface pointer.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(0x60020005), MethodImpl(MethodImplOptions.InternalCall)]
        TextStyle Add([MarshalAs(UnmanagedType.Interface), In] TextStyle TextStyleTemplate, [In, MarshalAs(UnmanagedType.BStr)] string TextStyleName);
    }
}
