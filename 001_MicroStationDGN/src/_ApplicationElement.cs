/*
 * Declares the managed COM view of a native element object, so .NET code can call it for type
 * tests, narrower interface views, symbology, geometry transforms, tags, XData, database links,
 * user attribute data and rendering. No member has a body. Each call goes through the runtime's
 * COM interop layer to the native object. Early-bound calls use the vtable slot given by
 * declaration order, and late-bound IDispatch calls use the DispId values. Many members come as an
 * Is* test followed by an As* getter that returns the same object through a narrower interface. No
 * member sets PreserveSig, so a failing HRESULT reaches the caller as an exception, not as a
 * return code.
 */
namespace Bentley.Interop.MicroStationDGN {
    
    
    /// <summary>
    /// ComImport means the interface is reached by casting a COM object, which runs QueryInterface
    /// with the GUID below. If that GUID differs from the native interface id, the cast fails with
    /// InvalidCastException. The type flags 4160 are FDual (64) plus FDispatchable (4096). With no
    /// InterfaceTypeAttribute the runtime treats the interface as dual, so the IUnknown and
    /// IDispatch slots come first and the members below fill the next vtable slots in order.
    /// Inserting, removing or reordering a member shifts every later slot, and early-bound calls
    /// then reach the wrong native method.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.GuidAttribute("F430C150-D66B-4082-9036-E98632DB34C2")]
    public interface _ApplicationElement {
        
        /// <summary>
        /// Function flags 65 are FRestricted (1) plus FHidden (64), so type browsers hide this
        /// method and automation clients are kept from it. pVal is marked both In and Out and
        /// passed by reference, so the native side gets the address of the caller's int and can
        /// read and write through it. Size goes by value beside it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _GetElementData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] 
                    ref int pVal, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    int Size);
        
        /// <summary>
        /// Same shape and flags as _GetElementData. Because pVal is again In and Out by reference,
        /// whatever the native side writes through the address is seen in the caller's variable
        /// once the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _SetElementData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] 
                    ref int pVal, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    int Size);
        
        /// <summary>
        /// Takes and returns nothing. The flag 64 hides it but, unlike the two data methods above,
        /// does not restrict it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// The Is* type tests share one pattern: a getter only, so they are read-only, and function
        /// flag 1024 (FNonBrowsable) on the getter hides them from property browsers. bool uses the
        /// default COM interface marshaling as VARIANT_BOOL, and the runtime converts it to a
        /// managed true or false.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        bool IsArcElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Read-only type test with no As* partner in this interface, so the answer is only a bool
        /// and no narrower view is handed out here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        bool IsBsplineCurveElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Type test with no As* getter after it, like the arc and B-spline curve tests above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        bool IsCellElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// This test is followed at once by AsChainableElement, which returns the same native
        /// object through the ChainableElement interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        bool IsChainableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// MarshalAs Interface makes the runtime wrap the returned COM pointer in a runtime
        /// callable wrapper typed as ChainableElement. The matching IsChainableElement test sits in
        /// the slot just before it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        ChainableElement AsChainableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Test paired with AsClosedElement below. Each of the two has its own DispId, one higher
        /// than the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        bool IsClosedElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns an interface pointer wrapped as ClosedElement, marshaled the same way as the
        /// other As* getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        ClosedElement AsClosedElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Test paired with AsComplexElement. Note that the complex shape and complex string tests
        /// after it have no As* getters of their own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsComplexElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Wraps the returned pointer as ComplexElement. The result is a separate managed wrapper,
        /// typed differently from the object this call was made on.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        ComplexElement AsComplexElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        bool IsComplexShapeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        bool IsComplexStringElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Type tests such as IsConeElement, IsCurveElement and IsDimensionElement only answer true
        /// or false and give no view of their own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        bool IsConeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        bool IsCurveElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        bool IsDimensionElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Test paired with AsDroppableElement, which directly follows it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        bool IsDroppableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the DroppableElement view, marshaled as an interface pointer like the other As*
        /// getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        DroppableElement AsDroppableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        bool IsEllipseElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// This test pairs with AsEllipticalElement, while IsEllipseElement just above it has no
        /// As* partner.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        bool IsEllipticalElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the EllipticalElement interface view of the same native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        EllipticalElement AsEllipticalElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Test paired with AsIntersectableElement below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        bool IsIntersectableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the IntersectableElement interface, wrapped by the runtime from the COM pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        IntersectableElement AsIntersectableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        bool IsLineElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        bool IsMultiLineElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Three related pairs follow: IsPlanarElement/AsPlanarElement, then
        /// IsPossiblyPlanarElement/AsPossiblyPlanarElement. Each test is read before its getter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        bool IsPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the PlanarElement view.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        PlanarElement AsPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        bool IsPossiblyPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the PossiblyPlanarElement view, a separate interface from PlanarElement with its
        /// own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        PossiblyPlanarElement AsPossiblyPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        bool IsShapeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        bool IsSharedCellElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        bool IsTextElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        bool IsTextNodeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Test paired with AsTraversableElement.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        bool IsTraversableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the TraversableElement view of the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        TraversableElement AsTraversableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        bool IsVertexList {
            [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Returns the VertexList view, marshaled as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        VertexList AsVertexList {
            [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Unlike the type tests, this getter has no TypeLibFunc flags, so it stays visible in
        /// browsers. It is read-only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
        bool IsValid {
            [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
            get;
        }
        
        /// <summary>
        /// Flags 1089 are FNonBrowsable (1024), FHidden (64) and FRestricted (1) together, the same
        /// set used on the *Source properties below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
        bool IsFromMasterModel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            get;
        }
        
        /// <summary>
        /// Hidden (64) but neither restricted nor marked non-browsable, unlike IsFromMasterModel
        /// just above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        bool IsFromAttachment {
            [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            get;
        }
        
        /// <summary>
        /// Read-only. The MsdElementType enum crosses the COM boundary as its underlying integer,
        /// and the runtime casts it to the enum without checking that the value is a named member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
        MsdElementType Type {
            [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
            get;
        }
        
        /// <summary>
        /// Returns an _Element interface, not _ApplicationElement, so callers get a new runtime
        /// callable wrapper and need a cast to reach this interface's members on the copy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// The DispId sits on the accessors, not on the property. The getter, the setter and
        /// let_LineStyle below all carry 1610743869, so late-bound callers tell them apart by
        /// invoke kind, while early-bound calls use three separate vtable slots.
        /// </summary>
        LineStyle LineStyle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// SpecialName marks this as an accessor-style method. C# code calls it directly with a
        /// LineStyle argument, apart from assignments to the LineStyle property, even though both
        /// reach the same DispId.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void let_LineStyle(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// LineStyleSource, ColorSource and LineWeightSource each pair a symbology value with an
        /// MsdValueSource. Both accessors carry flags 1089, so they are hidden, restricted and
        /// non-browsable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
        MsdValueSource LineStyleSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read/write int with no range check on the managed side. Any int is passed to the native
        /// object, and if the native side rejects it the failing HRESULT surfaces as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743873)]
        int Color {
            [System.Runtime.InteropServices.DispIdAttribute(1610743873)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743873)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Companion of Color, hidden from browsers and restricted like LineStyleSource.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
        MsdValueSource ColorSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read/write int like Color. The value is forwarded unchanged to the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
        int LineWeight {
            [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Companion of LineWeight, with the same hidden, restricted and non-browsable flags on
        /// both accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
        MsdValueSource LineWeightSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1089)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Plain read/write int forwarded to the native element, with no flags on either accessor.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743881)]
        int GraphicGroup {
            [System.Runtime.InteropServices.DispIdAttribute(1610743881)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743881)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read/write enum. Any MsdElementClass value, named or not, is passed through as its
        /// integer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743883)]
        MsdElementClass Class {
            [System.Runtime.InteropServices.DispIdAttribute(1610743883)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743883)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read/write, unlike IsModified and IsNew just below, which have only getters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743885)]
        bool IsLocked {
            [System.Runtime.InteropServices.DispIdAttribute(1610743885)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743885)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Read-only state flag reported by the native object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
        bool IsModified {
            [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
        bool IsNew {
            [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
            get;
        }
        
        /// <summary>
        /// The Transform3d struct is passed by reference but marked In only, so the marshaler does
        /// not copy changes back to the caller. The parameter shares its name with its type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        void Transform(
                    [System.Runtime.InteropServices.InAttribute()] 
                    ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked In and Out, so values the native side writes into the Point3d are
        /// copied back into the caller's variable after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        void Move(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] 
                    ref Point3d Offset);
        
        /// <summary>
        /// Read-only and non-browsable. The Range3d struct is returned by value, so changing the
        /// returned copy does not change the element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
        Range3d Range {
            [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743892)]
        bool IsComponentElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743892)]
            get;
        }
        
        /// <summary>
        /// Returns a DLong struct. ID64 further down returns the identifier as a plain 64-bit long.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743893)]
        DLong ID {
            [System.Runtime.InteropServices.DispIdAttribute(1610743893)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Takes no arguments. Errors reported by the native side arrive as exceptions, since no
        /// PreserveSig is set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// The default msdDrawingModeNormal is compiled into each C# call site that omits DrawMode.
        /// Changing it here only affects callers that are recompiled.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        void Redraw(
                    [System.Runtime.InteropServices.InAttribute()] 
                    MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// Read-only test that can be checked before GetTags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743896)]
        bool HasAnyTags {
            [System.Runtime.InteropServices.DispIdAttribute(1610743896)]
            get;
        }
        
        /// <summary>
        /// Returns a SAFEARRAY converted to System.Array. Unlike GetXData, no element type is
        /// declared, so callers must cast each element themselves.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        System.Array GetTags();
        
        /// <summary>
        /// The TagSet goes in as an interface pointer, and the result comes back as an untyped
        /// System.Array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        System.Array AddTags(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        void DeleteAllTags();
        
        /// <summary>
        /// Takes the TagSet to remove as an interface pointer, the same way AddTags takes it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        void DeleteTagSet(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// The BSTR result is converted to a managed string by the marshaler, which then frees the
        /// native BSTR. The same holds for URLTitle below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743904)]
        string URL {
            [System.Runtime.InteropServices.DispIdAttribute(1610743904)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743905)]
        string URLTitle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743905)]
            [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The result is marshaled as a SAFEARRAY of VT_RECORD entries whose record type is XDatum,
        /// so each element arrives as an XDatum struct. ApplicationName, passed as a BSTR, selects
        /// which application's data is read.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is In and Out by reference. The array is sent as a SAFEARRAY of XDatum records,
        /// and whatever array the native side leaves in the parameter is marshaled back, so the
        /// caller's variable may then refer to a different array instance.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        void SetXData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref System.Array NewXData);
        
        /// <summary>
        /// Keyed by the same ApplicationName BSTR as GetXData, SetXData and HasXData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        void DeleteXData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// Same ApplicationName key as GetXData. It returns a VARIANT_BOOL converted to bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        bool HasXData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// LinkToAdd is passed as an interface pointer to the native side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        void AddDatabaseLink(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType has OptionalAttribute with no default value, so a C# caller that omits it
        /// passes default(MsdDatabaseLinkage), the enum's zero value. An omitted EntityNumber is
        /// compiled as 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        System.Array GetDatabaseLinks(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()] 
                    MsdDatabaseLinkage DatabaseType, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    int EntityNumber = 0);
        
        /// <summary>
        /// Takes the same two filter parameters with the same omission rules as GetDatabaseLinks,
        /// and returns a bool instead of an array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        bool HasAnyDatabaseLinks(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()] 
                    MsdDatabaseLinkage DatabaseType, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    int EntityNumber = 0);
        
        /// <summary>
        /// Takes no arguments. Unlike RemoveDatabaseLink near the end, it has no filter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// AttributeID is a plain int, and the DataBlock payload goes in as an interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        void AddUserAttributeData(
                    [System.Runtime.InteropServices.InAttribute()]
                    int AttributeID, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock AttributeData);
        
        /// <summary>
        /// Returns an untyped System.Array for the given AttributeID, read by the same id that
        /// AddUserAttributeData writes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        System.Array GetUserAttributeData(
                    [System.Runtime.InteropServices.InAttribute()]
                    int AttributeID);
        
        /// <summary>
        /// Index is a 16-bit short, so values above 32767 cannot be expressed. The short result
        /// comes back directly as the method's return value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        short DeleteUserAttributeData(
                    [System.Runtime.InteropServices.InAttribute()]
                    int AttributeID, 
                    [System.Runtime.InteropServices.InAttribute()]
                    short Index);
        
        /// <summary>
        /// Another group of read-only, non-browsable type tests, none of which has an As* partner.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
        bool IsAuxiliaryCoordinateSystemElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
        bool IsTagElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        bool IsSharedCellDefinitionElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
        bool IsSavedViewElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Read-only enum, converted from its integer without validation, like Type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
        MsdElementSubtype Subtype {
            [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
            get;
        }
        
        /// <summary>
        /// Read-only with no TypeLibFunc flags, so browsers show it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
        bool IsGraphical {
            [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743932)]
        int ApplicationID {
            [System.Runtime.InteropServices.DispIdAttribute(1610743932)]
            get;
        }
        
        /// <summary>
        /// GetApplicationData and SetApplicationData both move the data as a DataBlock interface
        /// pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743933)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        DataBlock GetApplicationData();
        
        /// <summary>
        /// The DataBlock argument is an In interface pointer. Any change on the native side shows
        /// through that object, not through the parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743934)]
        void SetApplicationData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] DataBlock ApplicationData);
        
        /// <summary>
        /// Read-only int, next to FilePosition. Both have getters only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
        int CacheIndex {
            [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743937)]
        int FilePosition {
            [System.Runtime.InteropServices.DispIdAttribute(1610743937)]
            get;
        }
        
        /// <summary>
        /// 64-bit form of the identifier, marked non-browsable, beside the DLong-based ID above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743938)]
        long ID64 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743938)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Same signature as _GetElementData, with pVal In and Out by reference and Size by value,
        /// but flagged only hidden (64), not restricted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743939)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _DetachElementData(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OutAttribute()] 
                    ref int pVal, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    int Size);
        
        /// <summary>
        /// Detach has OptionalAttribute on a bool, so a C# caller that omits it passes false. The
        /// descriptor comes back as a 32-bit int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743940)]
        int MdlElementDescrP(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()] 
                    bool Detach);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743941)]
        bool IsPointStringElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743941)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Hidden (64). It takes the descriptor as a 32-bit int, matching the return type of
        /// MdlElementDescrP.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743943)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void MdlSetElementDescrP(
                    [System.Runtime.InteropServices.InAttribute()]
                    int NewElementDescrP);
        
        /// <summary>
        /// Takes no application name, unlike HasXData, so it reports on all XData of the element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743944)]
        bool HasAnyXData();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743945)]
        void DeleteAllXData();
        
        /// <summary>
        /// Returns an untyped array of names, which can then be passed as ApplicationName to
        /// GetXData, HasXData or DeleteXData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743946)]
        System.Array GetXDataApplicationNames();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743947)]
        bool IsApplicationElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743947)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// Pivot is passed by reference but marked In only. The three angles are plain doubles, and
        /// their unit is not stated in this declaration.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743949)]
        void Rotate(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Pivot, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double AboutX, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double AboutY, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double AboutZ);
        
        /// <summary>
        /// Single-angle form of Rotate, with the same In-only Pivot reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743950)]
        void RotateAboutZ(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Pivot, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double Angle);
        
        /// <summary>
        /// The per-axis factors go in as three doubles. For example, 2, 2, 2 has the same factors
        /// as ScaleUniform with 2 about the same Origin.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743951)]
        void ScaleAll(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Origin, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double XFactor, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double YFactor, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double ZFactor);
        
        /// <summary>
        /// One factor for all axes. Origin is passed by reference but not copied back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743952)]
        void ScaleUniform(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Origin, 
                    [System.Runtime.InteropServices.InAttribute()]
                    double ScaleFactor);
        
        /// <summary>
        /// Three In-only points are passed for the mirror plane.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743953)]
        void Mirror3d(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d PlanePoint1, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d PlanePoint2, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d PlanePoint3);
        
        /// <summary>
        /// Two-point form of mirroring, with both points In-only references.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743954)]
        void Mirror(
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Point1, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Point2);
        
        /// <summary>
        /// The result is marshaled as IUnknown into an object, so callers get an untyped runtime
        /// callable wrapper and must cast it to an interface it supports. DrawBackGround defaults
        /// to false when omitted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743956)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture(
                    [System.Runtime.InteropServices.InAttribute()]
                    int Width, 
                    [System.Runtime.InteropServices.InAttribute()]
                    int Height, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    bool DrawBackGround = false);
        
        /// <summary>
        /// Hidden (64). It returns a _DisplayPath interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743957)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        /// <summary>
        /// Read-only, hidden (64) but not marked non-browsable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
        bool IsLinear {
            [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
            get;
        }
        
        /// <summary>
        /// Returns an untyped System.Array, which callers must cast element by element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743959)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked has no default and must always be given. Omitted TraverseType and NewTraversal
        /// are compiled as msdMemberTraverseCopy and true. The result is an ElementEnumerator
        /// interface wrapper.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements(
                    [System.Runtime.InteropServices.InAttribute()]
                    bool Locked, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    bool NewTraversal = true);
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743961)]
        bool IsNamedGroupElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743961)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
        bool IsBsplineSurfaceElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1024)))]
            get;
        }
        
        /// <summary>
        /// FileName goes as a BSTR, and Width and Height as ints. DrawBackGround defaults to false
        /// in C# callers, as in GetPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
        void DrawToFile(
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, 
                    [System.Runtime.InteropServices.InAttribute()]
                    int Width, 
                    [System.Runtime.InteropServices.InAttribute()]
                    int Height, 
                    [System.Runtime.InteropServices.InAttribute()] 
                    bool DrawBackGround = false);
        
        /// <summary>
        /// Read/write flag with no TypeLibFunc flags on either accessor, like IsSnappable and
        /// InDisplaySet below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
        bool IsHidden {
            [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
        bool IsSnappable {
            [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
        bool InDisplaySet {
            [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
            get;
            [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// System.DateTime is marshaled as an OLE Automation DATE, a double counting days, and the
        /// runtime converts it to a DateTime on return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
        System.DateTime DateLastModified {
            [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
            get;
        }
        
        /// <summary>
        /// Hidden (64). ForWriting goes as a VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Validate(
                    [System.Runtime.InteropServices.InAttribute()]
                    bool ForWriting);
        
        /// <summary>
        /// DatabaseType is required. MSLinkNumber and EntityNumber have OptionalAttribute without
        /// defaults, so omitting them in C# passes 0 for each. The int result is returned directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        int RemoveDatabaseLink(
                    [System.Runtime.InteropServices.InAttribute()]
                    MsdDatabaseLinkage DatabaseType, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()] 
                    int MSLinkNumber, 
                    [System.Runtime.InteropServices.InAttribute()]
                    [System.Runtime.InteropServices.OptionalAttribute()] 
                    int EntityNumber);
        
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD entries typed as Point3d, so each element arrives
        /// as a Point3d struct. Tolerance is a plain double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743976)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array ConstructVertexList(
                    [System.Runtime.InteropServices.InAttribute()] 
                    double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out interface pointers, so the runtime wraps whatever the
        /// native side returns as _Element, or leaves null if it returns none. The three points are
        /// In-only references. ViewSpecifier is marshaled as UnmanagedType.Struct, meaning a
        /// VARIANT, so it accepts any value the marshaler can convert and must always be supplied.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        void PartialDelete(
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial1, 
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out _Element Partial2, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Point1, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Point2, 
                    [System.Runtime.InteropServices.InAttribute()]
                    ref Point3d Selector, 
                    [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
    }
}
