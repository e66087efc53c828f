/*
 * Declares a managed COM interface for an external text element; it has no C# bodies and no
 * managed state, so each call is forwarded to the COM object behind it. Callers cast a COM object
 * to this type, then call its members directly. The runtime converts arguments on the way: strings
 * as BSTRs, structs passed by reference, arrays as SAFEARRAYs, interfaces as interface pointers. A
 * failing HRESULT from any member comes back as a managed exception rather than a return code.
 * Paired get_/set_ methods sharing one DispId stand for a single COM property, and C# reaches each
 * half as a separate method.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport with this Guid makes a cast from a COM object query that object for the interface,
    /// and a failed query surfaces as InvalidCastException. With no InterfaceType attribute the
    /// interface is dual, so early-bound calls use vtable slots assigned in declaration order, not
    /// by DispId. Inserting, removing or reordering members, for instance sorting them by DispId,
    /// shifts every later slot and sends calls to the wrong native function.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(4288)]
    [System.Runtime.InteropServices.GuidAttribute("B8D47F1F-45D5-44C0-BE87-D62FFAAC234F")]
    public interface _TextElement {
        
        /// <summary>
        /// pVal is a single int passed by reference and marshalled both in and out, so the callee
        /// gets the address of the caller's variable and may overwrite it; Size travels by value
        /// beside it. TypeLibFuncAttribute only records metadata and does not change how the call
        /// is dispatched.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Has the same shape as _GetElementData: pVal needs an assignable int variable because of
        /// ref, and any value the callee writes back ends up in that variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _SetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Takes and returns nothing, so its only visible outcome is a change in the COM object's
        /// state or an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// Returns the broader _Element interface, not _TextElement, so reaching text members on
        /// the copy needs a cast, which queries the COM object again.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName marks this as an accessor-style method, but C# sees a plain method to call
        /// with a LineStyle object; no get_LineStyle exists in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void let_LineStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Transform3d is ref and marked In only, so the caller must pass a variable; a property
        /// value or expression has to be copied into a local first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([System.Runtime.InteropServices.In()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is In and Out, unlike the Transform argument, so after the call the caller's
        /// Point3d may hold whatever the callee wrote back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref Point3d Offset);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();
        
        /// <summary>
        /// The C# compiler copies the DrawMode default into each call site, so calling Redraw()
        /// sends msdDrawingModeNormal, and changing the default here affects only code recompiled
        /// against this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([System.Runtime.InteropServices.In()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// Returns an untyped System.Array; the signature gives no element type, so callers have to
        /// cast the elements to the type they expect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();
        
        /// <summary>
        /// Takes the TagSet as an interface pointer and, like GetTags, returns an untyped
        /// System.Array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// The return attribute tells the marshaller that the native result is a SAFEARRAY of
        /// VT_RECORD elements laid out as XDatum, so the managed array holds XDatum values.
        /// ApplicationName goes out as a BSTR, and GetXData, SetXData, DeleteXData and HasXData all
        /// key their data by such a string.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is marshalled in and out as a SAFEARRAY of XDatum records, so the array passed
        /// must contain XDatum elements. After the call, the caller's variable may refer to a
        /// different array than the one passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// A bool in a COM interface marshals by default as VARIANT_BOOL, so the native side uses
        /// -1 for true and 0 for false; C# still sees an ordinary bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional with no explicit default, so a C# caller that leaves it out
        /// passes default(MsdDatabaseLinkage), the enum's zero value. EntityNumber falls back to 0,
        /// so GetDatabaseLinks() sends zero for both arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);
        
        /// <summary>
        /// Takes the same optional pair as GetDatabaseLinks, so the same rules apply: an omitted
        /// DatabaseType is the enum's zero value and an omitted EntityNumber is 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// Attribute data is keyed by an int AttributeID, and Add, Get and Delete all take that
        /// same key; the DataBlock crosses as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock AttributeData);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID);
        
        /// <summary>
        /// Returns a 16-bit short and takes a 16-bit Index, so an int index must be narrowed with a
        /// cast. Unchecked narrowing wraps values outside -32768..32767; for example, (short)40000
        /// becomes -25536.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()] short Index);
        
        /// <summary>
        /// The result is marshalled as an interface pointer to an ElementEnumerator; callers walk
        /// it instead of receiving an array.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ElementEnumerator Drop();
        
        /// <summary>
        /// get_Origin and set_Origin share one DispId, which marks them as the two halves of one
        /// COM property; because C# exposes them as methods, reading and writing are separate
        /// calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743924)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Point3d get_Origin();
        
        /// <summary>
        /// The point is passed In and Out by ref, so the caller needs a Point3d variable, and that
        /// variable may come back rewritten after the set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743924)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_Origin([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref Point3d pVal);
        
        /// <summary>
        /// get_Rotation and set_Rotation share one DispId in the same pattern as Origin, here
        /// carrying a Matrix3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743926)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        Matrix3d get_Rotation();
        
        /// <summary>
        /// Like set_Origin, takes its value In and Out by ref, so a Matrix3d local is required and
        /// may be changed on return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743926)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_Rotation([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref Matrix3d pVal);
        
        /// <summary>
        /// Indexed property: getter and setter share one DispId and both take the int Index first,
        /// so each region is read or written one position at a time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        DataEntryRegion get_DataEntryRegion([System.Runtime.InteropServices.In()] int Index);
        
        /// <summary>
        /// Index comes before the ref region argument, which is In and Out, so the caller's
        /// DataEntryRegion variable may be updated by the set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void set_DataEntryRegion([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref DataEntryRegion pVal);
        
        /// <summary>
        /// Takes no position, unlike InsertDataEntryRegion; the region is passed In and Out by ref,
        /// so it must be a variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743933)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDataEntryRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref DataEntryRegion NewDataEntryRegion);
        
        /// <summary>
        /// The position is the first argument and the region the second, passed In and Out by ref.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743934)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertDataEntryRegion([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref DataEntryRegion NewDataEntryRegion);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteDataEntryRegion([System.Runtime.InteropServices.In()] int Index);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743936)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllDataEntryRegions();
        
        /// <summary>
        /// Its DispId is lower than those of several members declared before it; its vtable slot
        /// follows from where it is declared, and the DispId matters only to late-bound callers.
        /// Together with the get-only TextStyle property, it gives the way to assign the style.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743928)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void let_TextStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TextStyle pVal);
        
        /// <summary>
        /// Same parameter shape as _GetElementData: the int is passed by reference in and out, and
        /// Size by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _DetachElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Detach is Optional without a default, so omitting it passes false; the result is a
        /// 32-bit int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743961)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] bool Detach);
        
        /// <summary>
        /// Takes a plain 32-bit int by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743964)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void MdlSetElementDescrP([System.Runtime.InteropServices.In()] int NewElementDescrP);
        
        /// <summary>
        /// Takes no application name, unlike HasXData, which checks a single name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        /// <summary>
        /// Returns an untyped System.Array, so callers must cast its elements themselves.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743967)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// The three angles are separate doubles; Pivot is ref In, so a Point3d variable must be
        /// supplied even though only reading is declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([System.Runtime.InteropServices.In()] ref Point3d Pivot, [System.Runtime.InteropServices.In()] double AboutX, [System.Runtime.InteropServices.In()] double AboutY, [System.Runtime.InteropServices.In()] double AboutZ);
        
        /// <summary>
        /// A single angle plus a pivot, with the same ref-variable rule for Pivot as Rotate.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743971)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([System.Runtime.InteropServices.In()] ref Point3d Pivot, [System.Runtime.InteropServices.In()] double Angle);
        
        /// <summary>
        /// Takes three independent factors, while ScaleUniform takes one; both need Origin as a
        /// Point3d variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([System.Runtime.InteropServices.In()] ref Point3d Origin, [System.Runtime.InteropServices.In()] double XFactor, [System.Runtime.InteropServices.In()] double YFactor, [System.Runtime.InteropServices.In()] double ZFactor);
        
        /// <summary>
        /// One ScaleFactor and an Origin passed ref In.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743973)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([System.Runtime.InteropServices.In()] ref Point3d Origin, [System.Runtime.InteropServices.In()] double ScaleFactor);
        
        /// <summary>
        /// Takes three points, each ref In, where Mirror takes two; every argument must be an
        /// assignable Point3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([System.Runtime.InteropServices.In()] ref Point3d PlanePoint1, [System.Runtime.InteropServices.In()] ref Point3d PlanePoint2, [System.Runtime.InteropServices.In()] ref Point3d PlanePoint3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([System.Runtime.InteropServices.In()] ref Point3d Point1, [System.Runtime.InteropServices.In()] ref Point3d Point2);
        
        /// <summary>
        /// The result is marshalled as a bare IUnknown and typed as object, so callers cast it to
        /// the interface they expect; a wrong cast fails with InvalidCastException. DrawBackGround
        /// is false when omitted.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object GetPicture([System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);
        
        /// <summary>
        /// Returns the _DisplayPath interface, marshalled as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743978)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743980)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Only Locked is required: TraverseType defaults to msdMemberTraverseCopy and NewTraversal
        /// to true, and both defaults are copied into each call site at compile time.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.In()] bool NewTraversal = true);
        
        /// <summary>
        /// Takes the same Width, Height and DrawBackGround arguments as GetPicture, plus FileName
        /// marshalled as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743986)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);
        
        /// <summary>
        /// ForWriting crosses as a VARIANT_BOOL, like every bool parameter in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743995)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Validate([System.Runtime.InteropServices.In()] bool ForWriting);
        
        /// <summary>
        /// DatabaseType is required, and the two Optional ints become 0 when omitted, so
        /// RemoveDatabaseLink(type) sends 0 and 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743996)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.In()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] int MSLinkNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] int EntityNumber);
        
        /// <summary>
        /// The result is a SAFEARRAY of Point3d records, which arrives as a System.Array holding
        /// Point3d values; Tolerance is a double passed by value.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743997)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array ConstructVertexList([System.Runtime.InteropServices.In()] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters that the callee assigns, so C# needs out
        /// variables at the call site. ViewSpecifier is marshalled as a VARIANT, so a boxed value
        /// or a COM object fits; it has no Optional attribute, so callers must always supply it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743998)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial1, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial2, [System.Runtime.InteropServices.In()] ref Point3d Point1, [System.Runtime.InteropServices.In()] ref Point3d Point2, [System.Runtime.InteropServices.In()] ref Point3d Selector, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
        
        /// <summary>
        /// Both sizes come back through out doubles; with out var, a call can declare them inline.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743999)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTotalTextSize(out double TotalWidth, out double TotalHeight);
        
        /// <summary>
        /// Same out pattern as GetTotalTextSize, returning a width and a height.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744000)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetTextTileSize(out double TileWidth, out double TileHeight);
        /// <summary>
        /// These properties carry no DispId and are declared after every method, so their accessors
        /// take the last vtable slots; moving them or adding members before them changes those
        /// slots.
        /// </summary>
        int GraphicGroup { get; set; }
        /// <summary>
        /// A string in a COM interface marshals by default as a BSTR in both directions.
        /// </summary>
        string Text { get; set; }
        /// <summary>
        /// Get-only here; a style is assigned through let_TextStyle.
        /// </summary>
        TextStyle TextStyle { get; }
    }
}
