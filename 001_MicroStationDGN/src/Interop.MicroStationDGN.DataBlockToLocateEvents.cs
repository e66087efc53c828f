/*
 * Declares managed COM interop bindings: wrapper classes whose members are all extern and forward
 * each call to a native COM object, sequential structs whose field order must match native memory,
 * and dual interfaces, several of them callback sets for attachment, change tracking, V8-to-V7
 * conversion and locate events. Data crosses the boundary through ref parameters marshaled both in
 * and out, BSTR strings, and SAFEARRAYs typed by record or dispatch element. DroppableElement.Drop
 * and ElementEnumeratorClass.Clone both return an ElementEnumerator, which can be walked element
 * by element through MoveNext and Current or read at once through BuildArrayFromContents. No
 * managed state is kept anywhere; member signatures, DispIds, struct layouts and interface member
 * order form the whole contract with the native side.
 */
namespace Bentley.Interop.MicroStationDGN {
    /// <summary>
    /// ComImport with the Guid below lets new DataBlockClass() activate the native coclass instead
    /// of building a managed object, and FCanCreate records that the type library permits that
    /// creation; ClassInterfaceType.None means callers reach members only through _DataBlock or
    /// DataBlock.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.GuidAttribute("E44F2ABC-A2B0-11D5-A989-00508B4D8FED")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class DataBlockClass : MicroStationDGN._DataBlock, MicroStationDGN.DataBlock {
        /// <summary>
        /// extern with InternalCall means there is no managed body and the runtime routes the call
        /// through the COM wrapper. ByteReference is marshaled in and out, so the same variable can
        /// supply a value and be overwritten by the call, while CopyToDataBlock travels inward
        /// only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern void CopyByte([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref byte ByteReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// The reference is a 16-bit short, so it only holds -32768 to 32767; widening it to int
        /// would no longer match the native parameter, which is also passed in and out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern void CopyInteger([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref short IntegerReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Here the reference is a 32-bit int; the pattern matches CopyByte, with the value copied
        /// in before the call and back out after it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void CopyLong([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int LongReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// The reference is a 32-bit float despite the parameter name LongReference; that name is
        /// kept because dispatch callers may bind by parameter name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        public virtual extern void CopySingle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref float LongReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// A 64-bit double passed in and out; the DispIds in this class rise by one per method in
        /// declaration order.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern void CopyDouble([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref double DoubleReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Point2d is passed by reference as a struct, so its managed layout must match the native
        /// record byte for byte or the copied coordinates will be shifted.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        public virtual extern void CopyPoint2d([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point2d Point2dReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Same contract as CopyPoint2d but for Point3d, whose layout is likewise fixed by the
        /// native side.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        public virtual extern void CopyPoint3d([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point3d Point3dReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// DLong travels as a by-reference struct in both directions; the caller's struct is
        /// overwritten when the call writes back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        public virtual extern void CopyDLong([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.DLong DLongReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// The string crosses as a BSTR both ways; on return a new managed string is built from
        /// whatever BSTR comes back, so the caller's variable may refer to a different string
        /// object afterwards.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        public virtual extern void CopyString([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string StringReference, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Without a MarshalAs, the array uses the runtime's default System.Array marshaling; since
        /// it is ref, the call may replace the caller's array with a different instance.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern void CopyByteArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array ByteArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Same pattern as CopyByteArray, for an array argument named IntegerArray whose element
        /// type is not fixed in the signature.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        public virtual extern void CopyIntegerArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array IntegerArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Same ref System.Array contract; element type is left to the caller and the native side,
        /// because no SafeArraySubType is given.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        public virtual extern void CopyLongArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array LongArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// Follows the untyped array pattern; a mismatch between the managed element type and what
        /// the native side expects surfaces only at call time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        public virtual extern void CopySingleArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array SingleArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// The last untyped array copy; the remaining array methods below pin their element type
        /// through MarshalAs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        public virtual extern void CopyDoubleArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref System.Array DoubleArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// MarshalAs fixes this as a SAFEARRAY of VT_RECORD with Point2d as the record type, so the
        /// array must hold Point2d elements; the parameter keeps the name Point3dArray as it
        /// stands.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        public virtual extern void CopyPoint2dArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point2d))] ref System.Array Point3dArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// A SAFEARRAY of Point3d records; passing an array of any other element type fails during
        /// marshaling rather than inside the native call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        public virtual extern void CopyPoint3dArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))] ref System.Array Point3dArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
        
        /// <summary>
        /// A SAFEARRAY of DLong records, the final member of the class; adding members after it
        /// keeps the existing DispIds intact.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        public virtual extern void CopyDLongArray([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.DLong))] ref System.Array DLongArray, [System.Runtime.InteropServices.InAttribute()] bool CopyToDataBlock);
    }
    
    /// <summary>
    /// Sequential with Pack=4 keeps the fields in declared order with at most 4-byte alignment, so
    /// StartPosition sits at offset 0, Length at offset 4 and Justification at offset 8. Reordering
    /// or retyping a field shifts those offsets for every native reader.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("16094EF6-30A2-4D90-8FB9-8D7E1F053EF8")]
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=4)]
    public struct DataEntryRegion {
        
        /// <summary>
        /// A signed 32-bit int; nothing in the struct checks that it or Length is non-negative.
        /// </summary>
        public int StartPosition;
        
        /// <summary>
        /// Read together with StartPosition to describe a span; the struct holds no rule tying the
        /// two together.
        /// </summary>
        public int Length;
        
        /// <summary>
        /// The enum's underlying type sets this field's width and therefore the struct's total
        /// size.
        /// </summary>
        public MicroStationDGN.MsdDataEntryRegionJustification Justification;
    }
    
    /// <summary>
    ///   <para>An element that can be dropped to create a new object.</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.GuidAttribute("3EEBCA36-27F2-46EE-9280-6E99EC7AA603")]
    public interface DroppableElement {
        
        /// <summary>
        /// Restricted and Hidden keep this member out of scripting and object-browser views. pVal
        /// passes the address of the caller's int along with Size, in and out. It holds the first
        /// DispId and first slot in both interfaces that declare it, so it must stay first.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void _GetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        ///   <para>Called to create elements or groups of elements to be drawn. </para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator Drop();
    }
    
    /// <summary>
    /// Wraps the enumerator returned by DroppableElement.Drop and by Clone; it carries no
    /// TypeLibType flags and no managed state, and every member forwards to the native enumerator.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("8F530327-FED6-4C27-B692-96C86AAD9E80")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class ElementEnumeratorClass : MicroStationDGN._ElementEnumerator, MicroStationDGN.ElementEnumerator {
        
        /// <summary>
        /// Pairs with Current: a loop advances with MoveNext and reads Current while the returned
        /// bool is true.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        public virtual extern bool MoveNext();
        
        /// <summary>
        /// Resets the native enumerator; any element references already taken from Current remain
        /// separate COM wrappers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        public virtual extern void Reset();
        
        /// <summary>
        /// The result is marshaled as an interface pointer and typed as ElementEnumerator rather
        /// than this class, so callers use the interface members on the copy.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern MicroStationDGN.ElementEnumerator Clone();
        
        /// <summary>
        /// Returns a SAFEARRAY of dispatch pointers typed as _Element, giving all contents in one
        /// array instead of stepping with MoveNext; each entry arrives as a COM wrapper usable as
        /// _Element.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(MicroStationDGN._Element))]
        public virtual extern System.Array BuildArrayFromContents();
        /// <summary>
        /// Read-only; the getter is itself an extern InternalCall, so each read goes to the native
        /// enumerator instead of a cached field.
        /// </summary>
        public virtual extern _Element Current { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }
    
    /// <summary>
    /// Sequential with Pack=8 keeps Center, Vector0 and Vector90 first, in that order, followed by
    /// the two doubles on 8-byte boundaries; the native side reads fields by these positions.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DA82961E-0F7C-42C5-B9ED-78F7331FE2D4")]
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    public struct Ellipse3d {
        
        /// <summary>
        /// Center, Vector0 and Vector90 share the Point3d type, so swapping two of them still
        /// compiles but hands the native side the wrong values.
        /// </summary>
        public MicroStationDGN.Point3d Center;
        
        /// <summary>
        /// Placed directly after Center; its position, not its name, is what the native layout
        /// depends on.
        /// </summary>
        public MicroStationDGN.Point3d Vector0;
        
        /// <summary>
        /// Third Point3d in sequence, ahead of the two scalar fields.
        /// </summary>
        public MicroStationDGN.Point3d Vector90;
        
        /// <summary>
        /// Start and Sweep are plain doubles with no range checks in the struct; any unit or sign
        /// rule comes from the native side.
        /// </summary>
        public double Start;
        
        /// <summary>
        /// The last field, so its offset is the sum of everything before it under the Pack=8 rule.
        /// </summary>
        public double Sweep;
    }
    
    /// <summary>
    /// A dual interface: it can be called through IDispatch by DispId or through its vtable, where
    /// slot order follows declaration order, so members must not be reordered.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.GuidAttribute("8F9B551C-0552-4998-A863-E602510C9920")]
    public interface EllipticalElement {
        
        /// <summary>
        /// Same hidden, restricted element-data accessor as in DroppableElement, with the same
        /// first DispId and slot.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FRestricted | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void _GetElementData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Read-only; the DispId appears on both the property and its getter, and the two must
        /// agree.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        double PrimaryRadius {
            
            // The getter is extern, so each read asks the native element instead of returning a
            // stored value.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
            get;
        }
        
        /// <summary>
        /// Read-only double, paired with PrimaryRadius; no relation between the two is enforced
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        double SecondaryRadius {
            
            // Native getter with the same DispId as its property, as with every accessor in this
            // interface.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            get;
        }
        
        /// <summary>
        /// Matrix3d is returned as a struct by value, so the caller gets a copy and changing it
        /// does not alter the element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        MicroStationDGN.Matrix3d Rotation {
            
            // The getter's DispId matches the property's, keeping late-bound and early-bound
            // callers on the same member.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            get;
        }
        
        /// <summary>
        /// A Point3d returned by value, so edits to the result stay local to the caller.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        MicroStationDGN.Point3d CenterPoint {
            
            // Native getter; no managed caching.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            get;
        }
        
        /// <summary>
        /// The bool result comes back through standard COM boolean conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        bool IsCircular {
            
            // Final slot of the interface; new members belong after it so existing slots keep
            // their places.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            get;
        }
    }
    
    /// <summary>
    /// Sequential with Pack=8 puts Du first and Dv second; both are Point3d, so the layout is two
    /// identical records back to back.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DA20C358-7A6B-44D3-A692-BE44D5118126")]
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    public struct FirstPartials3d {
        
        /// <summary>
        /// First of the pair; swapping Du and Dv compiles cleanly but exchanges their meaning for
        /// native readers.
        /// </summary>
        public MicroStationDGN.Point3d Du;
        
        /// <summary>
        /// Second record, starting right after Du with no padding between two equal-sized members.
        /// </summary>
        public MicroStationDGN.Point3d Dv;
    }
    
    /// <summary>
    /// ClassInterfaceType.None exposes no class interface, so callers use _Font or Font to reach
    /// the native font object.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("DFAD7BAD-F0AA-4088-971D-AA866D927210")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class FontClass : MicroStationDGN._Font, MicroStationDGN.Font {
        
        /// <summary>
        /// Hidden but not Restricted, so the member is kept out of browsers yet stays callable;
        /// pVal passes the address of the caller's int with Size, in and out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern void _GetFontData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
    }
    
    /// <summary>
    /// Implementing IEnumerable is what lets C# code use foreach on the native font collection.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("81E0736A-C5A7-4B03-A0AB-49F7232EBDBD")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class FontsClass : MicroStationDGN._Fonts, MicroStationDGN.Fonts, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard COM new-enum id; EnumeratorToEnumVariantMarshaler wraps the
        /// native IEnumVARIANT as an IEnumerator, which foreach then walks. FNonBrowsable and
        /// FHidden keep it out of object browsers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable | System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Type and NamePattern go in by value, with NamePattern as a BSTR. PreviouslyFoundFont is
        /// marked Optional and crosses as an interface pointer, so a null argument reaches the
        /// native side as a null pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern MicroStationDGN.Font Find([System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdFontType Type, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string NamePattern, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Font PreviouslyFoundFont);
        
        /// <summary>
        /// Hidden and parameterless; it takes no inputs and returns nothing, so any effect shows
        /// only in later calls on the collection.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        public virtual extern void Refresh();
    }
    
    /// <summary>
    /// Implements three interfaces; the Pattern members below are explicit implementations,
    /// reachable only through a Pattern-typed reference, while _GetPatternData and let_LineStyle
    /// are also public on the class.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("05515BE2-76C3-11D5-827F-0050DA59EDB6")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImportAttribute()]
    public class HatchPatternClass : MicroStationDGN._HatchPattern, MicroStationDGN.HatchPattern, MicroStationDGN.Pattern {
        
        /// <summary>
        /// Hidden but callable; pVal passes the caller's int by address with Size, in and out.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        public virtual extern void _GetPatternData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// SpecialName marks this as an accessor-style method, giving a second way to assign
        /// LineStyle beside the property's set accessor; both take the value as an interface
        /// pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        public virtual extern void let_LineStyle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.LineStyle pVal);
        
        /// <summary>
        /// An explicit implementation with the same signature as the public _GetPatternData, so a
        /// Pattern-typed reference binds here and a class-typed reference binds to the public one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        extern void MicroStationDGN.Pattern._GetPatternData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// Explicit Pattern property with a native getter and setter; no range is enforced on the
        /// double here.
        /// </summary>
        extern double MicroStationDGN.Pattern.Angle1 {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            
            // The setter's value is marked In, so it travels to the native side only and nothing
            // is copied back.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// An int property reached only through Pattern; both accessors are native calls.
        /// </summary>
        extern int MicroStationDGN.Pattern.Color {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// A double with native accessors; like Angle1, nothing in managed code constrains its
        /// value.
        /// </summary>
        extern double MicroStationDGN.Pattern.Spacing1 {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// An int property; any limit on valid weights is applied on the native side, if anywhere.
        /// </summary>
        extern int MicroStationDGN.Pattern.LineWeight {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Both accessors marshal the LineStyle as an interface pointer; the getter returns a
        /// wrapper around whatever object the native side holds.
        /// </summary>
        extern MicroStationDGN.LineStyle MicroStationDGN.Pattern.LineStyle {
            
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.InAttribute()]
            [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
            set;
        }
        
        /// <summary>
        /// The Pattern-interface counterpart of the public let_LineStyle, so assignment through
        /// either reference type reaches native code.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        extern void MicroStationDGN.Pattern.let_LineStyle([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.LineStyle pVal);
        
        /// <summary>
        /// Both accessors are Hidden, and the MsdValueSource value decides where the color comes
        /// from, by the enum's meaning on the native side.
        /// </summary>
        extern MicroStationDGN.MsdValueSource MicroStationDGN.Pattern.ColorSource {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// Same hidden get and set pattern as ColorSource, applied to line weight.
        /// </summary>
        extern MicroStationDGN.MsdValueSource MicroStationDGN.Pattern.LineWeightSource {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
        
        /// <summary>
        /// The last explicit Pattern member; its hidden accessors follow the same pattern as the
        /// other Source properties.
        /// </summary>
        extern MicroStationDGN.MsdValueSource MicroStationDGN.Pattern.LineStyleSource {
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            get;
            
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
            [param: System.Runtime.InteropServices.InAttribute()]
            set;
        }
    }
    
    /// <summary>
    ///   <para>Event handler for before attach</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("F5F55886-64DD-4E4F-BAFC-A06D80FB157D")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface IAttachmentEvents {
        
        /// <summary>
        ///   <para>Allow insertion of files that are not DGN</para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void BeforeAttach([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] ref string FileName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool AllowAttachment);
    }
    
    /// <summary>
    ///   <para>An interface to capture notifications of undo/redo and element add, delete, and change events.</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    [System.Runtime.InteropServices.GuidAttribute("6047FA5B-6369-4E0C-BFE3-1218506883CE")]
    public interface IChangeTrackEvents {
        
        /// <summary>
        ///   <para>Occurs at the beginning of an undo or redo operation .</para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void BeginUndoRedo([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Element AfterUndoRedo, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Element BeforeUndoRedo, [System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdChangeTrackAction Action, [System.Runtime.InteropServices.InAttribute()] bool IsUndo);
        
        /// <summary>
        ///   <para>Occurs after an undo or redo operation is complete.</para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void FinishUndoRedo([System.Runtime.InteropServices.InAttribute()] bool IsUndo);
        
        /// <summary>
        ///   <para>Occurs when elements are added, deleted, or changed.</para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        void ElementChanged([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Element AfterChange, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.Element BeforeChange, [System.Runtime.InteropServices.InAttribute()] MicroStationDGN.MsdChangeTrackAction Action, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool CantBeUndone);
        
        /// <summary>
        ///   <para>Occurs when any undomark, saveas, or savechanges is done.</para>
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        void Mark();
        /// <summary>
        /// Declared after Mark, so it takes the final slot of this dual interface; its place in the
        /// order matters to vtable callers.
        /// </summary>
        void Reset();
    }
    
    // convert v8 to v7 DGN interface
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("729657CA-396F-11D5-A932-00508B4D8FED")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FRestricted | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface IConvertV8ToV7 {
        
        /// <summary>
        /// BeforeSave and AfterSave take no arguments and sit in the first and last slots, around
        /// the three mapping methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        void BeforeSave();
        
        // converts v8 levels to integer numbers.  
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        short MapV8LevelNameToNumber([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string LevelName);
        
        /// <summary>
        /// Takes and returns a BSTR; the marshaler builds a new managed string from the returned
        /// value and releases the native one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string MapV8CellNameToV7([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string V8Name);
        
        // converts v8 font names to integer numbers.
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        short MapV8FontNameToNumber([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FontName);
        
        /// <summary>
        /// Last slot of the interface, matching BeforeSave in the first one.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        void AfterSave();
    }
    
    /// <summary>
    ///   <para>An event interface for locate filtering of elements.</para>
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("67CBDE4A-F073-11D4-A8E6-00508B4D8FED")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDual)]
    public interface ILocateCommandEvents {
        
        /// <summary>
        /// Parameterless notification; an implementation cannot report anything back through it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        void LocateFailed();
        
        /// <summary>
        /// Element is inward only, while Point and Accepted are marshaled in and out, so an
        /// implementation can change the point and the accept flag and both changes reach the
        /// caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        void LocateFilter([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN._Element Element, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point3d Point, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref bool Accepted);
        
        /// <summary>
        /// Parameterless, like LocateFailed; it carries no element or point.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        void LocateReset();
        
        /// <summary>
        /// Takes nothing and returns nothing; any release of resources happens in the
        /// implementation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        void Cleanup();
        
        /// <summary>
        /// Final slot of the interface; members added later should go after it to keep existing
        /// vtable positions.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        void Start();
    }
}
