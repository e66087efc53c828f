/*
 * Declares managed views of two COM interfaces from a native DGN object model: one for a single
 * model reference, and one for a collection of model references. Neither interface has a managed
 * body. ComImport makes the runtime send each call to the native object and marshal every argument
 * as its attributes direct. Elements cross as _Element interface pointers, arrays as SAFEARRAYs
 * and strings as BSTRs. The collection hands out its items through a COM enumerator, which a
 * standard custom marshaler adapts so that foreach works over it.
 */
namespace Bentley.Interop.MicroStationDGN {
    using global::System;
    using global::System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID binds this interface to the native one. No InterfaceType attribute is given, so the
    /// runtime treats it as dual, and declaration order fixes the vtable slot of each member.
    /// Inserting, removing or reordering members shifts every later slot and sends calls to the
    /// wrong native method. PreserveSig is not set, so a failing HRESULT is raised as a managed
    /// exception instead of being returned.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D0529229-7C2D-48E0-B87C-6DFA583F47D4")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4288))]
    public interface _ModelReference {
        
        /// <summary>
        /// The native side reads pVal and may write it back, because it is marshaled both in and
        /// out by reference. Size goes across by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743808)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetModelReferenceData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref int pVal, [System.Runtime.InteropServices.InAttribute()] int Size);
        
        /// <summary>
        /// The element is marshaled as its _Element interface pointer, not as a variant or
        /// IDispatch.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743811)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// Like RemoveElement, this takes a single element as an interface pointer. Use AddElements
        /// to send a batch in one call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743813)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// The array is marshaled as a SAFEARRAY of dispatch pointers typed as _Element. Because it
        /// is ref with In and Out, the native side may hand back a different array, and the
        /// caller's variable is then replaced.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743814)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddElements([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))] ref System.Array Elements);
        
        /// <summary>
        /// Argument order matters: the element already in the model comes first, and its
        /// replacement comes second.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743818)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReplaceElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element OldElement, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element NewElement);
        
        /// <summary>
        /// DisplayAsSelected defaults to true. C# bakes that default into each call site at compile
        /// time, so callers that omit it always pass true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743819)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SelectElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element, [System.Runtime.InteropServices.InAttribute()] bool DisplayAsSelected=true);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743820)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnselectElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743823)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void UnselectAllElements();
        
        /// <summary>
        /// Returns an enumerator interface over the current selection. Its contents depend on
        /// earlier SelectElement, UnselectElement and UnselectAllElements calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743824)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetSelectedElements();

        /// <summary>
        /// Each get_ and set_ pair here shares one dispatch id. SpecialName marks both as property
        /// accessors, so late-bound callers reach them as one property, distinguished only by
        /// invoke kind.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743829)))]
        MicroStationDGN.MeasurementUnit get_StorageUnit();
        
        /// <summary>
        /// The new unit struct is passed by reference and marshaled both ways, so the caller's
        /// variable can hold different values after the call returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743829)))]
        void set_StorageUnit([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.MeasurementUnit pVal);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743831)))]
        MicroStationDGN.MeasurementUnit get_MasterUnit();
        
        /// <summary>
        /// Uses the same by-reference, two-way setter pattern as set_StorageUnit, so the struct
        /// passed in may come back changed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743831)))]
        void set_MasterUnit([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.MeasurementUnit pVal);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743833)))]
        MicroStationDGN.MeasurementUnit get_SubUnit();
        
        /// <summary>
        /// Uses the same two-way by-reference pattern as the other unit setters.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743833)))]
        void set_SubUnit([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.MeasurementUnit pVal);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743858)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Refresh();

        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743859)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Activate();
        
        /// <summary>
        /// The result is a plain 32-bit int returned from the native side. No marshaling converts
        /// it into any managed type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743868)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int MdlModelRefP();
        
        /// <summary>
        /// ElementID is passed by reference but marked In only, so changes the native side makes to
        /// the struct are not copied back. GetElementByID64 takes the identifier as a single 64-bit
        /// value instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743870)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element GetElementByID([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.DLong ElementID);
        
        /// <summary>
        /// The 64-bit identifier goes across by value, which avoids building a DLong struct as
        /// GetElementByID requires.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743871)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element GetElementByID64([System.Runtime.InteropServices.InAttribute()] long ElementID64);
        
        /// <summary>
        /// Takes one element interface pointer and returns a new _DisplayPath interface built from
        /// it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743872)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._DisplayPath CreateDisplayPath([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// The association point travels in by reference and is not copied back. The resulting
        /// Point3d struct is returned by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743874)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Point3d Point3dFromAssociationPoint([System.Runtime.InteropServices.InAttribute()] ref MicroStationDGN.AssociationPoint AssociationPoint);
        
        /// <summary>
        /// Both points are passed by reference and marshaled in and out, so either may come back
        /// altered. The result is a bool comparison of the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743875)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool PointsEffectivelyEqual([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point3d Point1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] ref MicroStationDGN.Point3d Point2);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743879)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.MsdViewMask ViewMask();
        
        /// <summary>
        /// IncludeAttachments is a bool with no MarshalAs, so COM interop marshals it as
        /// VARIANT_BOOL by default. The returned Range3d struct is copied out by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743880)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        MicroStationDGN.Range3d Range([System.Runtime.InteropServices.InAttribute()] bool IncludeAttachments);
        
        /// <summary>
        /// CopyContext defaults to null, and callers that omit it pass null. The copy comes back as
        /// a new _Element interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743881)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element CopyElement([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.CopyContext CopyContext=null);
        
        /// <summary>
        /// The input text crosses as a BSTR. DoubleToWorkingUnits performs the reverse conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743882)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double WorkingUnitsToDouble([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Value);
        
        /// <summary>
        /// The returned BSTR is converted into a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743883)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string DoubleToWorkingUnits([System.Runtime.InteropServices.InAttribute()] double Value);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743884)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element GetLastValidGraphicalElement();
        
        /// <summary>
        /// Returns a managed Array for the given attribute id, without explicit marshaling
        /// directions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743885)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID);
        
        /// <summary>
        /// The data block goes in as an interface pointer, stored under AttributeID.
        /// GetUserAttributeData reads by the same id, and DeleteUserAttributeData removes by id and
        /// Index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743886)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AddUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] MicroStationDGN.DataBlock AttributeData);
        
        /// <summary>
        /// Index chooses one entry under AttributeID. The short result comes from the native side
        /// as is.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743887)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([System.Runtime.InteropServices.InAttribute()] int AttributeID, [System.Runtime.InteropServices.InAttribute()] short Index);
        
        /// <summary>
        /// Returns a SAFEARRAY of XDatum records for one application name, marshaled as VT_RECORD
        /// so that each element is a struct, not an interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743888)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        System.Array GetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData must be an array of XDatum structs, because it is marshaled as a VT_RECORD
        /// SAFEARRAY. Being ref with In and Out, the caller's array reference may be replaced on
        /// return.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743889)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OutAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))] ref System.Array NewXData);
        
        /// <summary>
        /// Checks one application name. HasAnyXData checks all of them, and
        /// GetXDataApplicationNames lists them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743890)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743891)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        /// <summary>
        /// Removes the data for one application name only. DeleteAllXData clears every name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743892)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteXData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ApplicationName);
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743893)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        /// <summary>
        /// The names come back as a managed Array, and each name can be passed to GetXData,
        /// HasXData or DeleteXData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743894)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.Array GetXDataApplicationNames();
        
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743901)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void PropagateAnnotationScale();
        /// <summary>
        /// This property has no dispatch or marshaling attributes, so it takes its default ordinal
        /// and its getter fills the vtable slot right after PropagateAnnotationScale. The bool
        /// result is marshaled as VARIANT_BOOL.
        /// </summary>
        bool IsActive { get; }
        /// <summary>
        /// Its getter occupies the slot after IsActive, so the order of these two properties also
        /// matters. The _ElementCache result uses default interface marshaling.
        /// </summary>
        _ElementCache GraphicalElementCache { get; }
    }
    
    /// <summary>
    /// A ComImport interface does not inherit a vtable layout from IEnumerable. Its slots come only
    /// from the members declared below, in their order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BEA0A0D6-ACF6-4965-8666-02DFC9E1911B")]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute((short)(4288))]
    public interface _ModelReferences : System.Collections.IEnumerable {
        
        /// <summary>
        /// The new keyword redeclares GetEnumerator so it occupies a slot on this interface and
        /// hides the one inherited from IEnumerable. The dispatch id -4 is the one COM automation
        /// reserves for enumerators. EnumeratorToEnumVariantMarshaler wraps the native IEnumVARIANT
        /// as an IEnumerator, so foreach reaches it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(-4)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cu" +
            "stomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d" +
            "50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// This Refresh belongs to the collection and is separate from the one on _ModelReference.
        /// It sits in the slot after GetEnumerator.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(((int)(1610743811)))]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Refresh();
    }
}
