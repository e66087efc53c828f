namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Class defining attributes for Element Objects that are composed of line segments, 
    /// arc segments or a combination of the two segment types that are interconnected with
    /// a closing Segment.
    /// </summary>
    [ComImport()]
    [Guid("2E7429DF-58EC-4A8D-A8F5-B25B948A8B97")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface ClosedElement {
        
        /// <summary>
        /// Retrieves the data of the Element in a Long Integer Array.</summary>
        /// <param name="pVal">The address of the array you want to fill with the Elements data.</param>
        /// <param name="Size">The number of words in the data packet you want to return.</param>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _GetElementData([In] [Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Retrieves or sets the fill mode of the Closed Element. 
        /// </summary>
        [DispId(1610743809)]
        MsdFillMode FillMode {
            // The getter and setter share one DispId as a property pair; the type library marks
            // the setter with the next DispId, which is why the following member skips a number.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Returned as a double in the element's working units.
        /// </summary>
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double Area();
        
        /// <summary>
        /// Total length of the closed boundary, including the closing segment.
        /// </summary>
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        double Perimeter();
        
        /// <summary>
        /// Returned by value as a new Point3d; changing the result does not move the element.
        /// </summary>
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Point3d Centroid();
        
        /// <summary>
        /// Retrieves or sets the Fill Color of the Closed Element.
        /// </summary>
        [DispId(1610743814)]
        int FillColor {
            // Color index of the fill, not an RGB value; it is read alongside FillMode and
            // IsFilled.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Retrieves or sets a vertex of the Closed Element.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1610743816)]
        Point3d get_Vertex([In] int Index);
        
        /// <summary>
        /// The indexed Vertex property is split into get_ and set_ methods because C# cannot
        /// declare a property with a parameter; SpecialName keeps the pair recognized as one
        /// property. The point is passed by reference to match the COM signature.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1610743816)]
        void set_Vertex([In] int Index, [In] [Out] ref Point3d pVal);
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes from the difference
        /// between the source shape and another passed in as an argument.
        /// </summary>
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetDifferenceShapes([In] [MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        
        /// <summary>
        /// Method that determines a shape uses a pattern or not.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743819)]
        bool HasPattern();
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes resulting from the intersection
        /// between the source shape and another passed in as an argument.
        /// </summary>
        [DispId(1610743820)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetIntersectionShapes([In] [MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        
        /// <summary>
        /// Retrieves or sets the filled attribute of the Closed Element.
        /// </summary>
        [DispId(1610743821)]
        bool IsFilled {
            // Setting this writes the filled state of the element; FillMode and FillColor are the
            // related settings.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Returns true if the shape is a hole within another shape or false if not. 
        /// </summary>
        [DispId(1610743823)]
        bool IsHole {
            // Read-only; whether the shape is a hole is decided by the library, not set here.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Method that removes a pattern from a shape.
        /// </summary>
        [DispId(1610743824)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemovePattern();
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes resulting from the union
        /// between the source shape and another passed in as an argument.
        /// </summary>
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapes([In] [MarshalAs(UnmanagedType.Interface)] _Element ClosedElement);
        
        /// <summary>
        /// Retrieves the pattern applied to the shape.
        /// </summary>
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        Pattern GetPattern();
        
        /// <summary>
        /// Rotation is passed by reference because the COM signature takes the matrix by address.
        /// </summary>
        [DispId(1610743827)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPattern([In] [MarshalAs(UnmanagedType.Interface)] Pattern Pattern, [In] [Out] ref Matrix3d Rotation);
        
        /// <summary>
        /// Same as SetPattern, with an explicit origin; both structs go by reference because the
        /// COM signature takes them by address.
        /// </summary>
        [DispId(1610743828)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void SetPatternWithOrigin([In] [MarshalAs(UnmanagedType.Interface)] Pattern Pattern, [In] [Out] ref Point3d PatternOrigin, [In] [Out] ref Matrix3d Rotation);
        
        /// <summary>
        /// Retrieves the normal of the Closed Element.
        /// </summary>
        [DispId(1610743832)]
        Point3d Normal {
            // Read-only; the normal is taken from the element's geometry.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            get;
        }
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes the represents the union
        /// of the source shape and an array of Elements also passed in as an argument.
        /// </summary>
        [DispId(1610743833)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetUnionShapesFromRegion([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [In] [MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes the represents the intersection
        /// of the source shape and an array of Elements also passed in as an argument.
        /// </summary>
        [DispId(1610743834)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetIntersectionShapesFromRegion([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [In] [MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);
        
        /// <summary>
        /// Method that returns an ElementEnumerator containing the shapes the represents the difference
        /// of the source shape and an array of Elements also passed in as an argument.
        /// </summary>
        [DispId(1610743835)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetDifferenceShapesFromRegion([In] [Out] [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements, [In] [MarshalAs(UnmanagedType.Interface)] _Element Template, [In] MsdFillMode FillMode = MicroStationDGN.MsdFillMode.msdFillModeUseActive);
    }
}
