/*
 * Declares managed views of dual COM interfaces so .NET code can call a COM server's object model
 * directly. No member has a body. Each accessor and method is marked InternalCall with runtime
 * code, so the CLR's wrapper forwards the call to the COM object behind the interface named by its
 * Guid. Because the interfaces are dual, a call can go through the vtable, where slot order
 * follows member declaration order, or through IDispatch by DispId. Reordering or inserting
 * members therefore changes which native slot an early-bound call lands on. Points cross as
 * structs or as safe arrays of records, and the collection interfaces expose the standard
 * enumerator member so foreach works.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    /// <summary>
    /// The Guid must equal the interface ID the COM object answers in QueryInterface. Casting a COM
    /// object to this type throws InvalidCastException when the object does not implement that ID.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("D7D80FC6-7AA4-464A-BC78-0DD76372AFD4")]
    public interface _ExtendedInformation {
        
        /// <summary>
        /// The getter and setter share one DispId, so a late-bound caller reaches both through one
        /// dispatch member, told apart by the invoke kind (property get or put).
        /// </summary>
        [DispId(0x60020000)]
        MsdAttachMode AttachMode {
            [DispId(0x60020000)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            // [param: In()] marks the new value as input only, so nothing is copied back to the
            // caller after the put returns.
            [DispId(0x60020000)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// A bool on a COM interface marshals by default as VARIANT_BOOL, so true crosses as -1 and
        /// false as 0.
        /// </summary>
        [DispId(0x60020002)]
        bool IsSelected {
            [DispId(0x60020002)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020002)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(0x60020004)]
        bool SaveFullPath {
            [DispId(0x60020004)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020004)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// The string crosses as a BSTR. On get, the runtime turns the returned BSTR into a managed
        /// string and frees it; on set, it allocates a BSTR for the call and frees it afterwards.
        /// </summary>
        [DispId(0x60020006)]
        string LogicalName {
            [DispId(0x60020006)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020006)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(0x60020008)]
        string Description {
            [DispId(0x60020008)]
            [return: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020008)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("7A54FA94-6264-4310-91A5-4900B3553B4B")]
    public interface _Fence {
        
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Undefine();
        
        /// <summary>
        /// The default values are compiled into each calling site. Changing them here affects only
        /// callers that are recompiled, and a caller that omits both arguments sends false and
        /// true.
        /// </summary>
        [DispId(0x60020004)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        ElementEnumerator GetContents([In()] bool CloneElementsIfClipping=false, [In()] bool IncludeLockedElements=true);
        
        /// <summary>
        /// MarshalAs Interface means a raw interface pointer comes back, not a VARIANT. The runtime
        /// wraps it in a callable wrapper, or returns null if the pointer is null.
        /// </summary>
        [DispId(0x60020005)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        _Element CreateElement();
        
        /// <summary>
        /// When the argument is omitted, the call sends msdDrawingModeNormal.
        /// </summary>
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Draw([In()] MsdDrawingMode DrawMode=MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// TypeLibFunc(64) is the FHidden flag: the method is hidden from object browsers but can
        /// still be called normally.
        /// </summary>
        [DispId(0x60020008)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        
        /// <summary>
        /// ViewSpecifier crosses as a VARIANT, so any boxed value can be passed. Perimeter goes as
        /// a SAFEARRAY of Point2d records and is passed by ref with In and Out, so the array the
        /// callee leaves behind replaces the caller's reference. For example, a four-element
        /// Point2d[] goes out, and whatever array the callee sets is what the caller sees
        /// afterwards.
        /// </summary>
        [DispId(0x60020009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DefineFromViewPoints([In()] [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] ref System.Array Perimeter);
        
        /// <summary>
        /// Same marshaling as DefineFromViewPoints, but each record is a Point3d, so the array
        /// passed must hold Point3d elements.
        /// </summary>
        [DispId(0x6002000A)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void DefineFromModelPoints([In()] [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier, [In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref System.Array Perimeter);
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("AA62D673-391F-4959-B26B-BBA1434970B4")]
    public interface _Font {
        
        /// <summary>
        /// pVal is an in/out ref int, so the native side receives the address of the caller's int
        /// and may write through it. Size travels separately as a plain int.
        /// </summary>
        [DispId(0x60020000)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetFontData([In()] [Out()] ref int pVal, [In()] int Size);
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("57578970-B32A-43AE-8AD9-BB48EBF08951")]
    public interface _Fonts : System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler turns the server's
        /// IEnumVARIANT into a managed IEnumerator, which is what lets foreach walk the collection.
        /// TypeLibFunc(1088) combines FHidden and FNonBrowsable.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(1088)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f" +
            "11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// NamePattern crosses as a BSTR. The last parameter is marked Optional and passed as an
        /// interface pointer, and the result comes back as an interface pointer wrapped for managed
        /// use.
        /// </summary>
        [DispId(0x60020003)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Font Find([In()] MsdFontType Type, [In()] [MarshalAs(UnmanagedType.BStr)] string NamePattern, [In()] [Optional()] [MarshalAs(UnmanagedType.Interface)] Font PreviouslyFoundFont);
        
        [DispId(0x60020004)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("BA8E3BA9-D80E-4EE1-9163-9EDF3D3ED11C")]
    public interface _GeoReferenceInformation {
        
        /// <summary>
        /// Exposed as a get/set method pair instead of a property because the setter takes the
        /// struct by ref, which a C# property setter cannot declare. Both methods share a DispId,
        /// so they still address one COM property.
        /// </summary>
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d get_Origin();
        
        /// <summary>
        /// Point3d is passed by ref and In only, so the callee receives a pointer to the caller's
        /// struct but no changes are copied back.
        /// </summary>
        [DispId(0x60020000)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Origin([In()] ref Point3d Point3d);
        
        [DispId(0x60020002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point2d get_Extent();
        
        [DispId(0x60020002)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Extent([In()] ref Point2d Point2d);
        
        /// <summary>
        /// A double is blittable and crosses unchanged in both directions.
        /// </summary>
        [DispId(0x60020004)]
        double RotationAboutZ {
            [DispId(0x60020004)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020004)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(0x60020006)]
        double Affinity {
            [DispId(0x60020006)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x60020006)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        /// <summary>
        /// Follows the same get/set method pattern as Origin, with a Point2d returned by value and
        /// set through a ref parameter.
        /// </summary>
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point2d get_ScanningResolution();
        
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_ScanningResolution([In()] ref Point2d Point2d);
        
        /// <summary>
        /// A C# int is 32 bits, matching a COM long.
        /// </summary>
        [DispId(0x6002000A)]
        int GeotiffProjectionCS {
            [DispId(0x6002000A)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x6002000A)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
        
        [DispId(0x6002000C)]
        int GeotiffPCSLinearUnit {
            [DispId(0x6002000C)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [DispId(0x6002000C)]
            [param: In()]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            set;
        }
    }
    
    /// <summary>
    /// Unlike its neighbours, this interface lacks FNonExtensible, so its IDispatch side may answer
    /// members that the type description does not list.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("05515BE1-76C3-11D5-827F-0050DA59EDB6")]
    public interface _HatchPattern {
        
        [DispId(0x60020000)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetPatternData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        /// The line style is handed over as an interface pointer, not as a copied value.
        /// </summary>
        [DispId(0x60020009)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void let_LineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
    }
    
    /// <summary>
    /// The FHidden type flag keeps the whole interface out of object browsers. Calls to it work as
    /// usual.
    /// </summary>
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FHidden)]
    [Guid("0F3749D0-4A7C-418D-84C5-96D23815CB1E")]
    public interface _HitPath {
        
        [DispId(0x60020000)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetDisplayPathData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        /// The result comes back as a BSTR and is converted to a managed string.
        /// </summary>
        [DispId(0x60020002)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.BStr)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        string ToString();
        
        /// <summary>
        /// Depth is a plain int index. The element comes back as an interface pointer, or null when
        /// the pointer is null.
        /// </summary>
        [DispId(0x60020006)]
        [TypeLibFunc(64)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        _Element GetElementAt([In()] int Depth);
        
        /// <summary>
        /// Takes the same Depth index as GetElementAt, plus the element passed as an interface
        /// pointer.
        /// </summary>
        [DispId(0x60020007)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ReplaceElementAt([In()] int Depth, [In()] [MarshalAs(UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// Every argument has a default, so a bare Draw() sends msdDrawingModeNormal,
        /// msdViewMaskAllViews, a depth of 1 and msdDisplayPathDrawingPurposeNotSpecified. These
        /// defaults are baked in at each calling site.
        /// </summary>
        [DispId(0x6002000A)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Draw([In()] MsdDrawingMode DrawMode=MsdDrawingMode.msdDrawingModeNormal, [In()] MsdViewMask ViewMask=MsdViewMask.msdViewMaskAllViews, [In()] int BeginningAtDepth=1, [In()] MsdDisplayPathDrawingPurpose Purpose=MsdDisplayPathDrawingPurpose.msdDisplayPathDrawingPurposeNotSpecified);
        
        /// <summary>
        /// The returned struct is copied back by value. All three arguments are 32-bit ints passed
        /// in only.
        /// </summary>
        [DispId(0x6002000B)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        AssociationPoint GetKeypointAssociation([In()] int ReferenceVertex, [In()] int DistanceNumerator, [In()] int DistanceDenominator);
        
        /// <summary>
        /// The bool result crosses as VARIANT_BOOL and is converted to true or false.
        /// </summary>
        [DispId(0x6002000C)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Contains([In()] [MarshalAs(UnmanagedType.Interface)] _Element Element);
        
        [DispId(0x6002000D)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetHighlighted([In()] bool TurnOn);

        /// <summary>
        /// Uses the method-pair form because the setter takes Point3d by ref. Both methods share
        /// DispId 0x60020011.
        /// </summary>
        [DispId(0x60020011)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        Point3d get_HitPoint();

        [DispId(0x60020011)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void set_HitPoint([In()] ref Point3d pVal);
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("D47C8B4B-075B-4701-BD43-FAA6E780EB41")]
    public interface _InterpolationCurve {

        /// <summary>
        /// TypeLibFunc(65) combines FRestricted and FHidden. Restricted members are not meant to be
        /// reached from macro-level languages, though managed code can still call them through the
        /// vtable.
        /// </summary>
        [DispId(0x60020000)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetCurveData([In()] [Out()] ref int pVal, [In()] int Size);
        
        [DispId(0x6002000A)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d get_FitPoint([In()] int Index);
        
        /// <summary>
        /// Point3d is passed by ref with In and Out, so any change the callee makes to the struct
        /// is copied back into the caller's variable.
        /// </summary>
        [DispId(0x6002000A)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_FitPoint([In()] int Index, [In()] [Out()] ref Point3d Point3d);

        /// <summary>
        /// The result arrives as a System.Array built from a SAFEARRAY of Point3d records. Its rank
        /// and lower bound come from the SAFEARRAY, so check them before casting to Point3d[].
        /// </summary>
        [DispId(0x6002000C)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        System.Array GetFitPoints();
        
        /// <summary>
        /// The array travels in and out by ref, so the caller's reference may point to a different
        /// array after the call.
        /// </summary>
        [DispId(0x6002000D)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFitPoints([In()] [Out()] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref System.Array FitPoints);

        [DispId(0x6002000E)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d get_StartTangent();
        
        /// <summary>
        /// Like set_FitPoint, the struct is in/out, so the caller's Point3d may hold changed values
        /// when the call returns.
        /// </summary>
        [DispId(0x6002000E)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_StartTangent([In()] [Out()] ref Point3d Point3d);
        
        [DispId(0x60020010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d get_EndTangent();
        
        [DispId(0x60020010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_EndTangent([In()] [Out()] ref Point3d Point3d);
        
        [DispId(0x60020012)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        System.Array GetParameters();
        
        /// <summary>
        /// Returns an interface pointer wrapped for managed use; the returned object is a separate
        /// COM reference from this one.
        /// </summary>
        [DispId(0x60020013)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        InterpolationCurve Copy();
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("51186D24-E7EE-11D4-A8DE-00508B4D8FED")]
    public interface _Level {
        
        [DispId(0x60020000)]
        [TypeLibFunc(65)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _GetLevelData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        /// The line style is passed as an interface pointer through a let_-named method, and only
        /// input flows across.
        /// </summary>
        [DispId(0x60020010)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void let_ElementLineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

        [DispId(0x60020016)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void let_OverrideLineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

        /// <summary>
        /// AttributeID is passed as a 32-bit int, and the data comes back as a System.Array.
        /// </summary>
        [DispId(0x6002003A)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        System.Array GetUserAttributeData([In()] int AttributeID);
        
        /// <summary>
        /// The attribute data goes across as a DataBlock interface pointer, keyed by AttributeID.
        /// </summary>
        [DispId(0x6002003B)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddUserAttributeData([In()] int AttributeID, [In()] [MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);

        /// <summary>
        /// Both Index and the return value are 16-bit shorts, so values outside -32768 to 32767
        /// cannot be sent or received.
        /// </summary>
        [DispId(0x6002003C)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        short DeleteUserAttributeData([In()] int AttributeID, [In()] short Index);
        /// <summary>
        /// Its accessors take the next vtable slots after DeleteUserAttributeData, in declaration
        /// order.
        /// </summary>
        int ElementColor { get; set; }
    }
    
    [ComImport()]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    [Guid("A110FAE4-1C68-11D5-A919-00508B4D8FED")]
    public interface _Levels : System.Collections.IEnumerable {
        
        /// <summary>
        /// Same enumerator pattern as the font collection: DISPID_NEWENUM plus a marshaler that
        /// adapts IEnumVARIANT to IEnumerator for foreach.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(1088)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f" +
            "11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        new System.Collections.IEnumerator GetEnumerator();
        
        [DispId(0x60020003)]
        [TypeLibFunc(64)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Refresh();
        
        [DispId(0x60020007)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Rewrite();
        /// <summary>
        /// The key is typed object and crosses as a VARIANT, so one indexer accepts either a number
        /// or a string, for example levels[1] or levels["Name"]. How the COM object resolves the
        /// key is up to the server.
        /// </summary>
        Level this[object IndexOrName] { get; }
    }
}
