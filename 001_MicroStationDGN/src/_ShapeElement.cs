/*
 * Declares the managed view of a COM dual interface on a drawing element that has area, perimeter,
 * centroid and an indexed vertex list. Through it, callers read and edit vertices, apply
 * transforms, attach patterns, compute Boolean shape results and manage attached data such as
 * tags, XData, database links and user attribute data. Every member has no managed body: it is
 * marked InternalCall, so each call is forwarded to the COM object behind the runtime callable
 * wrapper, and all state lives in that object. Because the type is ComImport, the order in which
 * members are declared is the order of the COM vtable slots that the calls go through.
 */
namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// Interface definition for _ShapeElement
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("EA775B29-7513-482D-8260-47B8B2E5E1A8")]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _ShapeElement
    {
        /// <summary>
        /// TypeLibFunc 65 combines the Restricted (1) and Hidden (64) flags, so the type library
        /// hides this member from browsers and restricts it. pVal crosses by reference in both
        /// directions with a separate Size count. Do not move this declaration: as the first
        /// member, it occupies the first slot after the interface's base methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743808)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);

        /// <summary>
        /// Has the same shape and flags as _GetElementData. Because pVal is [In, Out] ref, the
        /// callee can both read the caller's int and write a new value back into it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743809)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _SetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);

        /// <summary>
        /// Flag 64 is Hidden alone, without the Restricted bit that the two element-data members
        /// above carry. The member stays out of browsers but is not marked restricted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743810)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Synchronize();

        /// <summary>
        /// The result is marshaled as an interface pointer and typed as the general _Element. To
        /// reach shape-only members on the copy, cast it back; on a runtime callable wrapper that
        /// cast performs a QueryInterface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743866)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element Clone();

        /// <summary>
        /// SpecialName marks this as a property accessor rather than an ordinary method. The let_
        /// prefix is the name of a by-value put accessor, and the LineStyle argument travels as an
        /// interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743869)))]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void let_LineStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.LineStyle pVal);

        /// <summary>
        /// The parameter shares its name with its struct type. Within this signature, Transform3d
        /// refers to the argument. It is [In] ref only, so the matrix is sent by reference and is
        /// not copied back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743889)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([System.Runtime.InteropServices.In()] ref MicroStationDGN.Transform3d Transform3d);

        /// <summary>
        /// Offset is [In, Out] ref, so the caller's Point3d variable may be rewritten when the call
        /// returns. Pass a copy if the original offset must survive.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743890)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Offset);

        /// <summary>
        /// Takes no arguments and returns nothing. The only way to see its effect is to query the
        /// element again afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743894)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();

        /// <summary>
        /// DrawMode carries a default of msdDrawingModeNormal. A C# caller that omits the argument
        /// gets that constant compiled into its call site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743895)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([System.Runtime.InteropServices.In()] MicroStationDGN.MsdDrawingMode DrawMode = MicroStationDGN.MsdDrawingMode.msdDrawingModeNormal);

        /// <summary>
        /// No MarshalAs fixes the element type of the returned array, so this signature does not
        /// state what type its items are. Callers must inspect the items or cast them before use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743898)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();

        /// <summary>
        /// Takes the TagSet as an interface pointer and, unlike DeleteTagSet, hands back an array.
        /// That array's element type is also left open by the signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743900)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);

        /// <summary>
        /// Takes no arguments and returns nothing, unlike AddTags, which returns an array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743901)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();

        /// <summary>
        /// Takes the same TagSet interface argument as AddTags, but returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743903)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);

        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD whose user-defined type is XDatum, so the managed
        /// Array holds XDatum values and can be cast to that element type. ApplicationName is
        /// marshaled as a BSTR and selects which XData set is read.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743906)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        System.Array GetXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// NewXData is an [In, Out] ref SAFEARRAY of XDatum records, so the array reference the
        /// caller passed may be replaced after the call. Read the variable again rather than
        /// keeping the old reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743907)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))] ref System.Array NewXData);

        /// <summary>
        /// Uses the same BSTR application key as GetXData and SetXData, and removes only the data
        /// stored under that key. DeleteAllXData takes no key.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743908)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// Returns bool, and a COM interface method marshals bool as VARIANT_BOOL by default. The
        /// answer is per application name, while HasAnyXData takes no name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743909)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// The link travels as an interface pointer, and the method returns nothing to confirm the
        /// addition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743910)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DatabaseLink LinkToAdd);

        /// <summary>
        /// DatabaseType is marked Optional but declares no default value, while EntityNumber
        /// defaults to 0. Together the two act as the filter for which links are returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743911)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);

        /// <summary>
        /// Takes the same DatabaseType and EntityNumber pair as GetDatabaseLinks, including
        /// EntityNumber's default of 0, so both members can be called with matching filters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743912)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] int EntityNumber = 0);

        /// <summary>
        /// Unlike RemoveDatabaseLink, it takes no linkage type or numbers and returns no count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743913)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();

        /// <summary>
        /// AttributeID is a 32-bit int, and the payload is a DataBlock passed as an interface
        /// pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743914)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DataBlock AttributeData);

        /// <summary>
        /// Takes the same int AttributeID used by AddUserAttributeData. The element type of the
        /// returned array is not fixed by this signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743915)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID);

        /// <summary>
        /// The attribute id is an int, but Index and the return value are 16-bit shorts. Index
        /// values above 32767 cannot be expressed through this member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743916)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.In()] int AttributeID, [System.Runtime.InteropServices.In()] short Index);

        /// <summary>
        /// Returns a double computed by the COM object on each call; nothing is cached on the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743919)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double Area();

        /// <summary>
        /// Returns a double directly, like Area, with no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743920)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double Perimeter();

        /// <summary>
        /// Point3d comes back by value, so changing the returned struct does not affect the
        /// element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743921)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d Centroid();

        /// <summary>
        /// get_Vertex and set_Vertex share DispId 1610743924, which is how IDispatch pairs the get
        /// and put accessors of one indexed property. Keep both ids equal if either one changes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743924)))]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d get_Vertex([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// The index comes first and the value last. The value is [In, Out] ref, so the caller's
        /// Point3d may be written back by the callee.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743924)))]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void set_Vertex([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d pVal);

        /// <summary>
        /// The operand is any _Element, and the results arrive as an ElementEnumerator rather than
        /// an array. The result can therefore contain any number of elements and must be walked.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743926)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetDifferenceShapes([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element ClosedElement);

        /// <summary>
        /// Returns a bool marshaled as VARIANT_BOOL. It pairs with GetPattern, SetPattern and
        /// RemovePattern.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743927)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasPattern();

        /// <summary>
        /// Has the same signature as GetDifferenceShapes and GetUnionShapes. The three differ only
        /// by DispId and by which Boolean result the COM object builds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743928)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetIntersectionShapes([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element ClosedElement);

        /// <summary>
        /// Takes no arguments and returns nothing, so clearing a pattern cannot be reported through
        /// the return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743932)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemovePattern();

        /// <summary>
        /// Takes one _Element operand and returns an enumerator, like the difference and
        /// intersection members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743933)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetUnionShapes([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element ClosedElement);

        /// <summary>
        /// Returned as an interface pointer. Its result can be passed back into SetPattern or
        /// SetPatternWithOrigin.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743934)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.Pattern GetPattern();

        /// <summary>
        /// Rotation is [In, Out] ref, so the caller's Matrix3d variable may hold different values
        /// after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743935)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetPattern([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Pattern Pattern, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Extends SetPattern with PatternOrigin. Both the origin and the rotation are [In, Out]
        /// ref and may be rewritten.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743936)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetPatternWithOrigin([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Pattern Pattern, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d PatternOrigin, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Returns a SAFEARRAY of Point3d records, and Rotation is [In, Out] ref.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743937)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array GetIntersectionPoints([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Intersector, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Unlike GetIntersectionPoints, the matrix here is [In] ref only, so it is not written
        /// back to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743938)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array GetIntersectionPointsOnIntersector([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Intersector, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Matrix3d Matrix);

        /// <summary>
        /// Both Point and Rotation are [In, Out] ref. The projected point is returned by value, and
        /// the caller's inputs may also change.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743939)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Point and ClosePoint are [In, Out] ref, but Rotation is [In] only. Only the two points
        /// can be written back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743940)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnTangent([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d ClosePoint, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Maps a Point3d to a double, the reverse of PointAtDistance's signature. The Point
        /// argument is [In, Out] ref.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743942)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DistanceAtPoint([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        /// <summary>
        /// Takes a plain double by value and returns a Point3d by value, so nothing the caller
        /// passed can be altered.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743943)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d PointAtDistance([System.Runtime.InteropServices.In()] double Distance);

        /// <summary>
        /// Returns an int index, and Point is [In, Out] ref.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743945)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetClosestSegment([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        /// <summary>
        /// Has the same shape as GetClosestSegment and returns an int vertex index. That index is
        /// the kind of int taken by get_Vertex, ModifyVertex and RemoveVertex.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743946)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetClosestVertex([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        /// <summary>
        /// Returns a SAFEARRAY of Point3d records, so the managed Array can be cast to Point3d[].
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743947)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array GetVertices();

        /// <summary>
        /// Index is an int, and Point is [In, Out] ref, so the caller's variable may change.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743948)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertVertex([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        /// <summary>
        /// Has the same signature as InsertVertex and differs only by DispId, which also separates
        /// it from the set_Vertex property accessor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743949)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ModifyVertex([System.Runtime.InteropServices.In()] int Index, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        /// <summary>
        /// Takes only an int index and returns nothing, so the result must be checked by querying
        /// the vertices again.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743950)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveVertex([System.Runtime.InteropServices.In()] int Index);

        /// <summary>
        /// Has the same signature as _GetElementData but carries flag 64, Hidden only, where
        /// _GetElementData carries 65, Restricted plus Hidden.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743974)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _DetachElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);

        /// <summary>
        /// Returns an int. Detach is marked Optional with no declared default value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743975)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] bool Detach);

        /// <summary>
        /// Flag 64 hides this member. It takes the same int type that MdlElementDescrP returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743978)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MdlSetElementDescrP([System.Runtime.InteropServices.In()] int NewElementDescrP);

        /// <summary>
        /// Takes no application name, unlike HasXData, and returns bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743979)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();

        /// <summary>
        /// Takes no key, unlike DeleteXData, so it is not limited to one application name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743980)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();

        /// <summary>
        /// The array's element type is not fixed by MarshalAs. Its items are candidates for the
        /// ApplicationName argument of GetXData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743981)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();

        /// <summary>
        /// Pivot is [In] ref and is not written back. The three angles are passed as plain doubles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743984)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.In()] double AboutX, [System.Runtime.InteropServices.In()] double AboutY, [System.Runtime.InteropServices.In()] double AboutZ);

        /// <summary>
        /// Takes the same [In] ref pivot as Rotate, but only one angle.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743985)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.In()] double Angle);

        /// <summary>
        /// Origin is [In] ref, with a separate double factor for each axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743986)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.In()] double XFactor, [System.Runtime.InteropServices.In()] double YFactor, [System.Runtime.InteropServices.In()] double ZFactor);

        /// <summary>
        /// Takes one factor in place of ScaleAll's three, around the same kind of [In] ref origin.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743987)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.In()] double ScaleFactor);

        /// <summary>
        /// Takes three [In] ref points, and none of them is written back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743988)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d PlanePoint1, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d PlanePoint2, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d PlanePoint3);

        /// <summary>
        /// Takes two [In] ref points, one fewer than Mirror3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743989)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Point2);

        /// <summary>
        /// The result is marshaled as IUnknown and typed as object, so callers must cast it to an
        /// interface they know before use. DrawBackGround defaults to false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743991)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture([System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);

        /// <summary>
        /// Flag 64 hides this member. It returns a _DisplayPath as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743992)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._DisplayPath GetDisplayPath();

        /// <summary>
        /// Returns an array whose element type is not given by MarshalAs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743994)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();

        /// <summary>
        /// Only Locked is required. TraverseType defaults to msdMemberTraverseCopy and NewTraversal
        /// defaults to true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743995)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.In()] bool Locked, [System.Runtime.InteropServices.In()] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.In()] bool NewTraversal = true);

        /// <summary>
        /// FileName is marshaled as a BSTR, and DrawBackGround defaults to false, as in GetPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744000)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In()] int Width, [System.Runtime.InteropServices.In()] int Height, [System.Runtime.InteropServices.In()] bool DrawBackGround = false);

        /// <summary>
        /// Elements is an [In, Out] ref SAFEARRAY of VT_DISPATCH items typed as _Element, so the
        /// array reference may be replaced on return. FillMode defaults to msdFillModeUseActive.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744010)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetUnionShapesFromRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(MicroStationDGN._Element))] ref System.Array Elements, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Template, [System.Runtime.InteropServices.In()] MicroStationDGN.MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);

        /// <summary>
        /// Has the same parameters, marshaling and FillMode default as GetUnionShapesFromRegion,
        /// with a different DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744011)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetIntersectionShapesFromRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(MicroStationDGN._Element))] ref System.Array Elements, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Template, [System.Runtime.InteropServices.In()] MicroStationDGN.MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);

        /// <summary>
        /// This is the third member of the region set. Elements is [In, Out] ref here too.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744012)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetDifferenceShapesFromRegion([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(MicroStationDGN._Element))] ref System.Array Elements, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Template, [System.Runtime.InteropServices.In()] MicroStationDGN.MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);

        /// <summary>
        /// All three arguments are [In] ref only. Unlike ProjectPointOnPerpendicular, the caller's
        /// Point is not written back, and BiasPoint is added.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744015)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular1([System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d BiasPoint, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Flag 64 hides this member. It takes a single ForWriting bool and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744016)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Validate([System.Runtime.InteropServices.In()] bool ForWriting);

        /// <summary>
        /// Returns an int. MSLinkNumber and EntityNumber are marked Optional but declare no default
        /// values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744017)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.In()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] int MSLinkNumber, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] int EntityNumber);

        /// <summary>
        /// Takes a double Tolerance and returns a SAFEARRAY of Point3d records, like GetVertices.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744018)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array ConstructVertexList([System.Runtime.InteropServices.In()] double Tolerance);

        /// <summary>
        /// Partial1 and Partial2 are out parameters, so no value is sent in for them. The three
        /// points are [In] ref. ViewSpecifier is marshaled as a VARIANT, so it accepts any value a
        /// VARIANT can carry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744019)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial1, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial2, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Point2, [System.Runtime.InteropServices.In()] ref MicroStationDGN.Point3d Selector, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);

        /// <summary>
        /// Takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744020)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reverse();

        /// <summary>
        /// Has the same signature and In/Out marshaling as ProjectPointOnPerpendicular, but its own
        /// DispId, so binding by name or by id reaches a separate entry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610744021)))]
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular2([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);
    }
}
