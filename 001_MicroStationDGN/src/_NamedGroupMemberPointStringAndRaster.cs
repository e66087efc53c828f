/*
 * Declares .NET bindings for three COM interfaces of the DGN automation library: a named-group
 * member with change-propagation settings; a point-string element with editing, tag, XData,
 * database-link and vertex operations; and a raster with clipping, reload and save operations. No
 * member has a C# body. Each call goes through the runtime's COM interop to the object behind the
 * interface, and the attributes on each parameter and return value control how it is marshaled.
 * The three interfaces hold no shared state; they meet only where one passes or returns another's
 * types, such as _Element.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid binds the interface to an existing COM interface with that
    /// identifier. The runtime lays out COM slots in declaration order, so reordering or inserting
    /// members changes which native method each call reaches.
    /// </summary>
    [ComImport]
    [Guid("B08CB765-66CB-4DE3-A1B0-78625E233E9A")]
    [TypeLibType(0x1040)]
    public interface _NamedGroupMember
    {
        /// <summary>
        /// Returns the element this membership refers to, as a COM interface pointer wrapped by the
        /// runtime.
        /// </summary>
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElement();
        /// <summary>
        /// Each propagation property uses one DispId for both its getter and setter, so late-bound
        /// callers see a single read-write property. Matching DispIds also pair the properties
        /// below.
        /// </summary>
        [DispId(0x60030002)]
        MsdChangePropagation PropagationToOtherMembers { [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x60030004)]
        MsdChangePropagation PropagationFromOtherMembers { [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x60030004), MethodImpl(MethodImplOptions.InternalCall)] set; }
        [DispId(0x60030006)]
        MsdChangePropagation PropagationToOtherGroups { [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [DispId(0x60030006), MethodImpl(MethodImplOptions.InternalCall)] set; }
        /// <summary>
        /// Changes the propagation flags as a group rather than through the three properties one by
        /// one; the exact values are set on the native side.
        /// </summary>
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall)]
        void SetPropagationFlagsToActive();
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall)]
        void SetPropagationFlagsToPassive();
        /// <summary>
        /// The int is passed by reference, so the native side gets its address and may write
        /// through it; Size goes along with it as a separate argument.
        /// </summary>
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x41)]
        void _GetNamedGroupMemberData([In, Out] ref int pVal, [In] int Size);
    }

    /// <summary>
    /// Like _NamedGroupMember, this interface is bound by Guid, and its slot order follows
    /// declaration order. The DispIds skip many values, so they do not count positions.
    /// </summary>
    [ComImport]
    [TypeLibType(0x10c0)]
    [Guid("B4C793FD-6323-4A4C-B144-C009E4BEAA15")]
    public interface _PointStringElement
    {
        /// <summary>
        /// This method and _SetElementData pass an int by reference together with a Size argument,
        /// and have the same signature as _GetNamedGroupMemberData.
        /// </summary>
        [DispId(0x60030000), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x41)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        [DispId(0x60030001), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x41)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        [DispId(0x60030002), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x40)]
        void _Synchronize();
        /// <summary>
        /// Returns the copy as _Element, the general element interface, not as _PointStringElement.
        /// A caller needing point-string members has to query for them again.
        /// </summary>
        [DispId(0x6003003a), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        /// <summary>
        /// SpecialName marks this as an accessor-style method, but it is declared as an ordinary
        /// method, so C# code calls let_LineStyle directly.
        /// </summary>
        [DispId(0x6003003d), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        /// <summary>
        /// Transform3d is passed by reference with only In, so the marshaler copies no changes back
        /// to the caller.
        /// </summary>
        [DispId(0x60030051), MethodImpl(MethodImplOptions.InternalCall)]
        void Transform([In] ref Transform3d Transform3d);
        /// <summary>
        /// Offset is In and Out, so the call may write back into the caller's Point3d variable.
        /// </summary>
        [DispId(0x60030052), MethodImpl(MethodImplOptions.InternalCall)]
        void Move([In, Out] ref Point3d Offset);
        [DispId(0x60030056), MethodImpl(MethodImplOptions.InternalCall)]
        void Rewrite();
        [DispId(0x60030057), MethodImpl(MethodImplOptions.InternalCall)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        /// <summary>
        /// The untyped Array result has no element type declared here, unlike GetXData and
        /// GetVertices, which state their record type.
        /// </summary>
        [DispId(0x6003005a), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetTags();
        [DispId(0x6003005c), MethodImpl(MethodImplOptions.InternalCall)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        [DispId(0x6003005d), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        [DispId(0x6003005f), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        /// <summary>
        /// The SafeArray holds VT_RECORD items of type XDatum, so the Array can be cast to
        /// XDatum[]. The application name is sent as a BSTR.
        /// </summary>
        [DispId(0x60030062), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        /// <summary>
        /// NewXData is passed by reference and both ways, so the array the caller holds afterwards
        /// may be a different one from the array passed in.
        /// </summary>
        [DispId(0x60030063), MethodImpl(MethodImplOptions.InternalCall)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        [DispId(0x60030064), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60030065), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60030066), MethodImpl(MethodImplOptions.InternalCall)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        /// <summary>
        /// When DatabaseType is omitted, C# passes the enum's default value, and EntityNumber
        /// defaults to 0. HasAnyDatabaseLinks takes the same optional pair.
        /// </summary>
        [DispId(0x60030067), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [DispId(0x60030068), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [DispId(0x60030069), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        [DispId(0x6003006a), MethodImpl(MethodImplOptions.InternalCall)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        [DispId(0x6003006b), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetUserAttributeData([In] int AttributeID);
        [DispId(0x6003006c), MethodImpl(MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        /// <summary>
        /// Both closest-item queries take the probe point In and Out and return an int; the Point3d
        /// variable may come back changed.
        /// </summary>
        [DispId(0x6003006e), MethodImpl(MethodImplOptions.InternalCall)]
        int GetClosestSegment([In, Out] ref Point3d Point);
        [DispId(0x6003006f), MethodImpl(MethodImplOptions.InternalCall)]
        int GetClosestVertex([In, Out] ref Point3d Point);
        /// <summary>
        /// Returns Point3d records in a SafeArray, so the result casts to Point3d[].
        /// ConstructVertexList returns the same kind of array.
        /// </summary>
        [DispId(0x60030070), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array GetVertices();
        [DispId(0x60030071), MethodImpl(MethodImplOptions.InternalCall)]
        void InsertVertex([In] int Index, [In, Out] ref Point3d Point);
        [DispId(0x60030072), MethodImpl(MethodImplOptions.InternalCall)]
        void ModifyVertex([In] int Index, [In, Out] ref Point3d Point);
        [DispId(0x60030073), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveVertex([In] int Index);
        /// <summary>
        /// get_Vertex and set_Vertex share a DispId and together form one indexed Vertex property.
        /// C# cannot declare named indexed properties, so the accessors appear as plain methods.
        /// </summary>
        [DispId(0x60030074), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        Point3d get_Vertex([In] int Index);
        /// <summary>
        /// pVal is passed by reference in both directions, though the native side receives it as
        /// the new value for the vertex at Index.
        /// </summary>
        [DispId(0x60030074), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
        void set_Vertex([In] int Index, [In, Out] ref Point3d pVal);
        [DispId(0x60030089), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x40)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Returns an int. Detach is Optional without a default, so omitting it passes false.
        /// </summary>
        [DispId(0x6003008a), MethodImpl(MethodImplOptions.InternalCall)]
        int MdlElementDescrP([In, Optional] bool Detach);
        [DispId(0x6003008d), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x40)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x6003008e), MethodImpl(MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        [DispId(0x6003008f), MethodImpl(MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        [DispId(0x60030090), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetXDataApplicationNames();
        [DispId(0x60030093), MethodImpl(MethodImplOptions.InternalCall)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [DispId(0x60030094), MethodImpl(MethodImplOptions.InternalCall)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        [DispId(0x60030095), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [DispId(0x60030096), MethodImpl(MethodImplOptions.InternalCall)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        [DispId(0x60030097), MethodImpl(MethodImplOptions.InternalCall)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        [DispId(0x60030098), MethodImpl(MethodImplOptions.InternalCall)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        [DispId(0x6003009a), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [DispId(0x6003009b), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        [DispId(0x6003009d), MethodImpl(MethodImplOptions.InternalCall)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Only Locked is required. Omitting the rest gives a traversal of type
        /// msdMemberTraverseCopy with NewTraversal true.
        /// </summary>
        [DispId(0x6003009e), MethodImpl(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        [DispId(0x600300a3), MethodImpl(MethodImplOptions.InternalCall)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [DispId(0x600300ae), MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(0x40)]
        void _Validate([In] bool ForWriting);
        [DispId(0x600300af), MethodImpl(MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);
        /// <summary>
        /// Tolerance is the only input; the vertices come back as a Point3d SafeArray, like
        /// GetVertices.
        /// </summary>
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [DispId(0x600300b0), MethodImpl(MethodImplOptions.InternalCall)]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so they are always assigned by the call, and
        /// callers cannot seed them. ViewSpecifier is marshaled as a VARIANT, which lets it take
        /// values of different types.
        /// </summary>
        [DispId(0x600300b1), MethodImpl(MethodImplOptions.InternalCall)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }

    /// <summary>
    /// Bound by Guid like the other two interfaces; this one has an ID property and file-level
    /// operations.
    /// </summary>
    [ComImport]
    [Guid("480AE1AA-4219-4A4A-BA3B-695B7F35FCAD"), TypeLibType(0x10c0)]
    public interface _Raster
    {
        /// <summary>
        /// ID is read-only: it has a getter and no setter.
        /// </summary>
        [DispId(0x60030000)]
        int ID { [MethodImpl(MethodImplOptions.InternalCall)] [DispId(0x60030000)] get; }
        /// <summary>
        /// The boundary is given as an _Element. When System is omitted, msdReferenceSystemDgn is
        /// passed.
        /// </summary>
        [DispId(0x60030007), MethodImpl(MethodImplOptions.InternalCall)]
        void SetClipBoundary([In, MarshalAs(UnmanagedType.Interface)] _Element Element, [In] MsdReferenceSystem System = MsdReferenceSystem.msdReferenceSystemDgn);
        [DispId(0x60030008), MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveClipBoundary();
        [DispId(0x60030009), MethodImpl(MethodImplOptions.InternalCall)]
        void Close();
        [DispId(0x6003000a), MethodImpl(MethodImplOptions.InternalCall)]
        void Reload();
        [MethodImpl(MethodImplOptions.InternalCall), DispId(0x6003000b)]
        void Reopen();
        [DispId(0x6003000c), MethodImpl(MethodImplOptions.InternalCall)]
        void Save();
        /// <summary>
        /// Each object specifier is marshaled as a VARIANT and is Optional, so an omitted one
        /// reaches the native side as a missing-argument VARIANT. The numeric and boolean arguments
        /// take the defaults written here when omitted.
        /// </summary>
        [DispId(0x6003000d), MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewFormatSpecifier, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewColorModeSpecifier, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewCompressionModeSpecifier, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NewBlockTypeSpecifier, [In] byte CompressionLevel = 0, [In] int MaxNumberOfColors = 0, [In] int NewSizeInX = -1, [In] int NewSizeInY = -1, [In] bool ResampleImage = true, [In] MsdGeoReferenceSisterFileType SisterFileType = MsdGeoReferenceSisterFileType.msdGeoReferenceSisterFileTypeNone);
    }
}
