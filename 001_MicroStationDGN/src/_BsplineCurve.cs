/*
 * Declares the .NET view of a COM B-spline curve interface so managed code can call it through
 * interop. Each member is a signature with a DispId. The runtime marshals Point3d and similar
 * structs by reference, point arrays as SAFEARRAYs of records, and other curves and elements as
 * interface pointers. The curve-building members (FromTangents, FromElement, Helix, FromEllipse3d,
 * FromInterpolationCurve) take their source as arguments and return nothing. The query, evaluation
 * and editing members then work on the same object, and some of them return new curves, elements
 * or enumerators.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The Guid is the interface identifier the runtime asks the COM object for when casting, so
    /// changing it makes every cast to this interface fail. ComImport without an InterfaceType
    /// attribute binds by vtable slot, so inserting, removing or reordering a member shifts every
    /// later slot.
    /// </summary>
    [Guid("D4BA8063-6899-4FC8-ADFF-72790C6B7669")]
    [TypeLibType(4288)]
    [ComImport]
    public interface _BsplineCurve
    {
        [DispId(0x60020000)]
        [TypeLibFunc(65)]
        void _GetCurveData(
            [In, Out] ref int pVal,
            [In] int Size);

        /// <summary>
        /// get_Pole and set_Pole share one DispId, which marks them as the read and write accessors
        /// of a single indexed COM property. They are declared as plain methods, so C# callers call
        /// them by these names and pass the index first.
        /// </summary>
        [DispId(0x6002000B)]
        Point3d get_Pole(
            [In] int Index);

        /// <summary>
        /// The new pole goes by ref, so the caller must pass an assigned Point3d variable; a
        /// property value or an expression cannot be passed.
        /// </summary>
        [DispId(0x6002000B)]
        void set_Pole(
            [In] int Index,
            [In, Out] ref Point3d Point3d);

        /// <summary>
        /// With this SafeArray marshalling, the result arrives as a System.Array whose elements are
        /// Point3d records, so callers index it as Point3d values.
        /// </summary>
        [DispId(0x6002000D)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        System.Array GetPoles();

        /// <summary>
        /// Because the array goes by ref, the caller's variable may refer to a different array
        /// after the call.
        /// </summary>
        [DispId(0x6002000E)]
        void SetPoles(
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
            ref System.Array Poles);

        /// <summary>
        /// Unlike GetPoles, no record element type is declared here, so the array's element type is
        /// not fixed by this signature.
        /// </summary>
        [DispId(0x60020013)]
        System.Array GetKnots();

        [DispId(0x60020014)]
        void SetKnots(
            [In, Out] ref System.Array Knots);

        [DispId(0x60020016)]
        double get_Weight(
            [In] int Index);

        /// <summary>
        /// This shares its DispId with get_Weight as a property pair. Unlike set_Pole, the value
        /// goes by value, so a literal works.
        /// </summary>
        [DispId(0x60020016)]
        void set_Weight(
            [In] int Index,
            [In] double Double);

        [DispId(0x60020018)]
        System.Array GetWeights();

        [DispId(0x60020019)]
        void SetWeights(
            [In, Out] ref System.Array Weights);

        /// <summary>
        /// Only Tangents is required, and it is marshalled as Ray3d records. A call that passes
        /// just the array gets Cubic false, FitLengths false, chord-length parametrization, Closed
        /// false, RemoveDuplicates true and Tolerance -1.0, which the C# compiler writes into the
        /// call site.
        /// </summary>
        [DispId(0x6002001C)]
        void FromTangents(
            [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Ray3d))]
            ref System.Array Tangents,
            [Optional, In, DefaultParameterValue(false)] bool Cubic,
            [Optional, In, DefaultParameterValue(false)] bool FitLengths,
            [Optional, In, DefaultParameterValue(MsdBsplineParametrizationType.msdBsplineParametrizationChordLength)] MsdBsplineParametrizationType Parametrization,
            [Optional, In, DefaultParameterValue(false)] bool Closed,
            [Optional, In, DefaultParameterValue(true)] bool RemoveDuplicates,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        /// <summary>
        /// The element is passed as a COM interface pointer by value, not by ref.
        /// </summary>
        [DispId(0x6002001D)]
        void FromElement(
            [In, MarshalAs(UnmanagedType.Interface)] 
            _Element Element);

        /// <summary>
        /// StartPoint and Axis go by ref and need assigned variables. PitchAsTurnsCount and
        /// Tolerance may be omitted and default to false and -1.0.
        /// </summary>
        [DispId(0x6002001E)]
        void Helix(
            [In] double RadiusStart,
            [In] double RadiusEnd,
            [In, Out] ref Point3d StartPoint,
            [In, Out] ref Segment3d Axis,
            [In] double Pitch,
            [Optional, In, DefaultParameterValue(false)] bool PitchAsTurnsCount,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        [DispId(0x6002001F)]
        void FromEllipse3d(
            [In, Out] ref Ellipse3d Ellipse);

        [DispId(0x60020020)]
        void FromInterpolationCurve(
            [In, MarshalAs(UnmanagedType.Interface)] 
            InterpolationCurve Curve);

        [DispId(0x60020021)]
        double ComputePolygonLength();

        /// <summary>
        /// All four ref arguments must be assigned before the call, ClosestPoint and
        /// ClosestParameter included. The distance comes back as the return value, separate from
        /// them.
        /// </summary>
        [DispId(0x60020022)]
        double ComputeMinimumDistance(
            [In, Out] ref Point3d ClosestPoint,
            [In, Out] ref double ClosestParameter,
            [In, Out] ref Point3d FromPoint,
            [In, Out] ref Matrix3d Rotation,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        /// <summary>
        /// Error goes by ref. If the span is omitted it runs from 0.0 to 1.0, the same default span
        /// that ComputeCurveLength uses, which instead has no Error argument and takes an IgnoreZ
        /// flag.
        /// </summary>
        [DispId(0x60020023)]
        [TypeLibFunc(64)]
        double ComputeLength(
            [In, Out] ref double Error,
            [Optional, In, DefaultParameterValue(0.0)] double StartParameter,
            [Optional, In, DefaultParameterValue(1.0)] double EndParameter,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        /// <summary>
        /// Each EvaluatePoint member returns the point by value. Extra results come through ref
        /// arguments placed before Parameter, except in EvaluatePointFrame, where LinearNormal
        /// follows it.
        /// </summary>
        [DispId(0x60020024)]
        Point3d EvaluatePoint(
            [In] double Parameter);

        [DispId(0x60020025)]
        Point3d EvaluatePointWeight(
            [In, Out] ref double Weight,
            [In] double Parameter);

        [DispId(0x60020026)]
        Point3d EvaluatePointTangent(
            [In, Out] ref Point3d Tangent,
            [In] double Parameter);

        [DispId(0x60020027)]
        Point3d EvaluatePointFrame(
            [In, Out] ref Matrix3d Frame,
            [In, Out] ref double Curvature,
            [In, Out] ref double Torsion,
            [In] double Parameter,
            [In, Out] ref Point3d LinearNormal);

        /// <summary>
        /// Parameter and Error go by ref around the by-value LengthFromStart. The four trailing
        /// options default to 0.0 and three values of -1.0.
        /// </summary>
        [DispId(0x60020028)]
        [TypeLibFunc(64)]
        Point3d EvaluatePointAtLength(
            [In, Out] ref double Parameter,
            [In, Out] ref double Error,
            [In] double LengthFromStart,
            [Optional, In, DefaultParameterValue(0.0)] double StartParameter,
            [Optional, In, DefaultParameterValue(-1.0)] double TotalLength,
            [Optional, In, DefaultParameterValue(-1.0)] double RelativeTolerance,
            [Optional, In, DefaultParameterValue(-1.0)] double ParameterTolerance);

        /// <summary>
        /// Two results come back together: the points as the Point3d array returned, and Parameters
        /// through the ref array.
        /// </summary>
        [DispId(0x60020029)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        System.Array EvaluatePointsAtEqualLengthChords(
            [In, Out] ref System.Array Parameters,
            [In] int ChordsCount,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        /// <summary>
        /// Unlike the equal-length variant, this takes no optional arguments, and MinDeviation and
        /// MaxDeviation go by ref alongside Parameters.
        /// </summary>
        [DispId(0x6002002A)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        System.Array EvaluatePointsAtEqualDeviationChords(
            [In, Out] ref System.Array Parameters,
            [In, Out] ref double MinDeviation,
            [In, Out] ref double MaxDeviation,
            [In] int ChordsCount);

        /// <summary>
        /// Besides the bool result, StartPoint and EndPoint go by ref and must be assigned
        /// variables.
        /// </summary>
        [DispId(0x6002002B)]
        bool ArePolesCollinear(
            [In, Out] ref Point3d StartPoint,
            [In, Out] ref Point3d EndPoint,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        /// <summary>
        /// The result is a COM element interface pointer rather than an array, while Parameters
        /// still travels by ref. FitPointsCount defaults to 0, and both tangent options default to
        /// msdTangentFromCurve.
        /// </summary>
        [DispId(0x6002002C)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element ApproximateWithArcs(
            [In, Out] ref System.Array Parameters,
            [Optional, In, DefaultParameterValue(0)] int FitPointsCount,
            [Optional, In, DefaultParameterValue(MsdTangentInterpolationType.msdTangentFromCurve)] MsdTangentInterpolationType StartTangent,
            [Optional, In, DefaultParameterValue(MsdTangentInterpolationType.msdTangentFromCurve)] MsdTangentInterpolationType EndTangent);

        /// <summary>
        /// Parameters and IntersectorParameters are two separate ref arrays, and the other curve
        /// goes in as an interface pointer. The returned Point3d array comes back alongside them.
        /// </summary>
        [DispId(0x6002002D)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        System.Array IntersectCurve(
            [In, Out] ref System.Array Parameters,
            [In, Out] ref System.Array IntersectorParameters,
            [In, MarshalAs(UnmanagedType.Interface)] 
            BsplineCurve Intersector,
            [In, Out] ref Matrix3d Rotation,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance,
            [Optional, In, DefaultParameterValue(false)] bool UseSubdivision);

        /// <summary>
        /// Plane goes by ref like the other struct arguments, so a Plane3d variable is required.
        /// </summary>
        [DispId(0x6002002E)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        System.Array IntersectPlane3d(
            [In, Out] ref System.Array Parameters,
            [In, Out] ref Plane3d Plane);

        /// <summary>
        /// Reverse, Open and Close return nothing and take at most the optional Parameter of Open,
        /// which defaults to 0.0.
        /// </summary>
        [DispId(0x6002002F)]
        void Reverse();

        [DispId(0x60020030)]
        void Open(
            [Optional, In, DefaultParameterValue(0.0)] double Parameter);

        [DispId(0x60020031)]
        void Close();

        /// <summary>
        /// Omitting every argument passes Order 4, KeepEndTangents true, chord-length
        /// parametrization and -1.0 for all three tolerances.
        /// </summary>
        [DispId(0x60020032)]
        void Rebuild(
            [Optional, In, DefaultParameterValue(4)] int Order,
            [Optional, In, DefaultParameterValue(true)] bool KeepEndTangents,
            [Optional, In, DefaultParameterValue(MsdBsplineParametrizationType.msdBsplineParametrizationChordLength)] MsdBsplineParametrizationType Parametrization,
            [Optional, In, DefaultParameterValue(-1.0)] double ChordHeightTolerance,
            [Optional, In, DefaultParameterValue(-1.0)] double ParametricTolerance,
            [Optional, In, DefaultParameterValue(-1.0)] double PointCoincidenceTolerance);

        [DispId(0x60020033)]
        void RemoveKnots(
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance,
            [Optional, In, DefaultParameterValue(true)] bool KeepStartTangent,
            [Optional, In, DefaultParameterValue(true)] bool KeepEndTangent,
            [Optional, In, DefaultParameterValue(true)] bool FastRemove);

        /// <summary>
        /// The appended curve goes in as an interface pointer, and ForceContinuity and
        /// Reparametrize both default to true.
        /// </summary>
        [DispId(0x60020034)]
        void AppendCurve(
            [In, MarshalAs(UnmanagedType.Interface)] 
            BsplineCurve Curve,
            [Optional, In, DefaultParameterValue(true)] bool ForceContinuity,
            [Optional, In, DefaultParameterValue(true)] bool Reparametrize);

        [DispId(0x60020035)]
        void MakeBezier();

        /// <summary>
        /// The span travels as a Point2d by ref, and the result is a separate BsplineCurve
        /// interface pointer.
        /// </summary>
        [DispId(0x60020036)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineCurve ExtractSegment(
            [In, Out] ref Point2d ParameterSpan);

        /// <summary>
        /// SignedOffsetDistance goes by value and Rotation by ref. CuspType defaults to
        /// msdBsplineCurveOffsetCuspArc, and the result is a new BsplineCurve interface.
        /// </summary>
        [DispId(0x60020037)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineCurve Offset(
            [In] double SignedOffsetDistance,
            [In, Out] ref Matrix3d Rotation,
            [Optional, In, DefaultParameterValue(MsdBsplineCurveOffsetCuspType.msdBsplineCurveOffsetCuspArc)] MsdBsplineCurveOffsetCuspType CuspType,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);

        [DispId(0x60020038)]
        [TypeLibFunc(64)]
        System.Array GetFullKnots();

        [DispId(0x60020039)]
        [TypeLibFunc(64)]
        void SetFullKnots(
            [In, Out] ref System.Array Knots);

        [DispId(0x6002003A)]
        [return: MarshalAs(UnmanagedType.Interface)]
        BsplineCurve Copy();

        /// <summary>
        /// The result is an ElementEnumerator interface rather than an array. OutputType defaults
        /// to msdDevelopableRuleLines and SamplesCount to 10.
        /// </summary>
        [DispId(0x6002003B)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator ConstructDevelopableRulingsToCurve(
            [In, MarshalAs(UnmanagedType.Interface)] 
            BsplineCurve Curve,
            [In, Out] ref Point3d SeedPoint,
            [Optional, In, DefaultParameterValue(MsdDevelopableElementOutputType.msdDevelopableRuleLines)] MsdDevelopableElementOutputType OutputType,
            [Optional, In, DefaultParameterValue(10)] int SamplesCount);

        [DispId(0x6002003C)]
        double ComputeCurveLength(
            [Optional, In, DefaultParameterValue(0.0)] double StartParameter,
            [Optional, In, DefaultParameterValue(1.0)] double EndParameter,
            [Optional, In, DefaultParameterValue(false)] bool IgnoreZ);

        /// <summary>
        /// Parameter goes by ref next to the returned point, and StartParameter and Tolerance
        /// default to 0.0 and -1.0.
        /// </summary>
        [DispId(0x6002003D)]
        Point3d EvaluatePointAtDistance(
            [In, Out] ref double Parameter,
            [In] double DistanceFromStart,
            [Optional, In, DefaultParameterValue(0.0)] double StartParameter,
            [Optional, In, DefaultParameterValue(-1.0)] double Tolerance);
    }
}
