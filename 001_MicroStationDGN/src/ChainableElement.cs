namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Class defining attributes for Element Objects that are composed of line segments, 
    /// arc segments or a combination of the two segment types. This type includes both 
    /// interconnected and disconnected line segments.
    /// </summary>
    [ComImport()]
    [Guid("E604229F-3ABE-4BDD-8917-0FA40EABED77")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface ChainableElement {
        
        /// <summary>
        /// Retrieves the data of the Element in a Long Integer Array.</summary>
        /// <param name="pVal">The address of the array you want to fill with the Elements data.</param>
        /// <param name="Size">The number of words in the data packet you want to return.</param>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _GetElementData([In] [Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Method that returns the last point in the Chainable Element.
        /// </summary>
        [DispId(1610743809)]
        Point3d EndPoint {
            // Read-only over COM; there is no setter, so the end point cannot be assigned through
            // this property.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Retrieves the distance the Element represents</summary>
        [DispId(1610743810)]
        double Length {
            // Read-only; it changes only when the element's geometry changes.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Method that returns the first point in the Chainable Element.
        /// </summary>
        [DispId(1610743811)]
        Point3d StartPoint {
            // Read-only, like EndPoint; Reverse is the way to change which end comes first.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Point is passed by reference because the COM signature takes the struct by address; the
        /// caller's copy may be written back after the call.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double DistanceAtPoint([In] [Out] ref Point3d Point);
        
        /// <summary>
        /// Distance is measured along the element from its start point, the same measure that
        /// Length reports for the whole element.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d PointAtDistance([In] double Distance);
        
        /// <summary>
        /// Swaps the direction of the element, so StartPoint and EndPoint trade places and any
        /// distance measured along it starts from the other end afterwards.
        /// </summary>
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Reverse();
    }
}
