namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The Class defining attributes for Element Objects that are complex chains or complex shapes.
    /// </summary>
    [ComImport()]
    [Guid("FB8A0066-7D93-47C3-AB93-366CEC81B1B6")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible)]
    public interface ComplexElement {
        
        /// <summary>
        /// Retrieves the data of the Element in a Long Integer Array.</summary>
        /// <param name="pVal">The address of the array you want to fill with the Elements data.</param>
        /// <param name="Size">The number of words in the data packet you want to return.</param>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _GetElementData([In] [Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Retrieves an ElementEnumerator that contains all the subelements making up the Complex Chain 
        /// or Complex Shape.
        /// </summary>
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetSubElements();
        
        /// <summary>
        /// Drops the Complex Element into its component Elements.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();
    }
}
