/*
 * Declares a COM-imported class with no managed bodies: every method is an extern InternalCall
 * stub, so the runtime forwards each call through the _BsplineSurface and BsplineSurface
 * interfaces to the COM object registered under the Guid above. The members cover a B-spline
 * surface's poles, knots, weights and boundaries; building it from curves, sections, networks or
 * points; evaluating points, derivatives, distances and ray hits; and editing or copying it. Bulk
 * data crosses the boundary as SAFEARRAYs, several typed as Point2d or Point3d records, and most
 * struct arguments travel by ref in both directions. No fields are declared, so all surface state
 * lives in the COM object.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///The managed class implementation for the MicroStationDGN BsplineSurfaceClass.
    ///</summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D44F309B-FEFA-4A13-9B51-51AE390BB8BE")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class BsplineSurfaceClass : _BsplineSurface, BsplineSurface {
        /// <summary>
        /// Flagged restricted and hidden, so type-library browsers and late-bound callers normally
        /// don't list it. One int is marshalled by reference in both directions alongside the Size
        /// count, and how the COM side uses Size is not visible from this declaration.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void _GetSurfaceData(
                        [In()] [Out()] ref int pVal, 
                        [In()] int Size);
        
        /// <summary>
        /// Getter half of an indexed Pole property; SpecialName together with the DispId shared
        /// with set_Pole lets COM-aware languages present the pair as one property. Indices are
        /// given V first, then U, the same order the weight accessors use.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern Point3d get_Pole(
                        [In()] int VIndex, 
                        [In()] int UIndex);
        
        /// <summary>
        /// The new pole comes last and is passed by ref as [In][Out], so the caller must supply an
        /// assignable Point3d variable, and that variable may be written back when the call
        /// returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        public virtual extern void set_Pole(
                        [In()] int VIndex, 
                        [In()] int UIndex, [In()] [Out()] ref Point3d Point3d);
        
        /// <summary>
        /// The MarshalAs attribute fixes the returned SAFEARRAY as VT_RECORD elements of Point3d,
        /// so the managed System.Array holds Point3d values that callers cast when reading; the
        /// array's rank and bounds come from the COM side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        public virtual extern System.Array GetPoles();
        
        /// <summary>
        /// Uses the same Point3d record marshalling as GetPoles, but by ref with [In][Out], so the
        /// array is sent in and the caller's Array reference can be replaced by whatever the COM
        /// side passes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743831)]
        public virtual extern void SetPoles(
                        [In()] [Out()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref System.Array Poles);
        
        /// <summary>
        /// Reads a single knot by Index from the V direction; the getter and set_VKnot share a
        /// DispId so they form one indexed property under late binding.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        public virtual extern double get_VKnot([In()] int Index);
        
        /// <summary>
        /// Writes one V knot; unlike set_Pole, the value is a plain double passed by value, so
        /// nothing is copied back to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743838)]
        public virtual extern void set_VKnot(
                        [In()] int Index, 
                        [In()] double Double);
        
        /// <summary>
        /// No MarshalAs attribute pins an element type here, unlike GetPoles, so the returned array
        /// holds whatever element type the COM side puts in its SAFEARRAY.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        public virtual extern System.Array GetUKnots();
        
        /// <summary>
        /// Takes the knot array by ref with [In][Out], so after the call the caller's variable may
        /// refer to an array returned by the COM side rather than the one passed in.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743841)]
        public virtual extern void SetUKnots([In()] [Out()] ref System.Array UKnots);
        
        /// <summary>
        /// Counterpart of GetUKnots for the V direction, with the same unpinned element type.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        public virtual extern System.Array GetVKnots();
        
        /// <summary>
        /// Same by-ref, two-way marshalling as SetUKnots, applied to the V-direction knots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743843)]
        public virtual extern void SetVKnots([In()] [Out()] ref System.Array VKnots);
        
        /// <summary>
        /// Weight accessor indexed V first, then U, matching get_Pole, so the same index pair
        /// addresses a pole and its weight.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        public virtual extern double get_Weight(
                        [In()] int VIndex, 
                        [In()] int UIndex);
        
        /// <summary>
        /// Pairs with get_Weight under one DispId; the weight is passed by value as the last
        /// argument, so it is never written back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743845)]
        public virtual extern void set_Weight(
                        [In()] int VIndex, 
                        [In()] int UIndex, 
                        [In()] double Double);
        
        /// <summary>
        /// Returns all weights as a SAFEARRAY without a declared element type; compare GetPoles,
        /// whose elements are fixed as Point3d records.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743847)]
        public virtual extern System.Array GetWeights();
        
        /// <summary>
        /// Sends the weights by ref with [In][Out], so the caller's Array variable can be replaced
        /// on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        public virtual extern void SetWeights([In()] [Out()] ref System.Array Weights);
        
        /// <summary>
        /// Declared getter-only here; Index selects which boundary's count is read, and the value
        /// is an int computed on the COM side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743851)]
        public virtual extern int get_BoundCount([In()] int Index);
        
        /// <summary>
        /// Returns one boundary, chosen by Index, as a SAFEARRAY of Point2d records, so boundary
        /// points are two-dimensional, unlike the Point3d poles.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))]
        public virtual extern System.Array get_Bound([In()] int Index);
        
        /// <summary>
        /// Replaces the boundary at Index; the Point2d array goes by ref with [In][Out], so the
        /// caller's reference may change after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743853)]
        public virtual extern void set_Bound(
                        [In()] int Index, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] [In()] [Out()] ref System.Array Point2dArray);
        
        /// <summary>
        /// Takes no index, only a Point2d record array by ref; where the new boundary lands and how
        /// get_BoundCount changes is decided by the COM object.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743855)]
        public virtual extern void AddBound(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] [In()] [Out()] ref System.Array Points);
        
        /// <summary>
        /// Removes by position only; what happens for an Index out of range is decided on the COM
        /// side and surfaces to .NET callers as whatever exception the interop layer raises for the
        /// returned failure.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        public virtual extern void RemoveBoundAt([In()] int Index);
        
        /// <summary>
        /// The element is marshalled as a COM interface pointer via UnmanagedType.Interface, so any
        /// object implementing _Element can be handed over directly.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743859)]
        public virtual extern void FromElement(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// Both curves go across as interface pointers. Tolerance and ArcTolerance are optional; C#
        /// callers who omit them get -1 substituted at the call site, and that value is passed
        /// through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        public virtual extern void FromRailAndSweptSection(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Rail, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Section, 
                        [In()] double Tolerance = -1d, 
                        [In()] double ArcTolerance = -1d);
        
        /// <summary>
        /// FixedFrameY is a Point3d passed by ref, so it needs an assignable variable. The optional
        /// values default to ScaleX 1, ScaleY 1, SpinRadians 0 (an angle in radians) and Tolerance
        /// -1, in that order, so skipping an earlier one means naming the later ones.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743861)]
        public virtual extern void FromRailAndSweptRigidSection(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Rail, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Section, 
                        [In()] [Out()] ref Point3d FixedFrameY, 
                        [In()] double ScaleX = 1d, 
                        [In()] double ScaleY = 1d, 
                        [In()] double SpinRadians = 0d, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// LinearDirection is optional and defaults to msdBsplineSurfaceV when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743862)]
        public virtual extern void FromTwoBoundaryCurves(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Curve0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Curve1, 
                        [In()] MsdBsplineSurfaceDirection LinearDirection = MsdBsplineSurfaceDirection.msdBsplineSurfaceV);
        
        /// <summary>
        /// All four boundary curves are required interface pointers; none has a default, so every
        /// argument must be supplied.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        public virtual extern void FromFourBoundaryCurves(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve UCurve0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve UCurve1, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve VCurve0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve VCurve1);
        
        /// <summary>
        /// Sections has no MarshalAs attribute, so its element type is not pinned by this
        /// declaration. Defaults are LoftDirection V, LoftOrder 4, and true for both
        /// MakeCurvesCompatible and DerivativeContinuityAtSeam.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743864)]
        public virtual extern void FromCrossSections(
                        [In()] [Out()] ref System.Array Sections, 
                        [In()] MsdBsplineSurfaceDirection LoftDirection = MsdBsplineSurfaceDirection.msdBsplineSurfaceV, 
                        [In()] int LoftOrder = 4, 
                        [In()] bool MakeCurvesCompatible = true, 
                        [In()] bool DerivativeContinuityAtSeam = true);
        
        /// <summary>
        /// Radius, Height and Pitch have no defaults and follow the by-ref SectionFrame; only the
        /// trailing flags (each defaulting to true) and Tolerance (-1) may be left out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743865)]
        public virtual extern void FromHelicalRailAndSweptSection(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Section, 
                        [In()] [Out()] ref Transform3d SectionFrame, 
                        [In()] double Radius, 
                        [In()] double Height, 
                        [In()] double Pitch, 
                        [In()] bool ConstantPitch = true, 
                        [In()] bool RightHelix = true, 
                        [In()] bool RemoveKnots = true, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Both curve arrays and the Rotation matrix travel by ref with [In][Out], so each must be
        /// an assignable variable, and each may be updated on return; Tolerance defaults to -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        public virtual extern void FromNetwork(
                        [In()] [Out()] ref System.Array UCurves, 
                        [In()] [Out()] ref System.Array VCurves, 
                        [In()] [Out()] ref Matrix3d Rotation, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Hidden from type-library browsers. It takes the same arguments as
        /// ExtractIsoparametricCurve, except that here ParameterSpans has no MarshalAs attribute,
        /// whereas there it is pinned to Point2d records.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743867)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern System.Array ExtractIsoCurve(
                        [In()] [Out()] ref System.Array ParameterSpans, 
                        [In()] double Parameter, 
                        [In()] MsdBsplineSurfaceDirection Direction);
        
        /// <summary>
        /// The parameter pair goes in as a by-ref Point2d and the evaluated location comes back as
        /// the Point3d return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743868)]
        public virtual extern Point3d EvaluatePoint([In()] [Out()] ref Point2d Parameters);
        
        /// <summary>
        /// Weight comes before Parameters and is a by-ref slot, so the COM side can return a weight
        /// through it alongside the returned point.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        public virtual extern Point3d EvaluatePointWeight(
                        [In()] [Out()] ref double Weight, 
                        [In()] [Out()] ref Point2d Parameters);
        
        /// <summary>
        /// Tangents and Normal are by-ref structs, so the COM side can fill them in addition to
        /// returning the point at Parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743870)]
        public virtual extern Point3d EvaluatePointDerivatives1(
                        [In()] [Out()] ref FirstPartials3d Tangents, 
                        [In()] [Out()] ref Point3d Normal, 
                        [In()] [Out()] ref Point2d Parameters);
        
        /// <summary>
        /// Extends EvaluatePointDerivatives1 with a SecondPartials3d slot; the order is tangents,
        /// second partials, normal, then parameters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743871)]
        public virtual extern Point3d EvaluatePointDerivatives2(
                        [In()] [Out()] ref FirstPartials3d Tangents, 
                        [In()] [Out()] ref SecondPartials3d SecondPartials, 
                        [In()] [Out()] ref Point3d Normal, 
                        [In()] [Out()] ref Point2d Parameters);
        
        /// <summary>
        /// Returns the distance as a double, while ClosestPoint and ClosestParameters are by-ref
        /// slots for the matching location. FromPoint is by ref too, so even the query point must
        /// be an assignable variable; Tolerance defaults to -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743872)]
        public virtual extern double ComputeMinimumDistance(
                        [In()] [Out()] ref Point3d ClosestPoint, 
                        [In()] [Out()] ref Point2d ClosestParameters, 
                        [In()] [Out()] ref Point3d FromPoint, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Hidden from type-library browsers. BoreLine is a Ray3d passed by ref, Parameters is a
        /// by-ref Point2d, and the Point3d result is returned.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743873)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern Point3d ComputeBoresite(
                        [In()] [Out()] ref Point2d Parameters, 
                        [In()] [Out()] ref Ray3d BoreLine, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Parameters (Point2d records) and Points (Point3d records) are both two-way by-ref
        /// arrays, so either caller reference may be replaced when the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743874)]
        public virtual extern void ImprovePlankPath(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] [In()] [Out()] ref System.Array Parameters, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] [In()] [Out()] ref System.Array Points);
        
        /// <summary>
        /// Returns a separate BsplineSurface interface rather than changing this one in place; each
        /// span is passed as one Point2d by ref.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743875)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern BsplineSurface ExtractPatch(
                        [In()] [Out()] ref Point2d UParameterSpan, 
                        [In()] [Out()] ref Point2d VParameterSpan);
        
        /// <summary>
        /// Returns a new BsplineSurface interface. The distance is signed, and Tolerance defaults
        /// to -1 when omitted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743876)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern BsplineSurface Offset(
                        [In()] double SignedOffsetDistance, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// IntersectionParameters is pinned to Point2d records, while the two curve arrays are not
        /// pinned. All four order arguments default to 4, DerivativeContinuity to false and
        /// Tolerance to -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
        public virtual extern void FromNetworkWithIntersections(
                        [In()] [Out()] ref System.Array UCurves, 
                        [In()] [Out()] ref System.Array VCurves, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] [In()] [Out()] ref System.Array IntersectionParameters, 
                        [In()] int ULoftOrder = 4, 
                        [In()] int VLoftOrder = 4, 
                        [In()] int UTensorOrder = 4, 
                        [In()] int VTensorOrder = 4, 
                        [In()] bool DerivativeContinuity = false, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Points are pinned to Point3d records, Weights is not pinned, and PlaneFrame is a by-ref
        /// Transform3d. Defaults are 10 poles and order 4 in each direction, MaximizeAccuracy false
        /// and MinimizeMemory true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743878)]
        public virtual extern void FromWeightedPointsAndPlane(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] [In()] [Out()] ref System.Array Points, 
                        [In()] [Out()] ref System.Array Weights, 
                        [In()] [Out()] ref Transform3d PlaneFrame, 
                        [In()] int UPolesCount = 10, 
                        [In()] int VPolesCount = 10, 
                        [In()] int UOrder = 4, 
                        [In()] int VOrder = 4, 
                        [In()] bool MaximizeAccuracy = false, 
                        [In()] bool MinimizeMemory = true);
        
        /// <summary>
        /// Hidden from type-library browsers; returns the U knots as an array with no pinned
        /// element type, like GetUKnots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743879)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern System.Array GetFullUKnots();
        
        /// <summary>
        /// Hidden; takes the U knot array by ref with [In][Out], so the caller's reference may
        /// change after the call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743880)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetFullUKnots([In()] [Out()] ref System.Array UKnots);
        
        /// <summary>
        /// Hidden; V-direction counterpart of GetFullUKnots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743881)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern System.Array GetFullVKnots();
        
        /// <summary>
        /// Hidden; writes the full V knot array by ref, with the same two-way marshalling as
        /// SetFullUKnots.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743882)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void SetFullVKnots([In()] [Out()] ref System.Array UKnots);
        
        /// <summary>
        /// Direction chooses which parameter direction is affected; Parameter is optional and
        /// defaults to 0.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743883)]
        public virtual extern void Open(
                        [In()] MsdBsplineSurfaceDirection Direction, 
                        [In()] double Parameter = 0d);
        
        /// <summary>
        /// Takes only a direction, with no parameter value, unlike Open.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743884)]
        public virtual extern void Close([In()] MsdBsplineSurfaceDirection Direction);
        
        /// <summary>
        /// The surface to append is passed as an interface pointer along a required Direction;
        /// ForceContinuity and Reparametrize both default to true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743885)]
        public virtual extern void AppendSurface(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineSurface Surface, 
                        [In()] MsdBsplineSurfaceDirection Direction, 
                        [In()] bool ForceContinuity = true, 
                        [In()] bool Reparametrize = true);
        
        /// <summary>
        /// Takes no arguments and returns nothing, so its effect is visible only by reading poles,
        /// knots or weights back afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743886)]
        public virtual extern void MakeBezier();
        
        /// <summary>
        /// Returns a separate BsplineSurface interface; later calls on the returned object go to
        /// whatever COM object the server hands back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743887)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern BsplineSurface Copy();
        
        /// <summary>
        /// ParameterSpans is pinned to Point2d records and passed by ref; Parameter and Direction
        /// select the curve, and the result comes back as an array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743888)]
        public virtual extern System.Array ExtractIsoparametricCurve(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] [In()] [Out()] ref System.Array ParameterSpans, 
                        [In()] double Parameter, 
                        [In()] MsdBsplineSurfaceDirection Direction);
        
        /// <summary>
        /// Returns a bool, while IntersectionPoint and Parameters are by-ref slots for the hit. Ray
        /// is also by ref, and Tolerance defaults to -1.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        public virtual extern bool IntersectRay3d(
                        [In()] [Out()] ref Point3d IntersectionPoint, 
                        [In()] [Out()] ref Point2d Parameters, 
                        [In()] [Out()] ref Ray3d Ray, 
                        [In()] double Tolerance = -1d);
        
        /// <summary>
        /// Combines the point and weight arrays of FromWeightedPointsAndPlane with four boundary
        /// curves passed as interface pointers; the trailing defaults match that method: 10 poles,
        /// order 4, MaximizeAccuracy false, MinimizeMemory true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        public virtual extern void FromWeightedPointsAndBoundaries(
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] [In()] [Out()] ref System.Array Points, 
                        [In()] [Out()] ref System.Array Weights, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve UCurve0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve UCurve1, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve VCurve0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve VCurve1, 
                        [In()] int UPolesCount = 10, 
                        [In()] int VPolesCount = 10, 
                        [In()] int UOrder = 4, 
                        [In()] int VOrder = 4, 
                        [In()] bool MaximizeAccuracy = false, 
                        [In()] bool MinimizeMemory = true);
        
        /// <summary>
        /// All four curves are required interface pointers. NumSections and Tolerance default to -1
        /// and SkinDirection to U; of the five flags only ForceOrthogonality defaults to false, the
        /// rest to true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743891)]
        public virtual extern void FromRailsAndSweptSections(
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Rail0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Rail1, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Section0, 
                        [In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] BsplineCurve Section1, 
                        [In()] int NumSections = -1, 
                        [In()] double Tolerance = -1d, 
                        [In()] MsdBsplineSurfaceDirection SkinDirection = MsdBsplineSurfaceDirection.msdBsplineSurfaceU, 
                        [In()] bool RotateToRail = true, 
                        [In()] bool RotationAxisFromRail = true, 
                        [In()] bool ForceOrthogonality = false, 
                        [In()] bool ScaleToRail = true, 
                        [In()] bool ScaleUniformly = true);
    }
}
