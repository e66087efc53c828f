/*
 * Declares the COM-imported dual interface through which managed code reads and sets a sheet's
 * settings: whether it is enabled, its border color and elements, paper form and margins, origin,
 * rotation, size, units, plot target and annotation scale. Each property's getter and setter share
 * one DispId, as a COM propget/propput pair does. Origin and Units are instead exposed as explicit
 * get_/set_ methods on a shared DispId because their setters take a struct by reference. Every
 * call goes through runtime-generated interop stubs, so member order fixes the native vtable slot.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// FDispatchable marks the interface as derived from IDispatch, so besides vtable binding it
    /// can be called late-bound through the DispId values below.
    /// </summary>
    [Guid("15236D33-8CF7-4106-AEDA-068BBEDEF2AD")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface _SheetDefinition
    {
        /// <summary>
        /// Read-only here: the getter returns the native int unchanged, and no setter is declared.
        /// </summary>
        [DispId(1610743808)]
        int MdlSheetDef {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743808)]
            get;
        }
        
        /// <summary>
        /// Marshaled in both directions as VARIANT_BOOL, the 16-bit COM boolean where true is -1,
        /// rather than as the default 4-byte BOOL.
        /// </summary>
        [DispId(1610743809)]
        bool IsEnabled {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743809)]
            [return: MarshalAs(UnmanagedType.VariantBool)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743809)]
            [param: In, MarshalAs(UnmanagedType.VariantBool)]
            set;
        }
        
        /// <summary>
        /// Returns a SAFEARRAY of VT_DISPATCH entries typed as _Element, so each item is an
        /// IDispatch-backed element reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH,
            SafeArrayUserDefinedSubType=typeof(_Element))]
        Array GetBorderElements();
        
        [DispId(1610743812)]
        int Color {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743812)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743812)]
            [param: In]
            set;
        }
        
        [DispId(1610743814)]
        string FormName {
            // FormName crosses as a BSTR both ways, so the marshaler allocates the COM string on
            // set and converts and frees the returned one on get.
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743814)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743814)]
            [param: In]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// A C# property setter cannot take its value by ref, so Origin is split into this getter
        /// and set_Origin, which share DispId 1610743816.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743816)]
        Point2d get_Origin();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743816)]
        void set_Origin([In] ref Point2d Point2d);
        
        /// <summary>
        /// The four out values come back in top, left, bottom, right order, the same order
        /// SetPaperMargins takes, so they can be passed straight back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743818)]
        void GetPaperMargins(out double top, out double left, out double bottom, out double right);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743819)]
        void SetPaperMargins([In] double top, [In] double left, [In] double bottom, [In] double right);
        
        /// <summary>
        /// Only a getter is declared, so this interface can read the plot file name but not change
        /// it; WindowsPrinterName is read-only in the same way.
        /// </summary>
        [DispId(1610743820)]
        string PlotFileName {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743820)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743821)]
        double Rotation {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743821)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743821)]
            [param: In]
            set;
        }
        
        [DispId(1610743823)]
        double Height {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743823)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743823)]
            [param: In]
            set;
        }
        
        [DispId(1610743825)]
        double Width {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743825)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743825)]
            [param: In]
            set;
        }
        
        /// <summary>
        /// Split into get_Units and set_Units like Origin, because set_Units takes the
        /// MeasurementUnit struct by reference.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743827)]
        MeasurementUnit get_Units();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743827)]
        void set_Units([In] ref MeasurementUnit MeasurementUnit);
        
        [DispId(1610743829)]
        string WindowsPrinterName {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743829)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        
        [DispId(1610743830)]
        double AnnotationScaleFactor {
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743830)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
            [DispId(1610743830)]
            [param: In]
            set;
        }
    }
}
