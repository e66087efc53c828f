/*
 * Gives .NET code a typed view of a COM surface object, so it can read and write the object's
 * poles, knots, weights and 2D boundaries, build it from curves or points, evaluate it, and get
 * other surfaces from it. None of the methods has a managed body. The runtime forwards every call
 * to the COM object that implements the interface. Collections of points, knots and weights travel
 * as SAFEARRAYs, while single structs such as Point3d and Point2d are passed by reference. Many
 * builder methods take BsplineCurve or BsplineSurface interface pointers, so curves and surfaces
 * from the same library are combined through these calls.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// ComImport and the Guid bind this interface to an IID in the registered type library. Because
    /// the interface is dual, early-bound calls go through the vtable in the order the members are
    /// declared here, so members must not be reordered, inserted or removed. Late-bound IDispatch
    /// callers use the DispIds instead.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("D4067725-3690-404B-9AB9-ED4B0F0B3B2A")]
    public interface _BsplineSurface
    {
        /// <summary>
        /// TypeLibFunc 0x41 combines FRestricted and FHidden, so type-library browsers do not show
        /// this member and restricted clients cannot call it. The int is passed by reference, and
        /// Size is passed separately as a plain value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020000), TypeLibFunc(0x41)]
        void _GetSurfaceData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// get_Pole and set_Pole share DispId 0x60020014, so COM sees them as the getter and setter
        /// of one property. That property is indexed first by VIndex and then by UIndex, which is V
        /// before U.
        /// </summary>
        [SpecialName, DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d get_Pole([In] int VIndex, [In] int UIndex);
        /// <summary>
        /// The pole is passed by ref, so callers must pass an assigned Point3d variable, not an
        /// expression.
        /// </summary>
        [SpecialName, DispId(0x60020014), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Pole([In] int VIndex, [In] int UIndex, [In, Out] ref Point3d Point3d);
        /// <summary>
        /// The return is marshalled as a SAFEARRAY of Point3d records. A SAFEARRAY's bounds need
        /// not start at zero, so read them with GetLowerBound and GetUpperBound.
        /// </summary>
        [DispId(0x60020016), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array GetPoles();
        /// <summary>
        /// SetPoles declares the same Point3d record marshalling that GetPoles returns. Because the
        /// argument is [In, Out] by ref, the variable may hold a different Array after the call.
        /// </summary>
        [DispId(0x60020017), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles);
        /// <summary>
        /// VKnot is also a single COM property: get_VKnot and set_VKnot share DispId 0x6002001e and
        /// take one index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002001e)]
        double get_VKnot([In] int Index);
        [DispId(0x6002001e), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_VKnot([In] int Index, [In] double Double);
        /// <summary>
        /// GetUKnots, GetVKnots and GetWeights have no MarshalAs on their return, so the element
        /// type of each Array is whatever the COM side puts in the SAFEARRAY, and readers must cast
        /// elements accordingly.
        /// </summary>
        [DispId(0x60020020), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetUKnots();
        /// <summary>
        /// Like the other ref Array setters, the knot array is [In, Out], so the caller's variable
        /// may refer to a different Array after the call.
        /// </summary>
        [DispId(0x60020021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetUKnots([In, Out] ref Array UKnots);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020022)]
        Array GetVKnots();
        [DispId(0x60020023), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetVKnots([In, Out] ref Array VKnots);
        /// <summary>
        /// Weight uses the same VIndex-then-UIndex order as Pole, and its getter and setter share
        /// DispId 0x60020025.
        /// </summary>
        [SpecialName, DispId(0x60020025), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double get_Weight([In] int VIndex, [In] int UIndex);
        [DispId(0x60020025), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Weight([In] int VIndex, [In] int UIndex, [In] double Double);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020027)]
        Array GetWeights();
        [DispId(0x60020028), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetWeights([In, Out] ref Array Weights);
        /// <summary>
        /// get_BoundCount is an indexed property with a getter only, since no setter with DispId
        /// 0x6002002b is declared.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002002b)]
        int get_BoundCount([In] int Index);
        /// <summary>
        /// get_Bound and set_Bound share DispId 0x6002002d and exchange one boundary, chosen by
        /// Index, as a SAFEARRAY of Point2d records rather than the Point3d records used for poles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002d), SpecialName]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))]
        Array get_Bound([In] int Index);
        [DispId(0x6002002d), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Bound([In] int Index, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d)), In, Out] ref Array Point2dArray);
        /// <summary>
        /// AddBound takes a boundary in the same Point2d SAFEARRAY form that set_Bound accepts, and
        /// RemoveBoundAt below takes only an integer index.
        /// </summary>
        [DispId(0x6002002f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AddBound([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] ref Array Points);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020030)]
        void RemoveBoundAt([In] int Index);
        /// <summary>
        /// The element goes across as a COM interface pointer of type _Element
        /// (UnmanagedType.Interface).
        /// </summary>
        [DispId(0x60020033), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromElement([MarshalAs(UnmanagedType.Interface), In] _Element Element);
        /// <summary>
        /// Rail and Section are passed as interface pointers. When callers omit Tolerance or
        /// ArcTolerance, -1.0 is passed, and the managed side forwards that value unchanged.
        /// </summary>
        [DispId(0x60020034), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromRailAndSweptSection([MarshalAs(UnmanagedType.Interface), In] BsplineCurve Rail, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve Section, [In, Optional, DefaultParameterValue(-1.0)] double Tolerance, [Optional, In, DefaultParameterValue(-1.0)] double ArcTolerance);
        /// <summary>
        /// FixedFrameY is a required Point3d passed by ref and comes before the optional arguments.
        /// ScaleX and ScaleY default to 1.0, SpinRadians to 0.0 and Tolerance to -1.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020035)]
        void FromRailAndSweptRigidSection([In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Rail, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve Section, [In, Out] ref Point3d FixedFrameY, [Optional, DefaultParameterValue(1.0), In] double ScaleX, [Optional, DefaultParameterValue(1.0), In] double ScaleY, [DefaultParameterValue(0.0), Optional, In] double SpinRadians, [In, Optional, DefaultParameterValue(-1.0)] double Tolerance);
        /// <summary>
        /// LinearDirection defaults to msdBsplineSurfaceV and uses the same
        /// MsdBsplineSurfaceDirection type that Open, Close and the iso-curve extractors take.
        /// </summary>
        [DispId(0x60020036), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromTwoBoundaryCurves([In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Curve0, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Curve1, [Optional, In, DefaultParameterValue(MsdBsplineSurfaceDirection.msdBsplineSurfaceV)] MsdBsplineSurfaceDirection LinearDirection);
        /// <summary>
        /// FromFourBoundaryCurves takes four BsplineCurve pointers, two named for U and two for V,
        /// and has no optional arguments.
        /// </summary>
        [DispId(0x60020037), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromFourBoundaryCurves([MarshalAs(UnmanagedType.Interface), In] BsplineCurve UCurve0, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve UCurve1, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve VCurve0, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve VCurve1);
        /// <summary>
        /// Sections is a plain Array with no MarshalAs, passed by ref. If the optional arguments
        /// are omitted, LoftDirection is msdBsplineSurfaceV, LoftOrder is 4, and
        /// MakeCurvesCompatible and DerivativeContinuityAtSeam are both true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020038)]
        void FromCrossSections([In, Out] ref Array Sections, [DefaultParameterValue(MsdBsplineSurfaceDirection.msdBsplineSurfaceV), Optional, In] MsdBsplineSurfaceDirection LoftDirection, [Optional, In, DefaultParameterValue(4)] int LoftOrder, [In, Optional, DefaultParameterValue(true)] bool MakeCurvesCompatible, [Optional, In, DefaultParameterValue(true)] bool DerivativeContinuityAtSeam);
        /// <summary>
        /// SectionFrame is a Transform3d passed by ref, and Radius, Height and Pitch are required.
        /// ConstantPitch, RightHelix and RemoveKnots default to true, and Tolerance defaults to
        /// -1.0.
        /// </summary>
        [DispId(0x60020039), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromHelicalRailAndSweptSection([In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Section, [In, Out] ref Transform3d SectionFrame, [In] double Radius, [In] double Height, [In] double Pitch, [DefaultParameterValue(true), In, Optional] bool ConstantPitch, [DefaultParameterValue(true), Optional, In] bool RightHelix, [Optional, In, DefaultParameterValue(true)] bool RemoveKnots, [In, DefaultParameterValue(-1.0), Optional] double Tolerance);
        /// <summary>
        /// UCurves and VCurves are untyped Arrays passed by ref. Rotation is a Matrix3d passed by
        /// ref, and Tolerance again defaults to -1.0.
        /// </summary>
        [DispId(0x6002003a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromNetwork([In, Out] ref Array UCurves, [In, Out] ref Array VCurves, [In, Out] ref Matrix3d Rotation, [DefaultParameterValue(-1.0), Optional, In] double Tolerance);
        /// <summary>
        /// TypeLibFunc 0x40 is FHidden. The only difference from ExtractIsoparametricCurve below is
        /// that here ParameterSpans carries no Point2d record marshalling.
        /// </summary>
        [TypeLibFunc(0x40), DispId(0x6002003b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array ExtractIsoCurve([In, Out] ref Array ParameterSpans, [In] double Parameter, [In] MsdBsplineSurfaceDirection Direction);
        /// <summary>
        /// The parameter pair arrives as a Point2d passed by ref, and the result comes back as a
        /// Point3d. The other Evaluate methods keep Parameters as their last argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003c)]
        Point3d EvaluatePoint([In, Out] ref Point2d Parameters);
        /// <summary>
        /// The weight is an [In, Out] double placed before Parameters. The two Derivatives variants
        /// likewise put their FirstPartials3d, SecondPartials3d and Normal structs ahead of
        /// Parameters.
        /// </summary>
        [DispId(0x6002003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d EvaluatePointWeight([In, Out] ref double Weight, [In, Out] ref Point2d Parameters);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003e)]
        Point3d EvaluatePointDerivatives1([In, Out] ref FirstPartials3d Tangents, [In, Out] ref Point3d Normal, [In, Out] ref Point2d Parameters);
        [DispId(0x6002003f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d EvaluatePointDerivatives2([In, Out] ref FirstPartials3d Tangents, [In, Out] ref SecondPartials3d SecondPartials, [In, Out] ref Point3d Normal, [In, Out] ref Point2d Parameters);
        /// <summary>
        /// Returns a double, with ClosestPoint and ClosestParameters placed as [In, Out] refs
        /// before FromPoint. C# requires every ref argument to be definitely assigned before the
        /// call.
        /// </summary>
        [DispId(0x60020040), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double ComputeMinimumDistance([In, Out] ref Point3d ClosestPoint, [In, Out] ref Point2d ClosestParameters, [In, Out] ref Point3d FromPoint, [Optional, DefaultParameterValue(-1.0), In] double Tolerance);
        /// <summary>
        /// ComputeBoresite is hidden (0x40) and takes its line as a Ray3d by ref. IntersectRay3d
        /// below also takes a Ray3d, but it returns a bool.
        /// </summary>
        [DispId(0x60020041), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(0x40)]
        Point3d ComputeBoresite([In, Out] ref Point2d Parameters, [In, Out] ref Ray3d BoreLine, [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);
        /// <summary>
        /// Takes two SAFEARRAYs by ref, one of Point2d records and one of Point3d records, and both
        /// are marked In and Out.
        /// </summary>
        [DispId(0x60020042), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void ImprovePlankPath([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] ref Array Parameters, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d)), In, Out] ref Array Points);
        /// <summary>
        /// Returns a BsplineSurface interface pointer. The U span and the V span are each given as
        /// a Point2d passed by ref.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020043)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineSurface ExtractPatch([In, Out] ref Point2d UParameterSpan, [In, Out] ref Point2d VParameterSpan);
        /// <summary>
        /// SignedOffsetDistance is required and is forwarded with its sign. The result is returned
        /// as a BsplineSurface interface pointer.
        /// </summary>
        [DispId(0x60020044), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineSurface Offset([In] double SignedOffsetDistance, [Optional, DefaultParameterValue(-1.0), In] double Tolerance);
        /// <summary>
        /// Takes the U and V curve Arrays plus a Point2d SAFEARRAY of intersection parameters. All
        /// four order arguments default to 4, DerivativeContinuity defaults to false and Tolerance
        /// to -1.0.
        /// </summary>
        [DispId(0x60020045), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromNetworkWithIntersections([In, Out] ref Array UCurves, [In, Out] ref Array VCurves, [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d)), In, Out] ref Array IntersectionParameters, [Optional, In, DefaultParameterValue(4)] int ULoftOrder, [DefaultParameterValue(4), Optional, In] int VLoftOrder, [Optional, In, DefaultParameterValue(4)] int UTensorOrder, [Optional, In, DefaultParameterValue(4)] int VTensorOrder, [In, Optional, DefaultParameterValue(false)] bool DerivativeContinuity, [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);
        /// <summary>
        /// Points is a Point3d SAFEARRAY, while Weights has no MarshalAs. The defaults are 10 poles
        /// and order 4 in each direction, MaximizeAccuracy false and MinimizeMemory true.
        /// FromWeightedPointsAndBoundaries below uses the same defaults but takes four curves in
        /// place of PlaneFrame.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020046)]
        void FromWeightedPointsAndPlane([MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d)), In, Out] ref Array Points, [In, Out] ref Array Weights, [Out, In] ref Transform3d PlaneFrame, [In, Optional, DefaultParameterValue(10)] int UPolesCount, [DefaultParameterValue(10), In, Optional] int VPolesCount, [DefaultParameterValue(4), In, Optional] int UOrder, [DefaultParameterValue(4), Optional, In] int VOrder, [DefaultParameterValue(false), Optional, In] bool MaximizeAccuracy, [Optional, In, DefaultParameterValue(true)] bool MinimizeMemory);
        /// <summary>
        /// The four Full knot accessors are hidden (TypeLibFunc 0x40) and, like GetUKnots and
        /// GetVKnots, exchange untyped Arrays.
        /// </summary>
        [TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020047)]
        Array GetFullUKnots();
        [DispId(0x60020048), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFullUKnots([In, Out] ref Array UKnots);
        [DispId(0x60020049), TypeLibFunc(0x40), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array GetFullVKnots();
        [TypeLibFunc(0x40), DispId(0x6002004a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetFullVKnots([In, Out] ref Array UKnots);
        /// <summary>
        /// Both Open and Close take an MsdBsplineSurfaceDirection. Open's Parameter defaults to
        /// 0.0, and Close has no optional arguments.
        /// </summary>
        [DispId(0x6002004b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Open([In] MsdBsplineSurfaceDirection Direction, [Optional, DefaultParameterValue(0.0), In] double Parameter);
        [DispId(0x6002004c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Close([In] MsdBsplineSurfaceDirection Direction);
        /// <summary>
        /// The surface to append is passed as an interface pointer together with a direction, and
        /// ForceContinuity and Reparametrize both default to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004d)]
        void AppendSurface([MarshalAs(UnmanagedType.Interface), In] BsplineSurface Surface, [In] MsdBsplineSurfaceDirection Direction, [DefaultParameterValue(true), In, Optional] bool ForceContinuity, [DefaultParameterValue(true), Optional, In] bool Reparametrize);
        [DispId(0x6002004e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void MakeBezier();
        /// <summary>
        /// Returns a BsplineSurface interface pointer, the same return type as ExtractPatch and
        /// Offset.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002004f)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineSurface Copy();
        /// <summary>
        /// Here ParameterSpans is marshalled as Point2d records, while the returned Array has no
        /// MarshalAs, so the COM side sets its element type.
        /// </summary>
        [DispId(0x60020050), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Array ExtractIsoparametricCurve([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] ref Array ParameterSpans, [In] double Parameter, [In] MsdBsplineSurfaceDirection Direction);
        /// <summary>
        /// Returns a bool. IntersectionPoint and Parameters are [In, Out] refs placed before Ray,
        /// and Tolerance defaults to -1.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020051)]
        bool IntersectRay3d([In, Out] ref Point3d IntersectionPoint, [In, Out] ref Point2d Parameters, [In, Out] ref Ray3d Ray, [DefaultParameterValue(-1.0), Optional, In] double Tolerance);
        [DispId(0x60020052), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void FromWeightedPointsAndBoundaries([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Points, [In, Out] ref Array Weights, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve UCurve0, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve UCurve1, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve VCurve0, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve VCurve1, [In, Optional, DefaultParameterValue(10)] int UPolesCount, [Optional, DefaultParameterValue(10), In] int VPolesCount, [In, Optional, DefaultParameterValue(4)] int UOrder, [Optional, DefaultParameterValue(4), In] int VOrder, [In, Optional, DefaultParameterValue(false)] bool MaximizeAccuracy, [DefaultParameterValue(true), Optional, In] bool MinimizeMemory);
        /// <summary>
        /// Takes two rails and two sections as interface pointers. NumSections defaults to -1,
        /// Tolerance to -1.0, SkinDirection to msdBsplineSurfaceU and ForceOrthogonality to false.
        /// RotateToRail, RotationAxisFromRail, ScaleToRail and ScaleUniformly all default to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020053)]
        void FromRailsAndSweptSections([MarshalAs(UnmanagedType.Interface), In] BsplineCurve Rail0, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Rail1, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Section0, [MarshalAs(UnmanagedType.Interface), In] BsplineCurve Section1, [DefaultParameterValue(-1), Optional, In] int NumSections, [Optional, In, DefaultParameterValue(-1.0)] double Tolerance, [DefaultParameterValue(MsdBsplineSurfaceDirection.msdBsplineSurfaceU), Optional, In] MsdBsplineSurfaceDirection SkinDirection, [DefaultParameterValue(true), In, Optional] bool RotateToRail, [DefaultParameterValue(true), Optional, In] bool RotationAxisFromRail, [Optional, In, DefaultParameterValue(false)] bool ForceOrthogonality, [DefaultParameterValue(true), Optional, In] bool ScaleToRail, [Optional, In, DefaultParameterValue(true)] bool ScaleUniformly);
    }
}
