/*
 * Exposes a COM interface for complex shape elements so that .NET code can drive the host
 * application's object model through a runtime callable wrapper. The interface has no managed
 * implementation. The CLR forwards each call to the underlying COM object and marshals arguments
 * and results as the attributes on each parameter and return value describe. The members cover raw
 * element data, geometric transforms, tags, extended data keyed by application name, database
 * links, user attributes, measurements, vertices, fill patterns, Boolean shape operations, point
 * projection and rendering. Callers hold one wrapper object and call its members in any order the
 * COM object accepts; the wrapper keeps no state of its own.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    
    
    /// <summary>
    /// ComImport means an existing COM object implements this interface, not managed code. The GUID
    /// is the interface ID the runtime passes to QueryInterface when a COM object is cast to this
    /// type, so changing it makes every cast to this interface fail.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("A8A527DD-1732-4811-A4B4-F628D3D9CBE7")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _ComplexShapeElement {
        
        /// <summary>
        /// InternalCall, repeated on each member, tells the CLR that the runtime supplies the body
        /// by routing the call to the COM object. pVal is passed by reference and marked In and
        /// Out, so the caller's int is sent in and then holds whatever the callee wrote back. Size
        /// is passed by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void _GetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Same parameter shape as _GetElementData: an In/Out int by reference plus a by-value
        /// Size. Any value the callee writes into pVal is therefore visible to the caller after the
        /// call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void _SetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Takes no arguments and returns nothing. Its only observable effect is on the state of
        /// the COM object behind the wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// Returns the copy through the general _Element interface, not this one. To use it as a
        /// complex shape again, cast it, which makes the runtime call QueryInterface with this
        /// interface's GUID. If the object does not support it, the cast throws
        /// InvalidCastException.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName together with the let_ prefix marks this as a property-put accessor that C#
        /// exposes as a plain method, so callers invoke let_LineStyle(style) directly. The
        /// LineStyle argument travels as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void let_LineStyle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// The matrix is passed by reference but marked In only, unlike the In/Out structs taken by
        /// Move or set_Vertex.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        void Transform([System.Runtime.InteropServices.InAttribute()] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is passed by reference with In and Out, so any change the callee makes to the
        /// point is visible in the caller's variable afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        void Move([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Offset);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// When DrawMode is omitted, C# supplies msdDrawingModeNormal, so Redraw() and
        /// Redraw(MsdDrawingMode.msdDrawingModeNormal) send the same argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        void Redraw([System.Runtime.InteropServices.InAttribute()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// The return type carries no MarshalAs element type, so this declaration does not fix the
        /// element type. Callers read the result through System.Array and cast each element.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        System.Array GetTags();
        
        /// <summary>
        /// The TagSet goes in as an interface pointer. The result is a System.Array whose element
        /// type this declaration leaves open, as with GetTags.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        System.Array AddTags([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        void DeleteAllTags();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        void DeleteTagSet([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// ApplicationName is sent as a BSTR, and a null C# string becomes a null BSTR that the COM
        /// object interprets. The result is a SAFEARRAY of XDatum records, so every element of the
        /// returned System.Array is an XDatum value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is passed by reference with In and Out as a SAFEARRAY of XDatum records. After
        /// the call, the caller's variable may refer to a different array than the one passed in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        void DeleteXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// In COM interop a bool return marshals as VARIANT_BOOL by default. Any nonzero result
        /// from the COM object therefore arrives as true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        bool HasXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        void AddDatabaseLink([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional with no default value. Omitting it makes C# pass
        /// default(MsdDatabaseLinkage), and omitting EntityNumber passes 0. For example,
        /// GetDatabaseLinks() sends those two values.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        /// <summary>
        /// Same optional parameters as GetDatabaseLinks, with the same values sent when they are
        /// omitted, but the result is reduced to a single VARIANT_BOOL.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// AttributeID is a plain int that selects which user data entry is written. The DataBlock
        /// goes in as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        void AddUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock AttributeData);
        
        /// <summary>
        /// Reads the data stored under AttributeID and returns it as a System.Array whose element
        /// type this declaration leaves open.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID);
        
        /// <summary>
        /// Both Index and the return value are 16-bit shorts, unlike the 32-bit AttributeID. An
        /// index above 32767 cannot be expressed here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] short Index);
        
        /// <summary>
        /// Returns a plain double computed by the COM object. No arguments are needed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
        double Area();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743920)]
        double Perimeter();
        
        /// <summary>
        /// Returns Point3d by value, so the caller receives its own copy of the struct and changing
        /// it does not affect the element.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        Point3d Centroid();
        
        /// <summary>
        /// Shares its DispId with set_Vertex, so the two form one indexed property that IDispatch
        /// callers reach under a single ID. Here it is read, and set_Vertex writes it, with both
        /// taking the same Index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743924)]
        Point3d get_Vertex([System.Runtime.InteropServices.InAttribute()] int Index);
        
        /// <summary>
        /// The new vertex is passed by reference with In and Out, so the caller's Point3d may hold
        /// a changed value once the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743924)]
        void set_Vertex([System.Runtime.InteropServices.InAttribute()] int Index, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d pVal);
        
        /// <summary>
        /// ClosedElement goes in as an _Element interface pointer. The shapes that result come back
        /// as an ElementEnumerator, so callers walk them rather than receive an array. The
        /// intersection and union members below follow the same pattern.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743926)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetDifferenceShapes([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element ClosedElement);
        
        /// <summary>
        /// Answers through VARIANT_BOOL whether a pattern is present. Use it before GetPattern if
        /// the caller needs to know.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743927)]
        bool HasPattern();
        
        /// <summary>
        /// Same argument and result shape as GetDifferenceShapes: one closed _Element in, an
        /// ElementEnumerator of result shapes out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743928)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetIntersectionShapes([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element ClosedElement);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743932)]
        void RemovePattern();
        
        /// <summary>
        /// Same argument and result shape as GetDifferenceShapes and GetIntersectionShapes.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743933)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapes([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element ClosedElement);
        
        /// <summary>
        /// Returns the pattern as an interface pointer wrapped in a runtime callable wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743934)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        Pattern GetPattern();
        
        /// <summary>
        /// Rotation is passed by reference with In and Out, so the caller's Matrix3d may be updated
        /// by the callee.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
        void SetPattern([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pattern Pattern, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Like SetPattern, but it also takes PatternOrigin by reference. Both structs are In and
        /// Out, so either may come back changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743936)]
        void SetPatternWithOrigin([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Pattern Pattern, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d PatternOrigin, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Returns the components as an ElementEnumerator interface pointer rather than a
        /// SAFEARRAY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743937)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetSubElements();
        
        /// <summary>
        /// Takes no input and reports its resulting elements through an ElementEnumerator.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743938)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator Drop();
        
        /// <summary>
        /// Returns a SAFEARRAY of Point3d records, so each element of the System.Array is a
        /// Point3d. Rotation is In and Out by reference, unlike the Matrix parameter of
        /// GetIntersectionPointsOnIntersector.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743939)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPoints([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Intersector, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Same result type as GetIntersectionPoints, but the matrix is marked In only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743940)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetIntersectionPointsOnIntersector([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Intersector, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Matrix);
        
        /// <summary>
        /// Point and Rotation are both passed by reference with In and Out. The projected point
        /// comes back as the return value, separate from the Point argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743941)]
        Point3d ProjectPointOnPerpendicular([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Takes a second point, ClosePoint, In and Out by reference, while Rotation is In only.
        /// The result is returned as a new Point3d.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743942)]
        Point3d ProjectPointOnTangent([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d ClosePoint, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Point is In and Out by reference; the distance comes back as a double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743943)]
        double DistanceAtPoint([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point);
        
        /// <summary>
        /// Works the other way from DistanceAtPoint: a double distance in, a Point3d by value out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743944)]
        Point3d PointAtDistance([System.Runtime.InteropServices.InAttribute()] double Distance);
        
        /// <summary>
        /// Same parameter shape as _GetElementData and _SetElementData, an In/Out int by reference
        /// plus a by-value Size.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
        void _DetachElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Returns an int. Detach is Optional with no default value, so omitting it makes C# pass
        /// false: MdlElementDescrP() and MdlElementDescrP(false) send the same argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743969)]
        int MdlElementDescrP([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool Detach);
        
        /// <summary>
        /// Takes a single int by value and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
        void MdlSetElementDescrP([System.Runtime.InteropServices.InAttribute()] int NewElementDescrP);
        
        /// <summary>
        /// Unlike HasXData, this takes no application name and reports through VARIANT_BOOL across
        /// all names.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743973)]
        bool HasAnyXData();
        
        /// <summary>
        /// Takes no application name, in contrast to DeleteXData, which removes entries for one
        /// name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        void DeleteAllXData();
        
        /// <summary>
        /// The returned System.Array has no declared element type. Its entries are meant to serve
        /// as ApplicationName arguments to GetXData, SetXData, DeleteXData and HasXData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot is passed by reference but marked In only. The three angles go by value as
        /// doubles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743978)]
        void Rotate([System.Runtime.InteropServices.InAttribute()] ref Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double AboutX, [System.Runtime.InteropServices.InAttribute()] double AboutY, [System.Runtime.InteropServices.InAttribute()] double AboutZ);
        
        /// <summary>
        /// Same Pivot handling as Rotate, with a single angle instead of three.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743979)]
        void RotateAboutZ([System.Runtime.InteropServices.InAttribute()] ref Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double Angle);
        
        /// <summary>
        /// Origin is In only by reference, and each axis gets its own factor. ScaleAll(ref o, 2, 2,
        /// 2) sends the same factors that ScaleUniform(ref o, 2) supplies as one value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743980)]
        void ScaleAll([System.Runtime.InteropServices.InAttribute()] ref Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double XFactor, [System.Runtime.InteropServices.InAttribute()] double YFactor, [System.Runtime.InteropServices.InAttribute()] double ZFactor);
        
        /// <summary>
        /// Sends a single factor, ScaleFactor, in place of ScaleAll's three per-axis factors.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
        void ScaleUniform([System.Runtime.InteropServices.InAttribute()] ref Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double ScaleFactor);
        
        /// <summary>
        /// Takes three points, each by reference and In only, that define the mirror plane.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743982)]
        void Mirror3d([System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint1, [System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint2, [System.Runtime.InteropServices.InAttribute()] ref Point3d PlanePoint3);
        
        /// <summary>
        /// Takes two points, each by reference and In only, one fewer than Mirror3d.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        void Mirror([System.Runtime.InteropServices.InAttribute()] ref Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point2);
        
        /// <summary>
        /// Returns the picture as an IUnknown pointer typed as object, so callers must cast it to
        /// whatever interface they need. DrawBackGround defaults to false when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture([System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// Returns an interface pointer to a _DisplayPath.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743986)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        /// <summary>
        /// Returns a System.Array whose element type this declaration leaves open.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743988)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Only Locked must be given. GetRelatedElements(true) sends msdMemberTraverseCopy and true
        /// for NewTraversal, because C# fills in the declared defaults.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743989)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.InAttribute()] bool Locked, [System.Runtime.InteropServices.InAttribute()] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.InAttribute()] bool NewTraversal = true);
        
        /// <summary>
        /// FileName goes as a BSTR, and Width and Height go as ints. DrawBackGround defaults to
        /// false, as in GetPicture.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743994)]
        void DrawToFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// Elements is a SAFEARRAY of IDispatch pointers to _Element, passed by reference with In
        /// and Out, so the caller's array variable may be replaced. Template goes in as an
        /// interface pointer. FillMode defaults to msdFillModeUseActive when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744002)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapesFromRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Template, [System.Runtime.InteropServices.InAttribute()] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        
        /// <summary>
        /// Same parameter marshaling and FillMode default as GetUnionShapesFromRegion.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744003)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetIntersectionShapesFromRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Template, [System.Runtime.InteropServices.InAttribute()] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        
        /// <summary>
        /// Same parameter marshaling and FillMode default as the other two region members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744004)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetDifferenceShapesFromRegion([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Template, [System.Runtime.InteropServices.InAttribute()] MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        
        /// <summary>
        /// Adds a BiasPoint to the projection inputs. Unlike ProjectPointOnPerpendicular, all three
        /// structs here are In only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744007)]
        Point3d ProjectPointOnPerpendicular1([System.Runtime.InteropServices.InAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] ref Point3d BiasPoint, [System.Runtime.InteropServices.InAttribute()] ref Matrix3d Rotation);
        
        /// <summary>
        /// Takes ForWriting as a VARIANT_BOOL and returns nothing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744008)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Validate([System.Runtime.InteropServices.InAttribute()] bool ForWriting);
        
        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional with no default values, so
        /// RemoveDatabaseLink(type) passes 0 for both. The int result comes straight from the COM
        /// object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744009)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.InAttribute()] MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int MSLinkNumber, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int EntityNumber);
        
        /// <summary>
        /// Tolerance goes by value. The result is a SAFEARRAY of Point3d records, so each element
        /// is a Point3d.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744010)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array ConstructVertexList([System.Runtime.InteropServices.InAttribute()] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the caller supplies no input for them and
        /// they are assigned by the call. ViewSpecifier is marshaled as UnmanagedType.Struct, which
        /// sends the object as a VARIANT. The three points are In only by reference.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744011)]
        void PartialDelete([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial1, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial2, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref Point3d Point2, [System.Runtime.InteropServices.InAttribute()] ref Point3d Selector, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
        
        /// <summary>
        /// Takes no arguments and returns nothing. It acts only on the element behind the wrapper.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744012)]
        void Reverse();
        
        /// <summary>
        /// Has the same parameter list and In/Out marking as ProjectPointOnPerpendicular but its
        /// own DispId. The two are separate interface entries with their own slots, not overloads
        /// of one method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610744013)]
        Point3d ProjectPointOnPerpendicular2([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref Matrix3d Rotation);
    }
}
