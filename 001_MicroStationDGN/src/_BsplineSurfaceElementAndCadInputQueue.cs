#pragma warning disable CS1591

namespace Bentley.Interop.MicroStationDGN {
    /// <summary>
    /// The interface is imported from COM rather than defined in .NET, so the Guid must equal the
    /// interface identifier the COM server registers, or casts to this interface fail. The
    /// TypeLibType flags mark it as a dual interface that is dispatchable and not extensible.
    /// Because of that, early-bound calls go through the vtable and late-bound calls go through
    /// IDispatch. Members must therefore stay in this declaration order, since the runtime maps
    /// each method to a vtable slot by its position.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("2B977542-E2FB-4742-845C-C5B4E76934DD")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface _BsplineSurfaceElement {
        
        /// <summary>
        /// Each member carries its own DispId, which late-bound callers use to invoke it by number.
        /// The ids are not contiguous, so a member cannot be renumbered or moved without breaking
        /// binding. FRestricted together with FHidden keeps this raw data accessor out of scripting
        /// browsers. The int passed by reference travels both ways, and Size goes in only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// This is the write-side partner of _GetElementData and has the same raw signature: an int
        /// passed by reference in both directions plus a size. It carries the same restricted and
        /// hidden flags, so it is meant only for low-level callers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _SetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// This member is flagged hidden but not restricted. It takes no arguments and returns
        /// nothing, so any effect it has is only visible in the element's state as later calls read
        /// it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Synchronize();
        
        /// <summary>
        /// The result is marshaled as a COM interface and typed as the general _Element, not as
        /// this surface interface. Callers that need surface-specific members must cast the clone
        /// back through COM.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// The name uses the COM "let" form for a by-value property put, and SpecialName marks it
        /// as an accessor. No property wraps it, so C# code calls it as an ordinary method with a
        /// LineStyle interface. There is no matching getter in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void let_LineStyle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// The Transform3d record is passed by reference as input only. Note that the parameter has
        /// the same name as its type, which C# allows.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([System.Runtime.InteropServices.InAttribute()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is passed by reference with both In and Out, so the marshaler allows the callee's
        /// changes to the Point3d to reach the caller's variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Offset);
        
        /// <summary>
        /// This method takes no arguments. In the shown code it is the only member whose name
        /// refers to writing the element back, so callers that change the element through other
        /// members would call it when they want the result stored.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();
        
        /// <summary>
        /// When DrawMode is left out, C# callers pass msdDrawingModeNormal because of the default
        /// value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([System.Runtime.InteropServices.InAttribute()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// No MarshalAs is given, so the return uses default SAFEARRAY marshaling. The element type
        /// is not fixed here, and callers have to check what the array holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();
        
        /// <summary>
        /// The TagSet goes in as a COM interface. The result is an untyped System.Array, so as with
        /// GetTags the element type is decided at run time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// The result is marshaled as a SAFEARRAY of VT_RECORD elements of the XDatum struct. The
        /// records are therefore laid out as that struct, and the array can be cast to XDatum[].
        /// ApplicationName is sent as a BSTR and selects the data set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData must be a SAFEARRAY of XDatum records, matching what GetXData returns. It is
        /// passed by reference in both directions, so the array the caller holds may be replaced or
        /// changed after the call. A round trip reads the data with GetXData, edits the records and
        /// writes them back here under the same application name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        /// <summary>
        /// This and HasXData are keyed by the same BSTR application name as GetXData and SetXData.
        /// HasXData lets a caller test for data before reading it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is marked Optional but has no default value. When a C# caller omits it, the
        /// compiler passes default(MsdDatabaseLinkage), which is the enum's zero value, while
        /// EntityNumber defaults to 0. For example, a call with no arguments sends the zero enum
        /// value and 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        /// <summary>
        /// This method uses the same optional-argument scheme as GetDatabaseLinks, with a zero enum
        /// value and EntityNumber 0 when both are omitted. It returns only a bool, so it can test
        /// for links without building the array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock AttributeData);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID);
        
        /// <summary>
        /// AttributeID and Index go in by value, and the result is a 16-bit short, not a bool.
        /// Callers should read it as a number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] short Index);
        
        /// <summary>
        /// The result is a SAFEARRAY of Point3d records, so it can be cast to Point3d[]. Rotation
        /// is passed by reference in both directions, so its value after the call may differ from
        /// the one passed in. Intersector is accepted as any _Element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPoints([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Intersector, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// This differs from GetIntersectionPoints by name and by Matrix being input-only rather
        /// than both ways. The result is still a SAFEARRAY of Point3d records.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743918)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPointsOnIntersector([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Intersector, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Matrix);
        
        /// <summary>
        /// Both Point and Rotation are in and out references, and the projected point comes back as
        /// a Point3d value by return. The input Point variable may also be changed by the callee.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// ClosePoint is an in and out reference next to Point, while Rotation is input-only here.
        /// The projected result is returned by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743920)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnTangent([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d ClosePoint, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// This member has the same raw signature as _GetElementData and _SetElementData but is
        /// hidden without being restricted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743942)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _DetachElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// The descriptor is returned as a 32-bit int. Detach is Optional without a default value,
        /// so a C# caller that omits it passes false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743943)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool Detach);
        
        /// <summary>
        /// This member takes a single int by value and is hidden. It is the setter-shaped partner
        /// of MdlElementDescrP, which returns an int of the same width.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743946)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MdlSetElementDescrP([System.Runtime.InteropServices.InAttribute()] int NewElementDescrP);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743947)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743948)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743949)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743952)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([System.Runtime.InteropServices.InAttribute()] ref Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double AboutX, [System.Runtime.InteropServices.InAttribute()] double AboutY, [System.Runtime.InteropServices.InAttribute()] double AboutZ);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743953)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([System.Runtime.InteropServices.InAttribute()] ref Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double Angle);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743954)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([System.Runtime.InteropServices.InAttribute()] ref Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double XFactor, [System.Runtime.InteropServices.InAttribute()] double YFactor, [System.Runtime.InteropServices.InAttribute()] double ZFactor);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743955)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([System.Runtime.InteropServices.InAttribute()] ref Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double ScaleFactor);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743956)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint1, [System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint2, [System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint3);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743957)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([System.Runtime.InteropServices.InAttribute()] ref Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point2);
        
        /// <summary>
        /// The picture is returned as a raw IUnknown typed as object, so callers must cast it to
        /// the interface they expect. DrawBackGround defaults to false when it is omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743959)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture([System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// The result is marshaled as an interface pointer to _DisplayPath, and the member is
        /// hidden from type-library browsers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743962)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked has no default, so it must always be passed. TraverseType defaults to
        /// msdMemberTraverseCopy and NewTraversal defaults to true. The result is an
        /// ElementEnumerator interface, not an array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.InAttribute()] bool Locked, [System.Runtime.InteropServices.InAttribute()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.InAttribute()] bool NewTraversal = true);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// This method and UpdateFromBsplineSurface form a pair: the first hands out a
        /// BsplineSurface interface, and the second takes one back in. A caller can extract the
        /// surface, change it, then pass it back to update the element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743976)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        BsplineSurface ExtractBsplineSurface();
        
        /// <summary>
        /// The surface goes in as a COM interface, usually the object obtained from
        /// ExtractBsplineSurface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateFromBsplineSurface([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineSurface Surface);
        
        /// <summary>
        /// Unlike ProjectPointOnPerpendicular, all three arguments here are input-only references,
        /// and BiasPoint is an extra input. The result comes back only by return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743979)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular1([System.Runtime.InteropServices.InAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] ref Point3d BiasPoint, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Rotation);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743980)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Validate([System.Runtime.InteropServices.InAttribute()] bool ForWriting);
        
        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional without defaults, so C# callers that omit
        /// them pass 0. DatabaseType has no default and is required. The int result is returned to
        /// the caller as is.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.InAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int MSLinkNumber, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int EntityNumber);
        
        /// <summary>
        /// Tolerance is a double passed by value. The result is a SAFEARRAY of Point3d records,
        /// castable to Point3d[].
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743982)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array ConstructVertexList([System.Runtime.InteropServices.InAttribute()] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the caller's variables are overwritten with
        /// the returned interfaces. They may come back as null, and callers should check them.
        /// ViewSpecifier is sent as a VARIANT and has no default, so it must be supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial1, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial2, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point2, [System.Runtime.InteropServices.InAttribute()] ref Point3d Selector, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
        
        /// <summary>
        /// This method has the same signature as ProjectPointOnPerpendicular but a separate DispId
        /// and vtable slot. The two are distinct COM members even though they are declared alike.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743984)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d ProjectPointOnPerpendicular2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
    }
    
    /// <summary>
    /// This is a second imported dual interface, with its own Guid, that must match the registered
    /// interface identifier. As with _BsplineSurfaceElement, its DispIds serve late-bound callers,
    /// and the declaration order fixes the vtable slots.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("C58E164E-1178-11D5-A90B-000000000000")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface _CadInputQueue {
        
        /// <summary>
        /// The key-in text is marshaled as a BSTR. This and the other Send members return nothing,
        /// so the call itself gives no sign of whether the input was handled.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendKeyin([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Keyin);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendReset();
        
        /// <summary>
        /// ViewSpecifier is marshaled as a VARIANT and is optional with a default value of 1. A C#
        /// call such as SendDataPoint(ref p) therefore sends a boxed 1 as the view and 0 as
        /// Qualifier, which is Optional with no default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendDataPoint([System.Runtime.InteropServices.InAttribute()] ref Point3d DataPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(1)] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int Qualifier);
        
        /// <summary>
        /// Only Type1 has a default, msdCadInputTypeAny. Type2 through Type4 are Optional without
        /// defaults, so omitted ones are passed as the enum's zero value. For example, GetInput()
        /// sends msdCadInputTypeAny followed by three zero values. The result is a CadInputMessage
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CadInputMessage GetInput([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(MsdCadInputType.msdCadInputTypeAny)] MsdCadInputType Type1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdCadInputType Type2, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdCadInputType Type3, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdCadInputType Type4);
        
        /// <summary>
        /// TreatLikeKeyboardInput is Optional without a default, so leaving it out passes false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendCommand([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Command, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool TreatLikeKeyboardInput);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendLastInput();
        
        /// <summary>
        /// Both the target name and the message text go as BSTRs and are forwarded unchanged by
        /// this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendMessageToApplication([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string MdlApplication, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Message);
        
        /// <summary>
        /// DownPoint and UpPoint are input-only references. ViewSpecifier and Qualifier follow the
        /// same defaults as in SendDataPoint: a boxed 1 and 0 when they are omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendDragPoints([System.Runtime.InteropServices.InAttribute()] ref Point3d DownPoint, [System.Runtime.InteropServices.InAttribute()] ref Point3d UpPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(1)] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int Qualifier);
        
        /// <summary>
        /// Unlike SendDataPoint, ViewSpecifier here has no Optional attribute and no default value,
        /// so every call must pass a view VARIANT explicitly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendTentativePoint([System.Runtime.InteropServices.InAttribute()] ref Point3d DataPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
        
        /// <summary>
        /// The element to locate goes in as a general _Element interface together with the point.
        /// ViewSpecifier defaults to a boxed 1 and Qualifier to 0, the same as in SendDataPoint.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SendDataPointForLocate([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element ElementToLocate, [System.Runtime.InteropServices.InAttribute()] ref Point3d DataPoint, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(1)] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int Qualifier);
    }
}
