/*
 * Wraps a COM color table whose entries are int RGB values, read and written one at a time by
 * index or as a whole array. Each method is extern, so calls go through the runtime to the COM
 * object. The two SetColorsTo methods replace the table contents in one call rather than through
 * per-index writes.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ClassInterfaceType.None means no class interface is generated, so callers use the
    /// _ColorTable and ColorTable interfaces.
    /// </summary>
    [ComImport()]
    [Guid("D882647C-6A81-4A2B-8A5D-807485BD6E86")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ColorTableClass : _ColorTable, ColorTable {
        
        [DispId(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern System.Array GetColors();
        
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetColors([In] [Out] System.Array Colors);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743814)]
        public virtual extern void SetColorsToDefaultColorTable();
        
        [DispId(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetColorsToAutoCADColorTable();
        
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int GetColorAtIndex([In] int ColorIndex);
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void SetColorAtIndex([In] int ColorIndex, [In] int RGBValue);
        
        /// <summary>
        /// Takes the same int RGB form that SetColorAtIndex writes.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743818)]
        public virtual extern int FindClosestColor([In] int RGBValue);
    }
}
