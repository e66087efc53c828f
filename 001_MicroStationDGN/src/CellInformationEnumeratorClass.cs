/*
 * Declares a COM enumerator over CellInformation items. Each member is extern with no managed
 * body, so the runtime forwards every call to the COM object with the Guid below.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    [ComImport()]
    [Guid("8D4CF626-6FA3-11D5-A960-00508B4D8FED")]
    [ClassInterface(ClassInterfaceType.None)]
    public class CellInformationEnumeratorClass : _CellInformationEnumerator, CellInformationEnumerator {
        
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool MoveNext();
        
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Reset();
        /// <summary>
        /// Current has only a getter and, unlike MoveNext and Reset, carries no DispId attribute.
        /// </summary>
        public virtual extern CellInformation Current { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
}
