namespace Bentley.Interop.MicroStationDGN
{
	using System;
	using System.Runtime;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;

	/// <summary>
	/// COM import shell for B-spline helpers. The array arguments are SAFEARRAYs passed by
	/// reference, so the host may replace or resize them and callers should reread them after each
	/// call. Poles marshal as VT_RECORD of Point3d, so each element must be a Point3d. Knot counts
	/// from ComputeKnotsCount and ComputeFullKnotsCount are meant to size the arrays given to the
	/// knot and range methods; passing an array sized for a different order or pole count gives
	/// results that do not match the curve. GetParameterRange returns its start and end knots
	/// packed into one Point2d rather than as two values.
	/// </summary>
	[Guid("DADE2FE5-4563-41AE-B3F7-4D5D15FC8501"), ClassInterface(ClassInterfaceType.None), ComImport]
	public class BsplineClass : _Bspline, Bspline
	{
		// Summary:
		//     Compute the number of knots for given order and points.
		//
		// Returns:
		//     The number of knots.
		//
		// Arguments:
		//     PolesCount   Number of defining poles
		//     Order   The order of desired Bspline 
		//     Closed   TRUE - closed  FALSE - open BSpline
		//
		[DispId(0x60020000), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int ComputeKnotsCount([In] int PolesCount, [In] int Order, [In] bool Closed);
		
		// Summary:
		//     This computes knot values for a B-spline curve, using the chord length method. 
		//     The curve can be closed or open.
		//
		// Returns:
		//     Double values in the Knots array are set with the internal knot values being in the range (0.0, 1.0).
		//     The end knots are (({0.0} * (order - 1)) and ({1.0} * (order - 1)).
		//     
		// Arguments:
		//     Poles   The poles for the B_spline curve
		//     Weights   The array of weights for each pole 
		//     Order   The order of this Bspline
		//     Closed   The B_spline represents a closed curve.
		//
		[DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern Array ComputeChordLengthKnots([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights, [In] int Order, [In] bool Closed);
		
		// Summary:
		//     This method is used to weight B-spline control poles. It does this by multiplying
		//    (in floating point) each control by it associated weight. 
		//    If the Bspline curve is not rational, then the weights array is ignored.
		//
		// Arguments:
		//     Poles   The poles for the B_spline curve
		//     Weights   The array of weights for each pole 
		//
		[DispId(0x60020002), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void WeightPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights);
		
		// Summary:
		//     This method is used to unweight B-spline control poles. 
		//     It does this by dividing (in floating point) each control by its associated weight. 
		//     If the B_spline curve is not rational, then the weights array is ignored.
		//
		// Arguments:
		//     Poles   The poles for the B_spline curve
		//     Weights   The array of weights for each pole.
		//	
		[DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void UnweightPoles([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Poles, [In, Out] ref Array Weights);
		
		// Summary:
		//     Compute the number of knots for given order and points.
		//
		// Returns:
		//     total number of knots.
		//
		// Arguments:
		//     PolesCount   Number of defining poles
		//     Order   The order of desired Bspline 
		//     Closed   TRUE - closed  FALSE - open BSpline
		//
		[DispId(0x60020004), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern int ComputeFullKnotsCount([In] int PolesCount, [In] int Order, [In] bool Closed);
		
		// Summary:
		//     Get  start and end knot for bspline knot vector.
		//
		// Arguments:
		//     FullKnots   Bspline knot vector. use ComputeFullKnotsCount to compute size.
		//     Order   Order of the bspline
		//
		[DispId(0x60020005), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern Point2d GetParameterRange([In, Out] ref Array FullKnots, [In] int Order);
	}
}
