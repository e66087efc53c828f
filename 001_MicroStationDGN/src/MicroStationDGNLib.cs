/*
 * Declares managed views of COM interfaces so that .NET code can call a native element model. One
 * interface enumerates elements, one edits, transforms, tags and annotates a single element, and
 * one reads elements from a cache by index. Each interface is bound to its native counterpart by
 * its Guid. ComImport interfaces map members onto native slots in declaration order, so reordering
 * or inserting members changes which native method every later member calls. The enumerator and
 * the cache return _Element references, and callers then work on those through _Element.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Provides the MoveNext, Reset and Current members of the usual enumerator pattern, plus Clone
    /// and BuildArrayFromContents for copying the enumerator or collecting its elements at once.
    /// </summary>
    [TypeLibType(4288)]
    [Guid("51186D1C-E7EE-11D4-A8DE-00508B4D8FED")]
    [ComImport()]
    public interface _ElementEnumerator
    {
        
        /// <summary>
        /// On a ComImport member, InternalCall means the runtime supplies the body and forwards the
        /// call to the native object; the DispId names the member for late-bound IDispatch callers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        bool MoveNext();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        void Reset();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Clone();
        
        /// <summary>
        /// The result is marshaled from a SAFEARRAY of dispatch pointers whose declared element
        /// type is _Element, so its entries can be cast to _Element.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))]
        System.Array BuildArrayFromContents();
        /// <summary>
        /// This has no attributes, but its getter still takes the native slot that follows
        /// BuildArrayFromContents, because slots follow declaration order.
        /// </summary>
        _Element Current { get; }
    }
    
    [TypeLibType(4288)]
    [Guid("C9F8AC07-4FD2-496B-B9F0-EDD75A0551C0")]
    [ComImport()]
    public interface _Element
    {
        
        /// <summary>
        /// pVal is passed by reference, so the native side receives the address of the caller's int
        /// and works through it; Size describes how far that storage extends, so the caller's
        /// buffer must really be that large.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        [DispId(1610743808)]
        void _GetElementData([In()] [Out()] ref int pVal, [In()] int Size);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        [DispId(1610743809)]
        void _SetElementData([In()] [Out()] ref int pVal, [In()] int Size);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(1610743810)]
        void _Synchronize();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName marks this as an accessor-style member; it assigns the line style by passing
        /// the LineStyle interface reference itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743869)]
        void let_LineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743889)]
        void Transform([In()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked both in and out, so the caller's Point3d may hold different values
        /// after the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743890)]
        void Move([In()] [Out()] ref Point3d Offset);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// A caller that omits DrawMode redraws in msdDrawingModeNormal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743895)]
        void Redraw([In()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743898)]
        System.Array GetTags();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743900)]
        System.Array AddTags([In()] [MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743901)]
        void DeleteAllTags();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743903)]
        void DeleteTagSet([In()] [MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// Each entry is a record marshaled with the XDatum layout, and SetXData takes an array of
        /// that same layout by reference, so the result for one ApplicationName has the shape
        /// SetXData expects.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743906)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743907)]
        void SetXData(
                    [In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743908)]
        void DeleteXData([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743909)]
        bool HasXData([In()] [MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743910)]
        void AddDatabaseLink([In()] [MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is optional with no stated default, so a C# caller that omits it passes the
        /// enum's default value; EntityNumber falls back to 0, and HasAnyDatabaseLinks below
        /// follows the same rules.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743911)]
        System.Array GetDatabaseLinks(
                    [In()] [Optional()] MsdDatabaseLinkage DatabaseType, [In()] int EntityNumber = 0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743912)]
        bool HasAnyDatabaseLinks(
                    [In()] [Optional()] MsdDatabaseLinkage DatabaseType, [In()] int EntityNumber = 0);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743913)]
        void RemoveAllDatabaseLinks();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743914)]
        void AddUserAttributeData([In()] int AttributeID, [In()] [MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743915)]
        System.Array GetUserAttributeData([In()] int AttributeID);
        
        /// <summary>
        /// The short result is passed back from native code as is; AttributeID and Index pick which
        /// user attribute block is removed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743916)]
        short DeleteUserAttributeData([In()] int AttributeID, [In()] short Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(1610743936)]
        void _DetachElementData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        /// Detach is optional, so a C# caller that omits it passes false; MdlSetElementDescrP below
        /// takes an int of the same form.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743937)]
        int MdlElementDescrP([In()] [Optional()] bool Detach);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(1610743940)]
        void MdlSetElementDescrP([In()] int NewElementDescrP);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743941)]
        bool HasAnyXData();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743942)]
        void DeleteAllXData();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743943)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot is the fixed point, and AboutX, AboutY and AboutZ are separate angles;
        /// RotateAboutZ is the single-angle form around the same kind of pivot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743946)]
        void Rotate(
                    [In()] ref Point3d Pivot, [In()] double AboutX, [In()] double AboutY, [In()] double AboutZ);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743947)]
        void RotateAboutZ([In()] ref Point3d Pivot, [In()] double Angle);
        
        /// <summary>
        /// Each axis gets its own factor around Origin; ScaleUniform applies one factor to all
        /// three, for example 2 on every axis.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743948)]
        void ScaleAll(
                    [In()] ref Point3d Origin, [In()] double XFactor, [In()] double YFactor, [In()] double ZFactor);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743949)]
        void ScaleUniform([In()] ref Point3d Origin, [In()] double ScaleFactor);
        
        /// <summary>
        /// The three points define the mirror plane, whereas Mirror takes only two points.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743950)]
        void Mirror3d([In()] ref Point3d PlanePoint1, [In()] ref Point3d PlanePoint2, [In()] ref Point3d PlanePoint3);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743951)]
        void Mirror([In()] ref Point3d Point1, [In()] ref Point3d Point2);
        
        /// <summary>
        /// The picture comes back as a bare IUnknown wrapped in an object, and the caller queries
        /// it for the interface it needs; DrawBackGround defaults to false, as it does in
        /// DrawToFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743953)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In()] int Width, [In()] int Height, [In()] bool DrawBackGround = false);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(1610743954)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743956)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Only Locked is required; a caller that omits the rest gets msdMemberTraverseCopy with
        /// NewTraversal set to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743957)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements(
                    [In()] bool Locked, [In()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In()] bool NewTraversal = true);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743962)]
        void DrawToFile(
                    [In()] [MarshalAs(UnmanagedType.BStr)] string FileName, [In()] int Width, [In()] int Height, [In()] bool DrawBackGround = false);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [DispId(1610743971)]
        void _Validate([In()] bool ForWriting);
        
        /// <summary>
        /// Both numbers are optional, so a C# caller that omits them passes 0 for each; the int
        /// result comes straight from native code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743972)]
        int RemoveDatabaseLink(
                    [In()] MsdDatabaseLinkage DatabaseType, [In()] [Optional()] int MSLinkNumber, [In()] [Optional()] int EntityNumber);
        
        /// <summary>
        /// The result is a SAFEARRAY of Point3d records, built by the native side under the given
        /// Tolerance.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743973)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array ConstructVertexList([In()] double Tolerance);
        
        /// <summary>
        /// The two pieces come back as out parameters; ViewSpecifier is marshaled as a VARIANT, so
        /// it accepts any value that fits in one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743974)]
        void PartialDelete(
                    [MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In()] ref Point3d Point1, [In()] ref Point3d Point2, [In()] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
        /// <summary>
        /// These members have no attributes, but they still take native slots after PartialDelete
        /// in the order written; a property with both accessors takes its getter slot and then its
        /// setter slot.
        /// </summary>
        int GraphicGroup { get; set; }
        LineStyle LineStyle { get; set; }
        void let_Level(Level pVal);
        long ID64 { get; }
        bool IsGraphical { get; }
        bool IsTextElement { get; }
        bool IsTextNodeElement { get; }
        bool IsTagElement { get; }
        bool IsCellElement { get; }
        TextElement AsTextElement { get; }
        CellElement AsCellElement { get; }
        TagElement AddTag(TagDefinition TagDefinition);
    }
    
    /// <summary>
    /// Gives indexed access to a set of elements, with separate calls to check an index, to map
    /// between indexes and file positions, and to find an element's parent.
    /// </summary>
    [TypeLibType(4288)]
    [Guid("756DE8DC-ECCD-4938-8D63-360C4F720E63")]
    [ComImport()]
    public interface _ElementCache
    {
        
        /// <summary>
        /// The same DispId sits on the property and on its getter, so late-bound callers and the
        /// runtime's accessor resolve to one member.
        /// </summary>
        [DispId(1610743808)]
        int Count
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            get;
        }
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElement([In()] int Index);
        
        /// <summary>
        /// A caller can test an index here before calling GetElement with it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        bool IsElementValid([In()] int Index);
        
        [DispId(1610743811)]
        MsdElementCachePurpose Purpose
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743811)]
            get;
        }
        
        /// <summary>
        /// FilePositionFromIndex and IndexFromFilePosition convert in opposite directions between
        /// the cache's index numbering and file positions.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        int FilePositionFromIndex([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743816)]
        int IndexFromFilePosition([In()] int FilePosition);
        
        /// <summary>
        /// Returns an index, so its result can be passed straight back to GetElement or
        /// IsElementValid.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        int ElementParentIndex([In()] int Index);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetLastValidElement();
    }
}
