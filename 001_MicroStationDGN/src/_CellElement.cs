/*
 * Declares the managed view of a native COM dual interface for a cell element. .NET code calls the
 * host through it, and the runtime supplies every method body. Each call passes through the
 * interop marshaller. Point3d and other structs travel by reference, BStr strings and SafeArrays
 * of records are converted at the boundary, and returned interfaces arrive as runtime-callable
 * wrappers. The *CurrentElement and marker members take no element argument, so they act on a
 * position kept inside the native object, which MoveToNextElement and ResetElementEnumeration
 * change.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid must equal the native interface's IID for QueryInterface to succeed. TypeLibType
    /// 0x10C0 combines the dispatchable, dual and nonextensible flags. Because the interface is
    /// ComImport, native vtable slots follow declaration order, so reordering, inserting or
    /// removing a member shifts which native function every later call reaches.
    /// </summary>
    [Guid("30E6ED0B-453B-11D5-A93C-00508B4D8FED"), TypeLibType((short) 0x10C0), ComImport]
    public interface _CellElement
    {
        /// <summary>
        /// TypeLibFunc 0x41 marks this member restricted and hidden. pVal is a ref int, so the
        /// native side receives the address of the caller's int rather than its value, and Size is
        /// passed alongside it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc((short) 0x41), DispId(0x60020000)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Has the same restricted and hidden flags and the same int address and Size pairing as
        /// _GetElementData.
        /// </summary>
        [TypeLibFunc((short) 0x41), DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Hidden (TypeLibFunc 0x40) but not restricted, unlike the two members above.
        /// </summary>
        [DispId(0x60020002), TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Synchronize();
        /// <summary>
        /// The result is typed _Element, not _CellElement, so treating it as a cell again needs a
        /// cast, which performs a QueryInterface on the wrapper.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003A)]
        MicroStationDGN._Element Clone();
        /// <summary>
        /// SpecialName with the let_ prefix gives this member a property-put shape. No matching
        /// getter is declared in this interface, so through it the value can only be written.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002003D)]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.LineStyle pVal);
        /// <summary>
        /// Transform3d is passed by reference, so the native side receives the address of the
        /// caller's struct rather than a copy on the call stack.
        /// </summary>
        [DispId(0x60020051), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Transform([In] ref MicroStationDGN.Transform3d Transform3d);
        /// <summary>
        /// Offset is [In, Out], so any change the native side makes is visible in the caller's
        /// Point3d variable after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020052)]
        void Move([In, Out] ref MicroStationDGN.Point3d Offset);
        [DispId(0x60020056), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rewrite();
        /// <summary>
        /// When DrawMode is omitted, the C# compiler inserts msdDrawingModeNormal at the call site
        /// from the metadata default.
        /// </summary>
        [DispId(0x60020057), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Redraw([In] MicroStationDGN.MsdDrawingMode DrawMode = MicroStationDGN.MsdDrawingMode.msdDrawingModeNormal);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005A)]
        Array GetTags();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005C)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005D)]
        void DeleteAllTags();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005F)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);
        /// <summary>
        /// The return attribute has the marshaller convert a SafeArray of VT_RECORD elements into a
        /// managed Array of XDatum. ApplicationName is sent as a BStr.
        /// </summary>
        [DispId(0x60020062), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        /// <summary>
        /// NewXData is ref and [In, Out], so after the call the caller's Array variable may refer
        /// to an array rebuilt by the marshaller from the native SafeArray.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020063)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))] ref Array NewXData);
        [DispId(0x60020064), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020065)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        [DispId(0x60020066), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.DatabaseLink LinkToAdd);
        /// <summary>
        /// DatabaseType is [Optional] with no default value, so a C# caller that omits it passes
        /// the enum's default, zero. EntityNumber defaults to 0 in the metadata.
        /// HasAnyDatabaseLinks below uses the same pair.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020067)]
        Array GetDatabaseLinks([In, Optional] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020068)]
        bool HasAnyDatabaseLinks([In, Optional] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);
        [DispId(0x60020069), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAllDatabaseLinks();
        [DispId(0x6002006A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN.DataBlock AttributeData);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006B)]
        Array GetUserAttributeData([In] int AttributeID);
        /// <summary>
        /// Both Index and the return value are shorts, so an index above 32767 cannot be expressed
        /// through this call.
        /// </summary>
        [DispId(0x6002006C), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        [DispId(0x6002006D), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetSubElements();
        /// <summary>
        /// Drop, like GetSubElements, returns an ElementEnumerator over several elements rather
        /// than a single element.
        /// </summary>
        [DispId(0x6002006E), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator Drop();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020070)]
        bool IsPoint();
        /// <summary>
        /// Hidden, with the same ref int plus Size shape as _GetElementData, so the native side
        /// again receives the caller's int address.
        /// </summary>
        [TypeLibFunc((short) 0x40), DispId(0x6002008B), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Returns a 32-bit int. Detach is [Optional] without a default, so a C# caller that omits
        /// it passes false.
        /// </summary>
        [DispId(0x6002008C), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int MdlElementDescrP([In, Optional] bool Detach);
        [TypeLibFunc((short) 0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002008F)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        [DispId(0x60020090), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool HasAnyXData();
        [DispId(0x60020091), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DeleteAllXData();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020092)]
        Array GetXDataApplicationNames();
        /// <summary>
        /// The three angles are separate doubles, one for each axis, while Pivot is passed by
        /// reference. RotateAboutZ below takes the same Pivot but only one angle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020095)]
        void Rotate([In] ref MicroStationDGN.Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020096)]
        void RotateAboutZ([In] ref MicroStationDGN.Point3d Pivot, [In] double Angle);
        /// <summary>
        /// ScaleAll takes one factor for each axis. ScaleUniform below takes a single factor with
        /// the same by-reference Origin.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020097)]
        void ScaleAll([In] ref MicroStationDGN.Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        [DispId(0x60020098), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ScaleUniform([In] ref MicroStationDGN.Point3d Origin, [In] double ScaleFactor);
        /// <summary>
        /// Mirror3d takes three points and Mirror below takes two. Each Point3d is passed by
        /// reference.
        /// </summary>
        [DispId(0x60020099), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Mirror3d([In] ref MicroStationDGN.Point3d PlanePoint1, [In] ref MicroStationDGN.Point3d PlanePoint2, [In] ref MicroStationDGN.Point3d PlanePoint3);
        [DispId(0x6002009A), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Mirror([In] ref MicroStationDGN.Point3d Point1, [In] ref MicroStationDGN.Point3d Point2);
        /// <summary>
        /// The picture comes back as a bare IUnknown held in an object, so callers must cast it to
        /// a concrete COM interface before use. DrawBackGround defaults to false here and in
        /// DrawToFile.
        /// </summary>
        [DispId(0x6002009C), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002009D), TypeLibFunc((short) 0x40)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN._DisplayPath GetDisplayPath();
        [DispId(0x6002009F), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetContainingNamedGroups();
        /// <summary>
        /// Locked has no default and must always be passed. TraverseType defaults to
        /// msdMemberTraverseCopy and NewTraversal to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200A0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetRelatedElements([In] bool Locked, [In] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        [DispId(0x600200A5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        [TypeLibFunc((short) 0x40), DispId(0x600200AF), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Validate([In] bool ForWriting);
        /// <summary>
        /// DatabaseType is required here, unlike in GetDatabaseLinks. The two optional ints have no
        /// metadata default, so omitting them in C# passes 0.
        /// </summary>
        [DispId(0x600200B0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int RemoveDatabaseLink([In] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);
        [DispId(0x600200B1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        /// <summary>
        /// Partial1 and Partial2 are out parameters that the native call fills. ViewSpecifier is an
        /// object marshalled as UnmanagedType.Struct, which sends it as a VARIANT, so it can carry
        /// values of several types.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200B2)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface), Out] out MicroStationDGN._Element Partial1, [MarshalAs(UnmanagedType.Interface), Out] out MicroStationDGN._Element Partial2, [In] ref MicroStationDGN.Point3d Point1, [In] ref MicroStationDGN.Point3d Point2, [In] ref MicroStationDGN.Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
        /// <summary>
        /// Both parameters carry DefaultParameterValue. Because this is a COM interface, C# also
        /// lets callers drop the ref on NestingChange. The compiler then passes a temporary holding
        /// 0 and discards whatever value the call writes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200B3)]
        bool MoveToNextElement([In, Optional, DefaultParameterValue(true)] bool StepThroughNestingChanges, [In, Out, Optional, DefaultParameterValue(0)] ref int NestingChange);
        /// <summary>
        /// Rewinds the native position that MoveToNextElement advances and that the following
        /// CurrentElement and marker members use.
        /// </summary>
        [DispId(0x600200B4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ResetElementEnumeration();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200B5)]
        [return: MarshalAs(UnmanagedType.Interface)]
        MicroStationDGN._Element CopyCurrentElement();
        [DispId(0x600200B6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReplaceCurrentElement([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN._Element Replacement);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200B7)]
        void DeleteCurrentElement();
        [DispId(0x600200B8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AppendToCellOfCurrentElement([In, MarshalAs(UnmanagedType.Interface)] MicroStationDGN._Element NewElement);
        /// <summary>
        /// MarkCurrentElement and MoveToMarkedElement take the same int Marker, and
        /// GetMarkerFromCurrentElement returns an int of that kind.
        /// </summary>
        [DispId(0x600200B9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MarkCurrentElement([In] int Marker);
        [DispId(0x600200BA), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MoveToMarkedElement([In] int Marker);
        [DispId(0x600200BB), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int GetMarkerFromCurrentElement();
        /// <summary>
        /// Origin and SetLevelRelative carry no DispId or MethodImpl attributes. As members of a
        /// ComImport interface they still take vtable slots after every member above, in this
        /// order.
        /// </summary>
        Point3d Origin { get; }
        void SetLevelRelative(Level Level);
    }
}
