/*
 * Declares a COM-imported dual interface that lets managed code drive a curve element owned by a
 * native host. Its members cover raw element data, geometry edits, tags, extended data, database
 * links, user attributes, point projection and conversion to and from curve objects. No member has
 * a managed body: the runtime forwards each call to the native object and converts each parameter
 * as its marshalling attributes direct. Points and matrices go by reference, and where they are
 * marked In and Out the callee may hand back changed values. Warnings stay suppressed from here to
 * the matching restore at the end.
 */
#pragma warning disable
namespace Bentley.Interop.MicroStationDGN
{

    /// <summary>
    /// The GUID must equal the interface ID the native object answers to. Casting a COM object to
    /// this type issues a QueryInterface for exactly that ID and throws InvalidCastException when
    /// the object lacks it. No InterfaceType attribute is given, so the runtime treats the
    /// interface as dual and calls members through vtable slots in declaration order. Inserting,
    /// removing or reordering members would send every later call to a different native function.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute (4288)]
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute ("78DC6858-AB12-48D2-80EA-D2798534555A")]
    public interface _BsplineCurveElement
    {
        /// <summary>
        /// The int passed by reference is marshalled as its address, so the native side works on
        /// caller memory starting there. Size states how much the caller provides, which makes it a
        /// precondition that the memory reachable from that address really holds Size worth of
        /// space.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743808)]
        [System.Runtime.InteropServices.TypeLibFunc (65)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In] int Size);

        /// <summary>
        /// Uses the same address-plus-Size convention as _GetElementData, but the native element
        /// takes its data from that memory. The buffer must therefore be filled before the call.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743809)]
        [System.Runtime.InteropServices.TypeLibFunc (65)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _SetElementData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In] int Size);

        [System.Runtime.InteropServices.DispId (1610743810)]
        [System.Runtime.InteropServices.TypeLibFunc (64)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Synchronize();

        /// <summary>
        /// The copy comes back through the general element interface rather than this
        /// curve-specific one. A caller that needs curve members must cast the result back, which
        /// repeats the QueryInterface against the GUID above.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743866)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN._Element Clone();

        /// <summary>
        /// The let prefix marks a by-value property assignment in COM, and SpecialName flags the
        /// member as an accessor. C# still exposes it only as an ordinary method, so callers invoke
        /// it directly with the new line style.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743869)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName]
        void let_LineStyle([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.LineStyle pVal);

        /// <summary>
        /// The transform is declared In only, so the contract is that the callee reads it and
        /// returns nothing through it.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743889)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Transform([System.Runtime.InteropServices.In] ref MicroStationDGN.Transform3d Transform3d);

        /// <summary>
        /// Offset is declared In and Out, so a callee change can reach the caller's variable. Pass
        /// a copy when the original offset is needed afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743890)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Move([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Offset);

        [System.Runtime.InteropServices.DispId (1610743894)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rewrite();

        /// <summary>
        /// When the argument is omitted, msdDrawingModeNormal is used. The C# compiler writes that
        /// default into each call site, so changing it here only affects callers after they are
        /// recompiled.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743895)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Redraw([System.Runtime.InteropServices.In] MicroStationDGN.MsdDrawingMode DrawMode = MicroStationDGN.MsdDrawingMode.msdDrawingModeNormal);

        /// <summary>
        /// The return has no MarshalAs, so the element type is whatever the SAFEARRAY built by the
        /// native side holds. Callers should check or cast elements rather than assume a type.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743898)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetTags();

        /// <summary>
        /// The tag set crosses as an interface pointer. The untyped result is handled the same way
        /// as the array from GetTags.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743900)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array AddTags([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);

        [System.Runtime.InteropServices.DispId (1610743901)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllTags();

        /// <summary>
        /// The set to delete is identified by the tag set object itself, passed as an interface
        /// pointer, not by any name or index.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743903)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteTagSet([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);

        /// <summary>
        /// The return is a SAFEARRAY of VT_RECORD elements laid out as XDatum, so the managed array
        /// holds XDatum values. ApplicationName is marshalled as a BSTR, as it is on SetXData,
        /// DeleteXData and HasXData.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743906)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// NewXData travels by reference as an XDatum record SAFEARRAY in both directions. After
        /// the call, the caller's variable may point to a newly built array instead of the one
        /// passed in, so keep a separate reference if the original is needed. Every element must be
        /// an XDatum for the marshaller to build the SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743907)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))] ref System.Array NewXData);

        [System.Runtime.InteropServices.DispId (1610743908)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// The bool return has no MarshalAs, so on a COM interface the runtime marshals it as
        /// VARIANT_BOOL rather than a four-byte value.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743909)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);

        [System.Runtime.InteropServices.DispId (1610743910)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddDatabaseLink([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DatabaseLink LinkToAdd);

        /// <summary>
        /// DatabaseType carries Optional without a default value, so when it is left out the C#
        /// compiler passes the enum's zero value. EntityNumber defaults to 0 explicitly, so a bare
        /// call sends zero for both.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743911)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In] int EntityNumber = 0);

        /// <summary>
        /// Follows the same omission rules as GetDatabaseLinks, with a zero enum value and an
        /// EntityNumber of 0 when they are left out. This way both calls can be made with identical
        /// arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743912)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In] int EntityNumber = 0);

        [System.Runtime.InteropServices.DispId (1610743913)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();

        /// <summary>
        /// The DataBlock goes as an interface pointer. AttributeID is the same int that
        /// GetUserAttributeData and DeleteUserAttributeData take.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743914)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.In] int AttributeID, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DataBlock AttributeData);

        [System.Runtime.InteropServices.DispId (1610743915)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.In] int AttributeID);

        /// <summary>
        /// Index and the return value are 16-bit shorts, so index values above 32767 cannot be
        /// passed. The meaning of the returned short is set by the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743916)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.In] int AttributeID, [System.Runtime.InteropServices.In] short Index);

        /// <summary>
        /// The result is a SAFEARRAY of Point3d records. Rotation is declared In and Out, so the
        /// caller's matrix may be changed on return.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743920)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetIntersectionPoints([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Intersector, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Unlike GetIntersectionPoints, the matrix here is declared In only. Callers therefore get
        /// no value back through it.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743921)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetIntersectionPointsOnIntersector([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Intersector, [System.Runtime.InteropServices.In] ref MicroStationDGN.Matrix3d Matrix);

        /// <summary>
        /// Point and Rotation are both In and Out, and the projected point also comes back as the
        /// return value. Writes to the arguments and the result are separate channels, so read the
        /// one the caller needs.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743922)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Point and ClosePoint are In and Out, while Rotation is In only. Only the first two may
        /// come back changed.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743923)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnTangent([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d ClosePoint, [System.Runtime.InteropServices.In] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// Although only a double is returned, Point is declared In and Out, so the caller's point
        /// may change too. PointAtDistance converts in the opposite direction, from a distance to a
        /// point.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743925)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DistanceAtPoint([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point);

        [System.Runtime.InteropServices.DispId (1610743926)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d PointAtDistance([System.Runtime.InteropServices.In] double Distance);

        /// <summary>
        /// Uses the same address-plus-Size buffer convention as _GetElementData and
        /// _SetElementData.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743947)]
        [System.Runtime.InteropServices.TypeLibFunc (64)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _DetachElementData([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In] int Size);

        /// <summary>
        /// Detach carries Optional without a default value, so omitting it passes false. The
        /// returned int is the same type that MdlSetElementDescrP accepts.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743948)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlElementDescrP([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional()] bool Detach);

        [System.Runtime.InteropServices.DispId (1610743951)]
        [System.Runtime.InteropServices.TypeLibFunc (64)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void MdlSetElementDescrP([System.Runtime.InteropServices.In] int NewElementDescrP);

        /// <summary>
        /// Unlike HasXData, it takes no application name, so it answers for all extended data on
        /// the element at once.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743952)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();

        [System.Runtime.InteropServices.DispId (1610743953)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();

        /// <summary>
        /// The result is an untyped array, unlike the XDatum record array from GetXData. Callers
        /// cast its elements themselves.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743954)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();

        /// <summary>
        /// The pivot is In only. The three angles are passed as separate doubles, one per axis,
        /// while RotateAboutZ takes a single angle.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743957)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Rotate([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.In] double AboutX, [System.Runtime.InteropServices.In] double AboutY, [System.Runtime.InteropServices.In] double AboutZ);

        [System.Runtime.InteropServices.DispId (1610743958)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RotateAboutZ([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.In] double Angle);

        /// <summary>
        /// The factors are given per axis here, while ScaleUniform below takes one factor. Both
        /// scale about the Origin point, which is passed In only.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743959)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleAll([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.In] double XFactor, [System.Runtime.InteropServices.In] double YFactor, [System.Runtime.InteropServices.In] double ZFactor);

        [System.Runtime.InteropServices.DispId (1610743960)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ScaleUniform([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.In] double ScaleFactor);

        /// <summary>
        /// Three points fix a plane only when they are not collinear. Mirror below takes two points
        /// instead of three.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743961)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror3d([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d PlanePoint1, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d PlanePoint2, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d PlanePoint3);

        [System.Runtime.InteropServices.DispId (1610743962)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Mirror([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Point2);

        /// <summary>
        /// The picture comes back as a raw IUnknown typed as object. Callers must cast it to a
        /// concrete COM interface before using it. DrawBackGround defaults to false at the call
        /// site.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743964)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        object GetPicture([System.Runtime.InteropServices.In] int Width, [System.Runtime.InteropServices.In] int Height, [System.Runtime.InteropServices.In] bool DrawBackGround = false);

        /// <summary>
        /// The result is marshalled as an interface pointer to the display path type.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743965)]
        [System.Runtime.InteropServices.TypeLibFunc (64)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN._DisplayPath GetDisplayPath();

        /// <summary>
        /// Like GetTags, it returns an untyped array whose element type comes from the native
        /// SAFEARRAY.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743967)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetContainingNamedGroups();

        /// <summary>
        /// Only Locked is required. TraverseType defaults to msdMemberTraverseCopy and NewTraversal
        /// to true, and both defaults are compiled into each caller. The result is an enumerator
        /// interface, not an array.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743968)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.In] bool Locked, [System.Runtime.InteropServices.In] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.In] bool NewTraversal = true);

        /// <summary>
        /// FileName is marshalled as a BSTR. Width, Height and the false background default match
        /// GetPicture, so the same sizes can be passed to either call.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743973)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawToFile([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.In] int Width, [System.Runtime.InteropServices.In] int Height, [System.Runtime.InteropServices.In] bool DrawBackGround = false);

        /// <summary>
        /// This method returns the same BsplineCurve interface type that UpdateFromBsplineCurve
        /// accepts, so an extracted curve can be passed straight back to it.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743982)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.BsplineCurve ExtractBsplineCurve();

        [System.Runtime.InteropServices.DispId (1610743983)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateFromBsplineCurve([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.BsplineCurve Curve);

        /// <summary>
        /// Pairs with UpdateFromInterpolationCurve the same way ExtractBsplineCurve pairs with
        /// UpdateFromBsplineCurve, sharing one interface type.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743984)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.InterpolationCurve ExtractInterpolationCurve();

        [System.Runtime.InteropServices.DispId (1610743985)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UpdateFromInterpolationCurve([System.Runtime.InteropServices.In][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.InterpolationCurve Curve);

        /// <summary>
        /// Unlike ProjectPointOnPerpendicular, every argument here is In only, so none comes back
        /// changed. It also takes an extra BiasPoint.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743988)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular1([System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d BiasPoint, [System.Runtime.InteropServices.In] ref MicroStationDGN.Matrix3d Rotation);

        /// <summary>
        /// ForWriting is a bool marshalled as VARIANT_BOOL, like the other bool parameters on this
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743989)]
        [System.Runtime.InteropServices.TypeLibFunc (64)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _Validate([System.Runtime.InteropServices.In] bool ForWriting);

        /// <summary>
        /// DatabaseType is required here, unlike in GetDatabaseLinks. MSLinkNumber and EntityNumber
        /// carry Optional without default values, so omitting them passes 0. The int result comes
        /// from the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743990)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.In] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional()] int MSLinkNumber, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Optional()] int EntityNumber);

        /// <summary>
        /// Tolerance goes as a double. The vertices come back as a SAFEARRAY of Point3d records, as
        /// in the intersection calls.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743991)]
        [return: System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array ConstructVertexList([System.Runtime.InteropServices.In] double Tolerance);

        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the marshaller assigns them after the call
        /// whatever they held before. ViewSpecifier is an object marshalled as a VARIANT, so it can
        /// carry any VARIANT-compatible value. It is not optional and must always be supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743992)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PartialDelete([System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial1, [System.Runtime.InteropServices.Out()][System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial2, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Point2, [System.Runtime.InteropServices.In] ref MicroStationDGN.Point3d Selector, [System.Runtime.InteropServices.MarshalAs (System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);

        [System.Runtime.InteropServices.DispId (1610743993)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reverse();

        /// <summary>
        /// The signature is identical to ProjectPointOnPerpendicular, but the DispId differs, so
        /// late-bound callers reach a different native member. Point and Rotation are again In and
        /// Out.
        /// </summary>
        [System.Runtime.InteropServices.DispId (1610743994)]
        [System.Runtime.CompilerServices.MethodImpl (System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d ProjectPointOnPerpendicular2([System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.In][System.Runtime.InteropServices.Out()] ref MicroStationDGN.Matrix3d Rotation);
    }
}
#pragma warning restore
