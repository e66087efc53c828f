/*
 * Declares the COM class for crosshatch patterns, which implements _CrossHatchPattern,
 * CrossHatchPattern and Pattern. Public members serve the class's own interfaces. The Pattern
 * members are explicit implementations, reached only through a Pattern reference, which is the
 * type ClosedElement.SetPattern takes and GetPattern returns. Every member is extern, so each call
 * and accessor goes through the runtime to the COM object, and nothing is stored on the managed
 * side.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The CrossHatchPattern Class is used to apply a crosshatch pattern to shapes.
    /// </summary>
    [ComImport()]
    [Guid("1A7F432D-9911-45A7-B590-A3A429A26E90")]
    [ClassInterface(ClassInterfaceType.None)]
    public class CrossHatchPatternClass : _CrossHatchPattern, CrossHatchPattern, Pattern {
        
        /// <summary>
        /// Public entry for the hidden pattern-data call; pVal passes by reference so the native
        /// side can fill it, and Size is an int count.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        public virtual extern void _GetPatternData([In] [Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// let_LineStyle is a SpecialName put method that takes the line style as a COM interface
        /// and is kept apart from the LineStyle property setter below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1610743817)]
        public virtual extern void let_LineStyle([In] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// The same data call again as an explicit Pattern member, so it answers when the object is
        /// used through Pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        extern void Pattern._GetPatternData([In] [Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Angle1 and Spacing1 are doubles while Color and LineWeight are ints; each accessor
        /// carries its own MethodImpl because each maps to a separate native call.
        /// </summary>
        extern double Pattern.Angle1 {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        extern int Pattern.Color {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        extern double Pattern.Spacing1 {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        extern int Pattern.LineWeight {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// LineStyle marshals as a COM interface both when it is read and when it is assigned.
        /// </summary>
        extern LineStyle Pattern.LineStyle {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [return: MarshalAs(UnmanagedType.Interface)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// Pattern's own let_LineStyle, separate from the public one so that each interface has its
        /// own entry.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        extern void Pattern.let_LineStyle([In] [MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// ColorSource, LineWeightSource and LineStyleSource are hidden on both accessors, so
        /// type-library browsers do not list them, yet code holding a Pattern can still call them.
        /// </summary>
        extern MsdValueSource Pattern.ColorSource {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            set;
        }
        
        extern MsdValueSource Pattern.LineWeightSource {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [param: In()]
            set;
        }
        
        extern MsdValueSource Pattern.LineStyleSource {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            get;
            [TypeLibFunc(TypeLibFuncFlags.FHidden)]
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
    }
}
