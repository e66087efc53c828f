/*
 * Wraps a native B-spline curve COM object as a .NET class whose members have no managed bodies.
 * Every method is an extern with a runtime-supplied implementation, so each call goes through COM
 * interop to the native object behind the class GUID. Callers read and write curve data (poles,
 * knots, weights) through array and indexed accessors, and build curves from other geometry. They
 * then evaluate, measure, intersect or reshape those curves. Struct and double arguments passed by
 * ref carry inputs in and can carry results back, and SAFEARRAY marshaling turns point arrays into
 * System.Array values and back.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with the Guid makes `new BsplineCurveClass()` create the native COM object for
    /// that class ID. ClassInterfaceType.None means no class interface is generated, so COM sees
    /// only the two interfaces listed. FCanCreate marks the type as creatable.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("D4F73CCD-200D-4B05-97D2-429F2C98B30A")]
    public class BsplineCurveClass : _BsplineCurve, BsplineCurve
    {
        /// <summary>
        /// Flagged restricted and hidden in the type library, so type browsers do not list it. pVal
        /// is sent in and read back after the call, while Size is input only.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(0x60020000)]
        public virtual extern void _GetCurveData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// get_Pole and set_Pole share one DispId, which is how COM models an indexed property as a
        /// getter and setter pair. Index goes straight to the native call, with no range check in
        /// managed code.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002000b)]
        public virtual extern Point3d get_Pole([In] int Index);
        /// <summary>
        /// The point is passed by ref to match the COM signature, so anything the native call
        /// writes back lands in the caller's variable.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0x6002000b)]
        public virtual extern void set_Pole([In] int Index, [In, Out] ref Point3d Point3d);
        /// <summary>
        /// The return attribute marshals a SAFEARRAY of Point3d records into a System.Array of
        /// Point3d values, so callers cast elements to Point3d.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000d)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        public virtual extern Array GetPoles();
        /// <summary>
        /// Uses the same Point3d record marshaling as GetPoles, so the Array passed in is expected
        /// to hold Point3d elements. Because it is ref, the marshaler may replace the caller's
        /// Array reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002000e)]
        public virtual extern void SetPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles);
        /// <summary>
        /// Unlike the pole accessors, the knot and weight arrays declare no MarshalAs, so they get
        /// the interop marshaler's default Array handling with no declared element type.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020013)]
        public virtual extern Array GetKnots();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020014)]
        public virtual extern void SetKnots([In, Out] ref Array Knots);
        /// <summary>
        /// Weight follows the same shared-DispId indexed-property pattern as Pole, with a double
        /// value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020016), SpecialName]
        public virtual extern double get_Weight([In] int Index);
        [DispId(0x60020016), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Weight([In] int Index, [In] double Double);
        [DispId(0x60020018), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern Array GetWeights();
        [DispId(0x60020019), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetWeights([In, Out] ref Array Weights);
        /// <summary>
        /// C# bakes these default values into each call site at compile time, so changing a default
        /// here reaches callers only after they are recompiled. A Tolerance of -1.0 is passed to
        /// the native method unchanged.
        /// </summary>
        [DispId(0x6002001c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void FromTangents([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Ray3d))] ref Array Tangents, [In] bool Cubic = false, [In] bool FitLengths = false, [In] MsdBsplineParametrizationType Parametrization = MsdBsplineParametrizationType.msdBsplineParametrizationChordLength, [In] bool Closed = false, [In] bool RemoveDuplicates = true, [In] double Tolerance = -1.0);
        /// <summary>
        /// Element is marshaled as a COM interface pointer, and the method returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001d)]
        public virtual extern void FromElement([In, MarshalAs(UnmanagedType.Interface)] _Element Element);
        /// <summary>
        /// StartPoint and Axis are passed by ref only to match the COM signature, and the native
        /// call may write back into them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002001e)]
        public virtual extern void Helix([In] double RadiusStart, [In] double RadiusEnd, [In, Out] ref Point3d StartPoint, [In, Out] ref Segment3d Axis, [In] double Pitch, [In] bool PitchAsTurnsCount = false, [In] double Tolerance = -1.0);
        [DispId(0x6002001f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void FromEllipse3d([In, Out] ref Ellipse3d Ellipse);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020020)]
        public virtual extern void FromInterpolationCurve([In, MarshalAs(UnmanagedType.Interface)] InterpolationCurve Curve);
        [DispId(0x60020021), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double ComputePolygonLength();
        /// <summary>
        /// Every argument except Tolerance is an in/out ref, so the caller must initialize all four
        /// before the call. ClosestPoint and ClosestParameter are read back afterwards.
        /// </summary>
        [DispId(0x60020022), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern double ComputeMinimumDistance([In, Out] ref Point3d ClosestPoint, [In, Out] ref double ClosestParameter, [In, Out] ref Point3d FromPoint, [In, Out] ref Matrix3d Rotation, [In] double Tolerance = -1.0);
        /// <summary>
        /// Hidden in the type library. By default it covers the span from parameter 0.0 to 1.0, and
        /// Error is an in/out double the call can overwrite. ComputeCurveLength further down has
        /// the same default span but no Error output.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x60020023)]
        public virtual extern double ComputeLength([In, Out] ref double Error, [In] double StartParameter = 0.0, [In] double EndParameter = 1.0, [In] double Tolerance = -1.0);
        /// <summary>
        /// The evaluation methods that follow each take a Parameter and return a Point3d by value,
        /// and all but this one add ref outputs.
        /// </summary>
        [DispId(0x60020024), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern Point3d EvaluatePoint([In] double Parameter);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020025)]
        public virtual extern Point3d EvaluatePointWeight([In, Out] ref double Weight, [In] double Parameter);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020026)]
        public virtual extern Point3d EvaluatePointTangent([In, Out] ref Point3d Tangent, [In] double Parameter);
        /// <summary>
        /// Parameter is the only plain input. Frame, Curvature, Torsion and LinearNormal are all
        /// ref, so the caller must supply initialized variables for them.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020027)]
        public virtual extern Point3d EvaluatePointFrame([In, Out] ref Matrix3d Frame, [In, Out] ref double Curvature, [In, Out] ref double Torsion, [In] double Parameter, [In, Out] ref Point3d LinearNormal);
        /// <summary>
        /// Hidden in the type library. Parameter and Error are ref and may be overwritten, and the
        /// -1.0 defaults for TotalLength and the tolerances are passed through unchanged.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x60020028)]
        public virtual extern Point3d EvaluatePointAtLength([In, Out] ref double Parameter, [In, Out] ref double Error, [In] double LengthFromStart, [In] double StartParameter = 0.0, [In] double TotalLength = -1.0, [In] double RelativeTolerance = -1.0, [In] double ParameterTolerance = -1.0);
        /// <summary>
        /// Returns two results: the Array of Point3d records, and the Parameters Array, which is
        /// ref so the native call may replace it.
        /// </summary>
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020029)]
        public virtual extern Array EvaluatePointsAtEqualLengthChords([In, Out] ref Array Parameters, [In] int ChordsCount, [In] double Tolerance = -1.0);
        /// <summary>
        /// Same two array results as the previous method, plus MinDeviation and MaxDeviation as
        /// in/out doubles.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002a)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        public virtual extern Array EvaluatePointsAtEqualDeviationChords([In, Out] ref Array Parameters, [In, Out] ref double MinDeviation, [In, Out] ref double MaxDeviation, [In] int ChordsCount);
        /// <summary>
        /// Returns a bool, with StartPoint and EndPoint passed by ref so they can come back filled
        /// in.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002b)]
        public virtual extern bool ArePolesCollinear([In, Out] ref Point3d StartPoint, [In, Out] ref Point3d EndPoint, [In] double Tolerance = -1.0);
        [DispId(0x6002002c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern _Element ApproximateWithArcs([In, Out] ref Array Parameters, [In] int FitPointsCount = 0, [In] MsdTangentInterpolationType StartTangent = MsdTangentInterpolationType.msdTangentFromCurve, [In] MsdTangentInterpolationType EndTangent = MsdTangentInterpolationType.msdTangentFromCurve);
        /// <summary>
        /// Intersector goes across as a COM interface pointer. Both Parameters and
        /// IntersectorParameters are ref arrays the call may replace, next to the returned Point3d
        /// array.
        /// </summary>
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002d)]
        public virtual extern Array IntersectCurve([In, Out] ref Array Parameters, [In, Out] ref Array IntersectorParameters, [In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Intersector, [In, Out] ref Matrix3d Rotation, [In] double Tolerance = -1.0, [In] bool UseSubdivision = false);
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        [DispId(0x6002002e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern Array IntersectPlane3d([In, Out] ref Array Parameters, [In, Out] ref Plane3d Plane);
        /// <summary>
        /// Reverse, Open and Close take no curve arguments and return nothing, so any effect is on
        /// this object itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002002f)]
        public virtual extern void Reverse();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020030)]
        public virtual extern void Open([In] double Parameter = 0.0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020031)]
        public virtual extern void Close();
        /// <summary>
        /// Every argument is optional. A bare Rebuild() sends Order 4, KeepEndTangents true,
        /// chord-length parametrization and -1.0 for all three tolerances.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020032)]
        public virtual extern void Rebuild([In] int Order = 4, [In] bool KeepEndTangents = true, [In] MsdBsplineParametrizationType Parametrization = MsdBsplineParametrizationType.msdBsplineParametrizationChordLength, [In] double ChordHeightTolerance = -1.0, [In] double ParametricTolerance = -1.0, [In] double PointCoincidenceTolerance = -1.0);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020033)]
        public virtual extern void RemoveKnots([In] double Tolerance = -1.0, [In] bool KeepStartTangent = true, [In] bool KeepEndTangent = true, [In] bool FastRemove = true);
        /// <summary>
        /// Another curve is passed in by interface, and the method returns nothing, so the result
        /// lives in this object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020034)]
        public virtual extern void AppendCurve([In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Curve, [In] bool ForceContinuity = true, [In] bool Reparametrize = true);
        [DispId(0x60020035), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void MakeBezier();
        /// <summary>
        /// The result comes back as a BsplineCurve interface reference, not as BsplineCurveClass.
        /// ParameterSpan travels by ref as a Point2d.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020036)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BsplineCurve ExtractSegment([In, Out] ref Point2d ParameterSpan);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020037)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern BsplineCurve Offset([In] double SignedOffsetDistance, [In, Out] ref Matrix3d Rotation, [In] MsdBsplineCurveOffsetCuspType CuspType = MsdBsplineCurveOffsetCuspType.msdBsplineCurveOffsetCuspArc, [In] double Tolerance = -1.0);
        /// <summary>
        /// Hidden counterpart of GetKnots and SetKnots, using the same default Array marshaling.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020038), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern Array GetFullKnots();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020039), TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void SetFullKnots([In, Out] ref Array Knots);
        /// <summary>
        /// Returns the copy as a BsplineCurve interface reference obtained from the native call.
        /// </summary>
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003a)]
        public virtual extern BsplineCurve Copy();
        /// <summary>
        /// Returns an ElementEnumerator interface, so callers walk the results instead of getting
        /// an array. SamplesCount defaults to 10.
        /// </summary>
        [DispId(0x6002003b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ElementEnumerator ConstructDevelopableRulingsToCurve([In, MarshalAs(UnmanagedType.Interface)] BsplineCurve Curve, [In, Out] ref Point3d SeedPoint, [In] MsdDevelopableElementOutputType OutputType = MsdDevelopableElementOutputType.msdDevelopableRuleLines, [In] int SamplesCount = 10);
        /// <summary>
        /// Takes plain values only and has no ref outputs. With no arguments it covers the span
        /// from parameter 0.0 to 1.0.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003c)]
        public virtual extern double ComputeCurveLength([In] double StartParameter = 0.0, [In] double EndParameter = 1.0, [In] bool IgnoreZ = false);
        /// <summary>
        /// Parameter is the in/out result slot, and DistanceFromStart, StartParameter and Tolerance
        /// are plain inputs.
        /// </summary>
        [DispId(0x6002003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern Point3d EvaluatePointAtDistance([In, Out] ref double Parameter, [In] double DistanceFromStart, [In] double StartParameter = 0.0, [In] double Tolerance = -1.0);
    }
}
