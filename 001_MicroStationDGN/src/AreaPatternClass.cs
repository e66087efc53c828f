namespace Bentley.Interop.MicroStationDGN
{
	using System;
	using System.Runtime;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	using System.Runtime.InteropServices.ComTypes;

	/// <summary>
	/// COM import shell for an area pattern; it exposes the same members through _AreaPattern and,
	/// by explicit implementation, through Pattern. The explicit Pattern members are reachable only
	/// through a Pattern reference, so callers holding the class type see only the public members
	/// declared directly on it.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), ComImport, Guid("1E752262-75F8-11D5-827E-005056DAAC84")]
	public class AreaPatternClass : _AreaPattern, AreaPattern, Pattern
	{
		/// <summary>
		/// Hidden from the type library; pVal is passed by reference as the first int of a
		/// caller-owned buffer, so Size must not exceed the ints the caller actually allocated,
		/// since the marshaller cannot check the span.
		/// </summary>
		[DispId(0x60020000), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _GetPatternData([In, Out] ref int pVal, [In] int Size);

		/// <summary>
		/// let_ is the COM property-put-by-reference form for an object-valued property;
		/// SpecialName keeps it out of ordinary member lists while still binding to DispId
		/// 0x60020009.
		/// </summary>
		[DispId(0x60020009), MethodImpl(MethodImplOptions.InternalCall), SpecialName]
		public virtual extern void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

		/// <summary>
		/// Explicit Pattern version of the hidden buffer read; same Size rule applies because the
		/// same by-reference int is handed across.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		extern void Pattern._GetPatternData([In, Out] ref int pVal, [In] int Size);
		
		/// <summary>
		/// Pattern's view of the LineStyle put; LineStyle is marshalled as an interface pointer, so
		/// a null passes as a null interface.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), SpecialName]
		extern void Pattern.let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

		// Properties:
		//     Angle1 as double
		extern double Pattern.Angle1 { [MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall)] set; }
		
		// Summary:
		//     The Pattern color.
		//	
		// Properties:
		//     Color as long
		extern int Pattern.Color { [MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall)] set; }

		// Summary:
		//     Offset of stroke1
		//
		// Properties:
		//      Spacing1 as double
		//	
		extern double Pattern.Spacing1 { [MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall)] set; }
		
		// Summary:
		//     The Pattern's line thickness.
		//
		// Properties:
		//     LineWeight as long
		//	
		extern int Pattern.LineWeight { [MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall)] set; }
		
		// Summary:
		//     The Pattern's LineStyle.
		//
		// Properties:
		//	LineStyle as LineStyle
		extern LineStyle Pattern.LineStyle { [MethodImpl(MethodImplOptions.InternalCall)] [return: MarshalAs(UnmanagedType.Interface)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall)] set; }
		
		// Summary:
		//     Source of this Pattern's color.
		//
		// Properties:
		//     ColorSource as MsdValueSource
		extern MsdValueSource Pattern.ColorSource { [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] set; }


		// Summary:
		//     Source of this pattern Linestyle.
		//
		// Properties:
		//     LineStyleSource as MsdValueSource
		extern MsdValueSource Pattern.LineStyleSource { [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] set; }
		
		// Summary:
		//     Source of this Pattern LineWeight.
		//
		// Properties:
		//     LineWeightSource as MsdValueSource
		extern MsdValueSource Pattern.LineWeightSource { [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] get; [param: In] [TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall)] set; }
	}
}
