/*
 * Declares the COM interfaces through which managed code drives native DGN objects: a tag set, a
 * tagged element with its geometry, linkage and extended-data operations, and an enumerable
 * collection of tag sets. None of the members has a managed body. Each call goes through the
 * runtime's COM interop layer. Arguments are converted as the MarshalAs attributes direct: strings
 * become BSTRs, objects become VARIANTs, arrays become SAFEARRAYs and interface types become
 * interface pointers. Results are converted back the same way. Calls are bound by slot position in
 * declaration order, so members must not be reordered, inserted or removed.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The Guid is the interface identity requested when a COM object is cast to this type. Flag
    /// value 4288 combines the library's dispatchable, dual and non-extensible type flags, so the
    /// interface is reachable both by slot and by DispId.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5F42596D-6429-4F9A-8B60-654BDBAB905B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _TagSet {
        /// <summary>
        /// Flag value 65 marks the member hidden and restricted, which keeps it out of browsers and
        /// scripting callers. pVal is passed by reference in both directions, so the callee can
        /// write through it, and Size travels as a separate plain value.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetTagSetData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        /// <summary>
        /// This getter takes the slot right after _GetTagSetData. Placing it elsewhere would shift
        /// every later slot and make calls land on the wrong native entry.
        /// </summary>
        TagDefinitions TagDefinitions { get; }
    }
    
    /// <summary>
    /// The DispIds in this interface are not consecutive: they jump from 1610743810 to 1610743866.
    /// They must be left exactly as written, because late-bound callers look members up by these
    /// numbers and not by position.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CACBBCF4-CE87-4312-A9FE-D5E21DF0927C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _TagElement {
        /// <summary>
        /// This method and _SetElementData share the same reference-plus-Size shape. Both are
        /// hidden and restricted by flag 65, like _GetTagSetData on the tag set.
        /// </summary>
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _SetElementData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Flag 64 hides this member but does not restrict it, unlike the value 65 used on the
        /// data-transfer methods above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Synchronize();
        
        /// <summary>
        /// The result crosses as an interface pointer and arrives typed as _Element, not
        /// _TagElement. Reaching the tag members again needs a cast, which succeeds only if the
        /// returned object supports this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName marks this as the put-by-value accessor exposed as an ordinary method. C#
        /// callers therefore invoke let_LineStyle directly instead of assigning a property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_LineStyle([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Transform3d is passed by reference but marked In only, so the matrix is an input to the
        /// callee.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([System.Runtime.InteropServices.In()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked In and Out, so the callee may write back into the caller's Point3d.
        /// Callers should not assume the variable is unchanged after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()] ref Point3d Offset);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();
        
        /// <summary>
        /// When DrawMode is omitted, C# bakes msdDrawingModeNormal into the caller's call site at
        /// compile time. Changing the default here only affects callers that are recompiled.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([System.Runtime.InteropServices.In()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// The returned System.Array carries no element-type declaration, so its elements must be
        /// cast at run time to whatever the SAFEARRAY actually holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();
        
        /// <summary>
        /// The tag set crosses as an interface pointer, and the result is an untyped array like the
        /// one from GetTags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// The SAFEARRAY is declared as VT_RECORD of XDatum, so each element unboxes to an XDatum.
        /// ApplicationName crosses as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is a ref array marked In and Out, so the callee may hand back a different
        /// array. Read the variable again after the call instead of keeping the old reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// A bool return on a COM interface method marshals as a VARIANT_BOOL by default and is
        /// converted to a managed bool on return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType carries Optional without a default value. A C# caller that omits it passes
        /// the enum's default value, while an omitted EntityNumber passes 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);
        
        /// <summary>
        /// This takes the same filter pair as GetDatabaseLinks, with the same omission rules:
        /// default enum value for DatabaseType and 0 for EntityNumber.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock AttributeData);
        
        /// <summary>
        /// The result is an untyped array whose elements must be cast at run time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID);
        
        /// <summary>
        /// Both Index and the return value are 16-bit shorts, so indexes above 32767 cannot be
        /// expressed through this signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()] short Index);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743945)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _DetachElementData([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
        
        /// <summary>
        /// Detach is Optional without a default value, so omitting it passes false from C#. The
        /// result is a plain 32-bit int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743946)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()] bool Detach);
        
        /// <summary>
        /// Flag 64 hides this setter, and its argument is the same plain int shape that
        /// MdlElementDescrP returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743949)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MdlSetElementDescrP([System.Runtime.InteropServices.In()] int NewElementDescrP);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743950)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743951)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743952)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot is passed by reference but marked In only, and the three angles cross as plain
        /// doubles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743955)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([System.Runtime.InteropServices.In()] ref Point3d Pivot, [System.Runtime.InteropServices.In()] double AboutX, [System.Runtime.InteropServices.In()] double AboutY, [System.Runtime.InteropServices.In()] double AboutZ);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743956)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([System.Runtime.InteropServices.In()] ref Point3d Pivot, [System.Runtime.InteropServices.In()] double Angle);
        
        /// <summary>
        /// XFactor, YFactor and ZFactor are independent, and ScaleUniform below takes a single
        /// factor with the same by-reference Origin.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743957)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([System.Runtime.InteropServices.In()] ref Point3d Origin, [System.Runtime.InteropServices.In()] double XFactor, [System.Runtime.InteropServices.In()] double YFactor, [System.Runtime.InteropServices.In()] double ZFactor);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([System.Runtime.InteropServices.In()] ref Point3d Origin, [System.Runtime.InteropServices.In()] double ScaleFactor);
        
        /// <summary>
        /// The three points define the mirror plane, and that works only when they are not
        /// collinear. All three are In-only references.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743959)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([System.Runtime.InteropServices.In()] ref Point3d PlanePoint1, [System.Runtime.InteropServices.In()] ref Point3d PlanePoint2, [System.Runtime.InteropServices.In()] ref Point3d PlanePoint3);
        
        /// <summary>
        /// This two-point form takes one fewer point than Mirror3d, and both points are In-only
        /// references.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([System.Runtime.InteropServices.In()] ref Point3d Point1, [System.Runtime.InteropServices.In()] ref Point3d Point2);
        
        /// <summary>
        /// This is the same put-by-value accessor pattern as let_LineStyle, marked SpecialName and
        /// called as a method.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        void let_Font([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Font pVal);
        
        /// <summary>
        /// The result is marshaled as a raw IUnknown and surfaces as object, so callers must cast
        /// it to the interface they need. DrawBackGround defaults to false when omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object GetPicture([System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);
        
        /// <summary>
        /// Flag 64 hides this member, and the result crosses as an interface pointer typed
        /// _DisplayPath.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        _DisplayPath GetDisplayPath();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked must always be supplied. TraverseType defaults to msdMemberTraverseCopy and
        /// NewTraversal defaults to true, both baked in at the C# call site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743978)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.In()] bool NewTraversal = true);
        
        /// <summary>
        /// This uses the same Width, Height and DrawBackGround shape as GetPicture, but writes to
        /// FileName, which crosses as a BSTR, instead of returning an object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);
        
        /// <summary>
        /// Flag 64 hides this member, and ForWriting crosses as a COM boolean.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744003)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Validate([System.Runtime.InteropServices.In()] bool ForWriting);
        
        /// <summary>
        /// Unlike GetDatabaseLinks, DatabaseType is required here. MSLinkNumber and EntityNumber
        /// are Optional without defaults, so omitting them from C# passes 0 for each. The result is
        /// a plain int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744004)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.In()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()] int MSLinkNumber, [System.Runtime.InteropServices.In()][System.Runtime.InteropServices.Optional()] int EntityNumber);
        
        /// <summary>
        /// The SAFEARRAY is declared as VT_RECORD of Point3d, so each element unboxes to a Point3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744005)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array ConstructVertexList([System.Runtime.InteropServices.In()] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out interface pointers filled by the callee, so C# requires no
        /// initial value for them. ViewSpecifier is converted to a VARIANT from whatever boxed
        /// value is passed, and which kinds are accepted is decided on the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744006)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial1, [System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial2, [System.Runtime.InteropServices.In()] ref Point3d Point1, [System.Runtime.InteropServices.In()] ref Point3d Point2, [System.Runtime.InteropServices.In()] ref Point3d Selector, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
        /// <summary>
        /// These two properties carry no DispId attributes, but they still take the final slots in
        /// declaration order after PartialDelete.
        /// </summary>
        Point3d Offset { get; }
        /// <summary>
        /// An object-typed property on a COM interface marshals as a VARIANT by default. Reading it
        /// yields a boxed value, and writing converts the assigned value back into a VARIANT.
        /// </summary>
        object Value { get; set; }
    }
    
    /// <summary>
    /// Flag value 4160 marks a dispatchable dual interface but, unlike 4288, omits the
    /// non-extensible flag. Inheriting IEnumerable lets a foreach loop walk the collection.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E29A72E9-8FD6-11D5-A977-00508B4D8FED")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public interface _TagSets : System.Collections.IEnumerable {
        /// <summary>
        /// DispId -4 is the standard COM new-enumerator id. The custom marshaler wraps the returned
        /// native enumerator as a managed IEnumerator. The new modifier makes calls through this
        /// interface use the COM slot instead of the inherited IEnumerable member, and flag 1088
        /// hides it from browsers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, C" +
            "ustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Name crosses as a BSTR, and the created tag set comes back as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        TagSet Add([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name);
        
        /// <summary>
        /// IndexOrName is converted to a VARIANT, so an integer or a string can be passed. How the
        /// callee resolves the value happens natively.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Remove([System.Runtime.InteropServices.In()][System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object IndexOrName);
        
        /// <summary>
        /// Flag 64 hides this parameterless member from browsers.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Refresh();
        /// <summary>
        /// The object key marshals as a VARIANT by default, matching the explicit Struct marshaling
        /// on Remove. The indexer is get-only, so tag sets are added and removed only through Add
        /// and Remove.
        /// </summary>
        TagSet this[object IndexOrName] { get; }
    }
}
