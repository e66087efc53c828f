/*
 * Declares the creatable COM class behind CopyContext. Its single member is extern, so the runtime
 * forwards it to the native object.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// The CopyContext Class is used to provide information controlling element copying.
    /// </summary>
    [ComImport()]
    [Guid("8A74EAF6-3127-4BCD-800C-0899F7316B9D")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class CopyContextClass : _CopyContext, CopyContext {
        
        /// <summary>
        /// Hidden and restricted from browsing; pVal passes by reference so the native side can
        /// write into it.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        public virtual extern void _GetCopyContextData([In] [Out] ref int pVal, [In] int Size);
    }
}
