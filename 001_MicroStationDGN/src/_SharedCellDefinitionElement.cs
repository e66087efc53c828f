/*
 * Declares the COM interface through which managed code drives a shared cell definition element
 * held by a native COM server. Because the interface is ComImport with a fixed Guid, none of its
 * members has a managed body: each one is marked InternalCall, and the runtime routes the call to
 * the native object, converting arguments as the MarshalAs, In and Out attributes direct. The
 * members read and write raw element data, transform geometry, and manage tags, extended data,
 * database links and user attributes. They also render the element and enumerate sub-elements or
 * related elements. Several members return further COM interfaces, such as _Element or
 * ElementEnumerator, which are reached the same way.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identifier the runtime uses when it queries the native object, so
    /// altering it makes casts of that object to this interface fail. With no InterfaceType
    /// attribute the interface is treated as dual, and its methods map to native slots in
    /// declaration order, so reordering, inserting or removing members shifts every later call onto
    /// the wrong slot.
    /// </summary>
    [TypeLibType(((short)(4160)))]
    [Guid("6496912B-A15C-44A3-8921-BBF8DFCB72D2")]
    [ComImport()]
    public interface _SharedCellDefinitionElement
    {
        /// <summary>
        /// pVal is marshalled both In and Out by reference, so the native side receives the address
        /// of the caller's int, can read it, and can leave a new value there. Size travels by value
        /// beside it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743808)]
        [TypeLibFunc(((short)(65)))]
        void _GetElementData(
                        [In()]
                        [Out()]
                        ref int pVal, 
                        [In()]
                        int Size);
        
        /// <summary>
        /// This method has the same shape as _GetElementData. Because pVal is passed by reference
        /// in both directions, any value the native side writes to it is visible to the caller once
        /// the call returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743809)]
        [TypeLibFunc(((short)(65)))]
        void _SetElementData(
                        [In()]
                        [Out()]
                        ref int pVal, 
                        [In()]
                        int Size);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743810)]
        [TypeLibFunc(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// The copy comes back through the general _Element interface rather than this one. A
        /// caller that needs the shared-cell-definition members must cast the result, which queries
        /// the native object for this interface's Guid and fails if the object doesn't support it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName marks this member as an accessor rather than an ordinary method, so
        /// languages that honour the flag can expose it as a property assignment. The LineStyle
        /// argument is handed over as a COM interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName()]
        [DispId(1610743869)]
        void let_LineStyle(
                        [In()]
                        [MarshalAs(UnmanagedType.Interface)]
                        LineStyle pVal);
        
        /// <summary>
        /// Transform3d is passed by reference so the structure isn't copied onto the call stack by
        /// value. The In marking declares it as an input to the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743889)]
        void Transform(
                        [In()]
                        ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked both In and Out, so the native side receives the caller's Point3d and
        /// may change it, and the caller then sees the changed value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743890)]
        void Move(
                        [In()]
                        [Out()]
                        ref Point3d Offset);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// A caller that omits DrawMode gets msdDrawingModeNormal. C# writes an optional default
        /// into the calling code at compile time, so changing the default here only affects callers
        /// that are recompiled.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743895)]
        void Redraw(
                        [In()]
                        MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// The return type is an untyped Array with no element type declared, so callers must cast
        /// its elements themselves.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743898)]
        Array GetTags();
        
        /// <summary>
        /// The TagSet is passed as an interface pointer. As with GetTags, the result is an untyped
        /// Array.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743900)]
        Array AddTags(
                        [In()]
                        [MarshalAs(UnmanagedType.Interface)]
                        TagSet TagSet);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743901)]
        void DeleteAllTags();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743903)]
        void DeleteTagSet(
                        [In()]
                        [MarshalAs(UnmanagedType.Interface)]
                        TagSet TagSet);
        
        /// <summary>
        /// The result is marshalled as a SAFEARRAY of VT_RECORD elements of type XDatum, so each
        /// element arrives as an XDatum struct. ApplicationName is sent as a BSTR and selects which
        /// application's data is returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743906)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData(
                        [In()]
                        [MarshalAs(UnmanagedType.BStr)]
                        string ApplicationName);
        
        /// <summary>
        /// NewXData is passed by reference, both In and Out, as a SAFEARRAY of XDatum records, so
        /// the native side may replace the array the caller's variable refers to. A caller must not
        /// assume that its variable still refers to the same array after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743907)]
        void SetXData(
                        [In()]
                        [MarshalAs(UnmanagedType.BStr)]
                        string ApplicationName, 
                        [In()]
                        [Out()]
                        [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
                        ref Array NewXData);
        
        /// <summary>
        /// ApplicationName is marshalled as a BSTR, matching the name that GetXData and SetXData
        /// take for the same application.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743908)]
        void DeleteXData(
                        [In()]
                        [MarshalAs(UnmanagedType.BStr)]
                        string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743909)]
        bool HasXData(
                        [In()]
                        [MarshalAs(UnmanagedType.BStr)]
                        string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743910)]
        void AddDatabaseLink(
                        [In()]
                        [MarshalAs(UnmanagedType.Interface)]
                        DatabaseLink LinkToAdd);
        
        /// <summary>
        /// EntityNumber defaults to 0 when omitted. DatabaseType carries only the Optional flag and
        /// declares no default value of its own.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743911)]
        Array GetDatabaseLinks(
                        [In()]
                        [Optional()]
                        MsdDatabaseLinkage DatabaseType, 
                        [In()]
                        int EntityNumber = 0);
        
        /// <summary>
        /// These parameters have the same shape and defaults as GetDatabaseLinks, so the two calls
        /// can be given matching arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743912)]
        bool HasAnyDatabaseLinks(
                        [In()]
                        [Optional()]
                        MsdDatabaseLinkage DatabaseType, 
                        [In()]
                        int EntityNumber = 0);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743913)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// AttributeID is passed by value and the DataBlock as an interface pointer.
        /// GetUserAttributeData and DeleteUserAttributeData address the stored data by the same
        /// AttributeID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743914)]
        void AddUserAttributeData(
                        [In()]
                        int AttributeID, 
                        [In()]
                        [MarshalAs(UnmanagedType.Interface)]
                        DataBlock AttributeData);
        
        /// <summary>
        /// The result is an untyped Array whose element type isn't declared here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743915)]
        Array GetUserAttributeData(
                        [In()]
                        int AttributeID);
        
        /// <summary>
        /// Both Index and the return value are 16-bit shorts, so they only span -32768 to 32767. An
        /// index of 40000, for example, can't be passed without overflowing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743916)]
        short DeleteUserAttributeData(
                        [In()]
                        int AttributeID, 
                        [In()]
                        short Index);
        
        /// <summary>
        /// The sub-elements are returned as an ElementEnumerator interface, not as an array, so
        /// they are walked through that enumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743917)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetSubElements();
        
        /// <summary>
        /// Like GetSubElements, this returns its results through an ElementEnumerator interface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743918)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743920)]
        bool IsPoint();
        
        /// <summary>
        /// This method has the same ref-int-plus-Size shape as _GetElementData and _SetElementData,
        /// with pVal writable by the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743944)]
        [TypeLibFunc(((short)(64)))]
        void _DetachElementData(
                        [In()]
                        [Out()]
                        ref int pVal, 
                        [In()]
                        int Size);
        
        /// <summary>
        /// Detach is an optional bool with no default value declared, and the result comes back as
        /// a 32-bit int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743945)]
        int MdlElementDescrP(
                        [In()]
                        [Optional()]
                        bool Detach);
        
        /// <summary>
        /// The value is passed as a plain 32-bit int, the same type that MdlElementDescrP returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743948)]
        [TypeLibFunc(((short)(64)))]
        void MdlSetElementDescrP(
                        [In()]
                        int NewElementDescrP);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743949)]
        bool HasAnyXData();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743950)]
        void DeleteAllXData();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743951)]
        Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot is passed by reference as an input, and the three angles are passed by value as
        /// doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743954)]
        void Rotate(
                        [In()]
                        ref Point3d Pivot, 
                        [In()]
                        double AboutX, 
                        [In()]
                        double AboutY, 
                        [In()]
                        double AboutZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743955)]
        void RotateAboutZ(
                        [In()]
                        ref Point3d Pivot, 
                        [In()]
                        double Angle);
        
        /// <summary>
        /// Each axis has its own factor here, whereas ScaleUniform below takes a single factor.
        /// Both take the Origin point by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743956)]
        void ScaleAll(
                        [In()]
                        ref Point3d Origin, 
                        [In()]
                        double XFactor, 
                        [In()]
                        double YFactor, 
                        [In()]
                        double ZFactor);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743957)]
        void ScaleUniform(
                        [In()]
                        ref Point3d Origin, 
                        [In()]
                        double ScaleFactor);
        
        /// <summary>
        /// This overload takes three points, while Mirror below takes two. All the points are
        /// passed by reference as inputs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743958)]
        void Mirror3d(
                        [In()]
                        ref Point3d PlanePoint1, 
                        [In()]
                        ref Point3d PlanePoint2, 
                        [In()]
                        ref Point3d PlanePoint3);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743959)]
        void Mirror(
                        [In()]
                        ref Point3d Point1, 
                        [In()]
                        ref Point3d Point2);
        
        /// <summary>
        /// The picture is returned as a raw IUnknown wrapped in an object, so callers must cast it
        /// to whatever interface they expect. DrawBackGround defaults to false when omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743961)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture(
                        [In()]
                        int Width, 
                        [In()]
                        int Height, 
                        [In()]
                        bool DrawBackGround = false);
        
        /// <summary>
        /// The path is returned as a _DisplayPath COM interface pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743962)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [TypeLibFunc(((short)(64)))]
        _DisplayPath GetDisplayPath();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743964)]
        Array GetContainingNamedGroups();
        
        /// <summary>
        /// If only Locked is given, TraverseType defaults to msdMemberTraverseCopy and NewTraversal
        /// to true. These defaults are written into the caller at compile time.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743965)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements(
                        [In()]
                        bool Locked, 
                        [In()]
                        MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, 
                        [In()]
                        bool NewTraversal = true);
        
        /// <summary>
        /// FileName is marshalled as a BSTR. Width, Height and the false default for DrawBackGround
        /// match the parameters of GetPicture.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743970)]
        void DrawToFile(
                        [In()]
                        [MarshalAs(UnmanagedType.BStr)]
                        string FileName, 
                        [In()]
                        int Width, 
                        [In()]
                        int Height, 
                        [In()]
                        bool DrawBackGround = false);
        
        /// <summary>
        /// ForWriting is passed by value as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743979)]
        [TypeLibFunc(((short)(64)))]
        void _Validate(
                        [In()]
                        bool ForWriting);
        
        /// <summary>
        /// DatabaseType is required. MSLinkNumber and EntityNumber carry only the Optional flag,
        /// with no default values declared. The call returns an int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743980)]
        int RemoveDatabaseLink(
                        [In()]
                        MsdDatabaseLinkage DatabaseType, 
                        [In()]
                        [Optional()]
                        int MSLinkNumber, 
                        [In()]
                        [Optional()]
                        int EntityNumber);
        
        /// <summary>
        /// The result is marshalled as a SAFEARRAY of VT_RECORD elements of type Point3d, so each
        /// element arrives as a Point3d struct. Tolerance is passed by value as a double.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743981)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList(
                        [In()]
                        double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the caller receives two _Element references
        /// that the native side sets. ViewSpecifier is an object marshalled as
        /// UnmanagedType.Struct, which sends it as a VARIANT, so it may hold any value that a
        /// VARIANT can carry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743982)]
        void PartialDelete(
                        [Out()]
                        [MarshalAs(UnmanagedType.Interface)]
                        out _Element Partial1, 
                        [Out()]
                        [MarshalAs(UnmanagedType.Interface)]
                        out _Element Partial2, 
                        [In()]
                        ref Point3d Point1, 
                        [In()]
                        ref Point3d Point2, 
                        [In()]
                        ref Point3d Selector, 
                        [MarshalAs(UnmanagedType.Struct)]
                        object ViewSpecifier);
    }
}
