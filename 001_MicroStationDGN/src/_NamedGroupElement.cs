/*
 * Declares the managed view of a COM dual interface for a named group element. Calls made through
 * it go to the COM object behind a runtime callable wrapper, and nothing here holds state or runs
 * code of its own. The members cover element-type tests with matching interface accessors,
 * symbology and status properties, and geometric edits. They also cover attached data (tags,
 * XData, database links, user attribute blocks) and group settings for membership, selection and
 * change propagation. Early-bound calls reach the object by vtable slot in declaration order, so
 * member order must keep matching the COM type.
 */
namespace Bentley.Interop.MicroStationDGN {
    /// <summary>
    /// ComImport means no managed class implements this interface: the runtime reaches the
    /// unmanaged object through QueryInterface with the Guid below. The type flags declare it dual
    /// (vtable plus IDispatch), dispatchable and non-extensible, so late-bound callers find only
    /// the members listed here.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((System.Runtime.InteropServices.TypeLibTypeFlags)((int)System.Runtime.InteropServices.TypeLibTypeFlags.FDual | (int)System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | (int)System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable))]
    [System.Runtime.InteropServices.GuidAttribute("D28E6B85-E351-46CC-9582-0884C10FB73A")]
    public interface _NamedGroupElement {
        /// <summary>
        /// pVal is passed by reference and marked In and Out, so the callee receives the address of
        /// the caller's int and may write back through it. Size is passed by value alongside it.
        /// FRestricted and FHidden keep the method out of object browsers and mark it as not meant
        /// for macro-language callers, though managed code can still call it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _GetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// The marshaling is identical to _GetElementData: pVal by reference with In and Out, plus
        /// a Size value. The caller's int may therefore come back changed, and what the callee does
        /// with the referenced storage is decided by the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _SetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Takes and returns nothing, so any effect stays inside the COM object. The method is
        /// hidden from browsers but, unlike the two methods above, not restricted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _Synchronize();
        
        /// <summary>
        /// This and the other Is... flags below are read-only. The property's DispId repeats on its
        /// get accessor because COM exposes the getter as a property-get with that same id.
        /// FNonBrowsable hides a member from property browsers only, and it stays callable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        bool IsArcElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Through this block the DispIds step by two after every Is... flag that has no As...
        /// accessor. Each id must stay equal to the id in the COM type, since a mismatched DispId
        /// sends dispatch calls to a different member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        bool IsBsplineCurveElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Each read is a fresh call to the COM object through the wrapper; no value is cached on
        /// the managed side, so repeated reads cost repeated calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        bool IsCellElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Pairs with AsChainableElement below. In this interface each As... accessor directly
        /// follows its Is... flag and takes the next DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        bool IsChainableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns a ChainableElement marshaled as a COM interface pointer. The caller receives a
        /// wrapper typed to that interface and does not need to cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        ChainableElement AsChainableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pairs with AsClosedElement, in the same flag-then-accessor layout as the chainable pair
        /// above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        bool IsClosedElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// The MarshalAs on the return value sits on the getter, because only the accessor has a
        /// return value to describe.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        ClosedElement AsClosedElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pairs with AsComplexElement. ComplexElement is a separate interface from this one, so
        /// none of its members are declared here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        bool IsComplexElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns the ComplexElement view as an interface pointer, in the same form as the other
        /// As... accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        ComplexElement AsComplexElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// This flag and IsComplexStringElement below have no As... accessors; each only reports a
        /// bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        bool IsComplexShapeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        bool IsComplexStringElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// IsConeElement, IsCurveElement and IsDimensionElement follow the bool-only pattern, each
        /// under its own odd DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        bool IsConeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
        bool IsCurveElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743829)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        bool IsDimensionElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Pairs with AsDroppableElement below, one DispId apart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        bool IsDroppableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// DroppableElement comes back as an interface pointer. The caller owns a reference to that
        /// wrapper like any other COM object returned here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
        DroppableElement AsDroppableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743834)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// IsEllipseElement and IsEllipticalElement are distinct members with different DispIds.
        /// Only the elliptical flag has an As... partner.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        bool IsEllipseElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        bool IsEllipticalElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns an EllipticalElement interface reference, marshaled the same way as the other
        /// As... accessors.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        EllipticalElement AsEllipticalElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pairs with AsIntersectableElement below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        bool IsIntersectableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns an IntersectableElement interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        IntersectableElement AsIntersectableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// IsLineElement and IsMultiLineElement are separate bool-only reads with no accessor
        /// partner.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        bool IsLineElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        bool IsMultiLineElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Pairs with AsPlanarElement. IsPossiblyPlanarElement further down is a separate flag with
        /// its own DispId, and nothing here relates the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        bool IsPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns a PlanarElement interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        PlanarElement AsPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pairs with AsPossiblyPlanarElement below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        bool IsPossiblyPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns a PossiblyPlanarElement interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        PossiblyPlanarElement AsPossiblyPlanarElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// IsShapeElement, IsSharedCellElement, IsTextElement and IsTextNodeElement are bool-only
        /// flags, each one DispId gap after the last.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
        bool IsShapeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743849)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        bool IsSharedCellElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        bool IsTextElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        bool IsTextNodeElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Pairs with AsTraversableElement below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        bool IsTraversableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns a TraversableElement interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        TraversableElement AsTraversableElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Pairs with AsVertexList. ConstructVertexList near the end of the interface instead
        /// returns points directly as an array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        bool IsVertexList {
            [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Returns a VertexList interface reference rather than the points themselves.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        VertexList AsVertexList {
            [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
        }
        
        /// <summary>
        /// Unlike the type flags above, IsValid carries no browse flag, so it appears in object
        /// browsers. Like every property here, its value is answered by the COM object on each
        /// read.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
        bool IsValid {
            [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
            get;
        }
        
        /// <summary>
        /// The getter is restricted, hidden and non-browsable all at once, the strictest flag set
        /// used in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
        bool IsFromMasterModel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Only hidden, not restricted or non-browsable. DispId 1610743864 is not used before Type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        bool IsFromAttachment {
            [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
            get;
        }
        
        /// <summary>
        /// MsdElementType is an enum, passed as its underlying integer. A value the enum does not
        /// name still arrives as a valid enum variable, just without a member name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
        MsdElementType Type {
            [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
            get;
        }
        
        /// <summary>
        /// Returns the copy typed as _Element, not _NamedGroupElement. To use group members on it,
        /// cast the wrapper to _NamedGroupElement; that makes the runtime call QueryInterface, and
        /// the cast throws InvalidCastException if the object does not support the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// This property has no DispId of its own. Its accessors share an id with let_LineStyle
        /// below, because COM allows one property id to carry several put forms.
        /// </summary>
        LineStyle LineStyle {
            // The getter returns the line style as an interface pointer wrapped for managed use.
            [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            get;
            
            // This setter is the by-reference assignment form (Set in Visual Basic) and passes the
            // LineStyle as an interface pointer.
            [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// let_LineStyle is the by-value put form (Let in Visual Basic) of the same property.
        /// SpecialName marks it as accessor-like. It has its own vtable slot after the property, so
        /// it must stay in this position even though C# code usually assigns through LineStyle.
        /// </summary>
        [System.Runtime.CompilerServices.SpecialName]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void let_LineStyle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Both accessors are restricted, hidden and non-browsable. Reading or writing the source
        /// is a separate call from reading or writing LineStyle itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
        MsdValueSource LineStyleSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Color, LineWeight and GraphicGroup are plain ints passed by value in both directions.
        /// Any range check on them happens in the COM object, not here.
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
        /// Follows the same restricted, hidden, non-browsable pattern as LineStyleSource. Its
        /// getter and setter share one DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
        MsdValueSource ColorSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Int read and write. Any limit on the weight value is enforced, if at all, by the COM
        /// object.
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
        /// Source property for LineWeight, with the same flag set as the other ...Source
        /// properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
        MsdValueSource LineWeightSource {
            [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden | System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// An int with both accessors. Zero and negative values are passed through unchanged by the
        /// marshaler.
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
        /// Class is a legal member name because C# keywords are lowercase. MsdElementClass is
        /// passed as its integer value in both directions.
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
        /// Read and write, unlike IsModified and IsNew below, which have only getters.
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
        /// Read-only status. It and IsNew use adjacent DispIds with no setter ids between them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
        bool IsModified {
            [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
            get;
        }
        
        /// <summary>
        /// Read-only. Nothing on the managed side records when the element was created.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
        bool IsNew {
            [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
            get;
        }
        
        /// <summary>
        /// Transform3d is passed by reference and marked In only. C# callers must therefore pass an
        /// assignable variable with ref, not a literal or property value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        void Transform([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked both In and Out, so a value the callee writes back can reach the
        /// caller's variable. Callers should not assume Offset is unchanged after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        void Move([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point3d Offset);
        
        /// <summary>
        /// Range3d is a struct returned by value. Changing the returned copy does not alter the
        /// element, and a new call is needed to see updated bounds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
        MicroStationDGN.Range3d Range {
            [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// No browse flag, so the member is visible in object browsers, unlike most Is... flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743892)]
        bool IsComponentElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743892)]
            get;
        }
        
        /// <summary>
        /// Returns the DLong struct, while ID64 further down returns a long. They are separate COM
        /// members with their own DispIds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743893)]
        MicroStationDGN.DLong ID {
            [System.Runtime.InteropServices.DispIdAttribute(1610743893)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Takes no arguments. As no member here uses PreserveSig, a failing HRESULT from the COM
        /// object is thrown as a COMException or a mapped .NET exception rather than returned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// The default for DrawMode is compiled into each calling site. Callers that omit it pass
        /// msdDrawingModeNormal, and changing the default here affects only code compiled
        /// afterwards.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        void Redraw([System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdDrawingMode DrawMode = MicroStationDGN.MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// A read-only property, whereas the XData counterpart HasAnyXData below is a method and
        /// needs parentheses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743896)]
        bool HasAnyTags {
            [System.Runtime.InteropServices.DispIdAttribute(1610743896)]
            get;
        }
        
        /// <summary>
        /// Returns System.Array with no element type in the signature, so elements are whatever the
        /// COM array carries and callers cast them. DispId 1610743897 is not used.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        System.Array GetTags();
        
        /// <summary>
        /// Takes a TagSet as an interface pointer and returns a System.Array from the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        System.Array AddTags([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);
        
        /// <summary>
        /// Takes no set, while DeleteTagSet below limits the deletion to the TagSet passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        void DeleteAllTags();
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        void DeleteTagSet([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.TagSet TagSet);
        
        /// <summary>
        /// Read-only and marshaled as a BSTR. A null BSTR arrives as a null string rather than an
        /// empty one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743904)]
        string URL {
            [System.Runtime.InteropServices.DispIdAttribute(1610743904)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// Same BSTR marshaling as URL, read-only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743905)]
        string URLTitle {
            [System.Runtime.InteropServices.DispIdAttribute(1610743905)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
        }
        
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD whose user-defined type is XDatum, so elements
        /// arrive as XDatum structs. ApplicationName is sent as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        System.Array GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is passed by reference with In and Out as a SAFEARRAY of XDatum records. The
        /// caller must pass an array variable, which may refer to a different array after the call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))] ref System.Array NewXData);
        
        /// <summary>
        /// Keyed by ApplicationName like GetXData and SetXData. DeleteAllXData further down removes
        /// XData without a name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        void DeleteXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// Returns a bool for one application name. HasAnyXData asks the same without a name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        bool HasXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// Takes a DatabaseLink as an interface pointer and returns nothing, so failure shows only
        /// as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        void AddDatabaseLink([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional without a default value: C# callers that omit it pass
        /// default(MsdDatabaseLinkage), the enum's zero value. EntityNumber defaults to 0 at the
        /// call site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        System.Array GetDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        /// <summary>
        /// Takes the same optional parameters as GetDatabaseLinks, so omitting both sends the zero
        /// enum value and 0.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        bool HasAnyDatabaseLinks([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] int EntityNumber = 0);
        
        /// <summary>
        /// Takes no filter, unlike RemoveDatabaseLink near the end of the interface, which takes a
        /// linkage type and returns an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// AttributeID is an int and the data is a DataBlock interface pointer.
        /// GetUserAttributeData and DeleteUserAttributeData take the same id.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        void AddUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DataBlock AttributeData);
        
        /// <summary>
        /// Returns a System.Array for the given AttributeID, with its element type not stated in
        /// the signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID);
        
        /// <summary>
        /// Index and the result are short. C# callers holding an int index must cast it, and values
        /// beyond the short range cannot be passed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] short Index);
        
        /// <summary>
        /// IsAuxiliaryCoordinateSystemElement, IsTagElement, IsSharedCellDefinitionElement and
        /// IsSavedViewElement are bool-only, non-browsable flags, each one DispId gap after the
        /// last.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
        bool IsAuxiliaryCoordinateSystemElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743917)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
        bool IsTagElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743919)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        bool IsSharedCellDefinitionElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
        bool IsSavedViewElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// MsdElementSubtype is an enum passed as its integer. The DispIds jump from here to
        /// IsGraphical, and the id values must stay as declared.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
        MicroStationDGN.MsdElementSubtype Subtype {
            [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
            get;
        }
        
        /// <summary>
        /// A read-only bool with no browse flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
        bool IsGraphical {
            [System.Runtime.InteropServices.DispIdAttribute(1610743931)]
            get;
        }
        
        /// <summary>
        /// CacheIndex and FilePosition are read-only ints from the COM object; no other member here
        /// takes them back as input.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743932)]
        int CacheIndex {
            [System.Runtime.InteropServices.DispIdAttribute(1610743932)]
            get;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743934)]
        int FilePosition {
            [System.Runtime.InteropServices.DispIdAttribute(1610743934)]
            get;
        }
        
        /// <summary>
        /// A 64-bit long, unlike the DLong struct returned by ID. It is non-browsable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
        long ID64 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743935)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Marshaled like _GetElementData (pVal by reference In and Out plus Size), but flagged
        /// hidden only, not restricted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743936)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _DetachElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Detach is Optional with no default value, so C# callers that omit it pass false. The
        /// result is a plain int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743937)]
        int MdlElementDescrP([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] bool Detach);
        
        /// <summary>
        /// A non-browsable bool-only flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743938)]
        bool IsPointStringElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743938)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Hidden, takes a single int and returns nothing. It is the one setter-style partner of
        /// MdlElementDescrP.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743940)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void MdlSetElementDescrP([System.Runtime.InteropServices.InAttribute()] int NewElementDescrP);
        
        /// <summary>
        /// A method rather than a property, unlike HasAnyTags. It asks about XData for any
        /// application name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743941)]
        bool HasAnyXData();
        
        /// <summary>
        /// Clears XData without an application name. DeleteXData above removes one name at a time.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743942)]
        void DeleteAllXData();
        
        /// <summary>
        /// Returns the names as a System.Array; each name can then be passed to GetXData or
        /// HasXData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743943)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// A non-browsable bool-only flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743944)]
        bool IsApplicationElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743944)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// Pivot is passed by reference, In only, so it must be a variable. The three angles are
        /// doubles passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743946)]
        void Rotate([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double AboutX, [System.Runtime.InteropServices.InAttribute()] double AboutY, [System.Runtime.InteropServices.InAttribute()] double AboutZ);
        
        /// <summary>
        /// Takes one pivot and one angle. Rotate above takes three separate axis angles.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743947)]
        void RotateAboutZ([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Pivot, [System.Runtime.InteropServices.InAttribute()] double Angle);
        
        /// <summary>
        /// Applies three separate factors about Origin. ScaleUniform below applies one factor to
        /// every axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743948)]
        void ScaleAll([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double XFactor, [System.Runtime.InteropServices.InAttribute()] double YFactor, [System.Runtime.InteropServices.InAttribute()] double ZFactor);
        
        /// <summary>
        /// A single ScaleFactor. Origin is passed by reference, In only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743949)]
        void ScaleUniform([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Origin, [System.Runtime.InteropServices.InAttribute()] double ScaleFactor);
        
        /// <summary>
        /// Takes three points passed by reference, In only, where Mirror below takes two. All must
        /// be assignable variables.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743950)]
        void Mirror3d([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d PlanePoint1, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d PlanePoint2, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d PlanePoint3);
        
        /// <summary>
        /// Two reference points, In only, with the same ref rules as Mirror3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743951)]
        void Mirror([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Point2);
        
        /// <summary>
        /// Returns the result marshaled as IUnknown and typed object, so callers cast it to the
        /// interface they need. DrawBackGround defaults to false at the call site.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743953)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture([System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// Hidden, returns a _DisplayPath interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743954)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._DisplayPath GetDisplayPath();
        
        /// <summary>
        /// Hidden bool with no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743955)]
        bool IsLinear {
            [System.Runtime.InteropServices.DispIdAttribute(1610743955)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
            get;
        }
        
        /// <summary>
        /// Returns a System.Array, with element type not stated in the signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743956)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked has no default and must be passed. TraverseType and NewTraversal default to
        /// msdMemberTraverseCopy and true at the call site. The result is an ElementEnumerator
        /// interface reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743957)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetRelatedElements([System.Runtime.InteropServices.InAttribute()] bool Locked, [System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.InAttribute()] bool NewTraversal = true);
        
        /// <summary>
        /// A non-browsable bool flag placed among the later additions, not in the type-flag block
        /// at the top.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
        bool IsNamedGroupElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// A non-browsable bool-only flag.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        bool IsBsplineSurfaceElement {
            [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)))]
            get;
        }
        
        /// <summary>
        /// FileName is sent as a BSTR, and Width and Height as ints. DrawBackGround defaults to
        /// false in the calling code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743962)]
        void DrawToFile([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName, [System.Runtime.InteropServices.InAttribute()] int Width, [System.Runtime.InteropServices.InAttribute()] int Height, [System.Runtime.InteropServices.InAttribute()] bool DrawBackGround = false);
        
        /// <summary>
        /// IsHidden, IsSnappable and InDisplaySet are read and write bools, each a separate call to
        /// the COM object per get or set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
        bool IsHidden {
            [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
        bool IsSnappable {
            [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743967)]
        bool InDisplaySet {
            [System.Runtime.InteropServices.DispIdAttribute(1610743967)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743967)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// System.DateTime is marshaled from the COM DATE type. The property is read-only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743969)]
        System.DateTime DateLastModified {
            [System.Runtime.InteropServices.DispIdAttribute(1610743969)]
            get;
        }
        
        /// <summary>
        /// Description and Name are read and write BSTR strings. Assigning null sends a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
        string Description {
            [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743970)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Same BSTR marshaling as Description, with both accessors under one DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
        string Name {
            [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743972)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Read-only int. GetMembers below returns the members themselves as an array.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        int MembersCount {
            [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
            get;
        }
        
        /// <summary>
        /// TraverseType defaults to msdMemberTraverseCopy at the call site. UnselectElements below
        /// takes the same parameter and default.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743975)]
        void SelectElements([System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy);
        
        /// <summary>
        /// Mirrors SelectElements, with the same default traverse type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743976)]
        void UnselectElements([System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy);
        
        /// <summary>
        /// Returns a System.Array, with element type not stated in the signature.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743977)]
        System.Array GetMembers();
        
        /// <summary>
        /// Same parameter shape as GetRelatedElements. Locked is required because it comes before
        /// the optional parameters, which C# requires to come last.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743978)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetElements([System.Runtime.InteropServices.InAttribute()] bool Locked, [System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, [System.Runtime.InteropServices.InAttribute()] bool NewTraversal = true);
        
        /// <summary>
        /// Restricted and hidden, with pVal by reference In and Out plus Size, like
        /// _GetElementData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743980)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _GetNamedGroupElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// ClosedGroup, AllowFarReferences, AllowSelectMembers and Anonymous are read and write
        /// bools. Each get or set is a separate call with its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
        bool ClosedGroup {
            [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743981)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        bool AllowFarReferences {
            [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
        bool AllowSelectMembers {
            [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743987)]
        bool Anonymous {
            [System.Runtime.InteropServices.DispIdAttribute(1610743987)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743987)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The three DefaultMemberPropagation properties share the MsdChangePropagation enum type,
        /// and each has its own getter and setter ids.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743989)]
        MicroStationDGN.MsdChangePropagation DefaultMemberPropagationToOtherMembers {
            [System.Runtime.InteropServices.DispIdAttribute(1610743989)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743989)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743991)]
        MicroStationDGN.MsdChangePropagation DefaultMemberPropagationFromOtherMembers {
            [System.Runtime.InteropServices.DispIdAttribute(1610743991)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743991)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743993)]
        MicroStationDGN.MsdChangePropagation DefaultMemberPropagationToOtherGroups {
            [System.Runtime.InteropServices.DispIdAttribute(1610743993)]
            get;
            
            [System.Runtime.InteropServices.DispIdAttribute(1610743993)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Hidden. ForWriting is a bool passed by value, and the method returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743998)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((System.Runtime.InteropServices.TypeLibFuncFlags)(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)))]
        void _Validate([System.Runtime.InteropServices.InAttribute()] bool ForWriting);
        
        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional without defaults, so omitted values arrive as
        /// 0. DatabaseType must be given, and the result is an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743999)]
        int RemoveDatabaseLink([System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdDatabaseLinkage DatabaseType, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int MSLinkNumber, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] int EntityNumber);
        
        /// <summary>
        /// Tolerance is a double. The result is a SAFEARRAY of VT_RECORD Point3d, so elements
        /// arrive as Point3d structs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744000)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array ConstructVertexList([System.Runtime.InteropServices.InAttribute()] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out interface references, set by the call and possibly null.
        /// The three points are ref and In only. ViewSpecifier, typed object and marshaled as
        /// Struct, travels as a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610744001)]
        void PartialDelete([System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial1, [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial2, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Point2, [System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.Point3d Selector, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object ViewSpecifier);
    }
}
