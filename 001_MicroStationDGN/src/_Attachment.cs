/*
 * Declares two COM-imported interfaces through which managed code calls a native DGN object model:
 * _Attachment, whose members work on one attachment's elements, selection, units, transforms, user
 * attributes and extended data, and _Attachments, an enumerable collection that can be refreshed
 * or have an entry removed. Neither interface holds managed state. Every member is an InternalCall
 * stub, so each call goes straight to the underlying COM object, and its effects and failures come
 * from that object. Get and set methods that share a DispId form one COM property.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System;
    
    
    /// <summary>
    /// ComImport with this Guid ties the interface to the native interface identity. No
    /// InterfaceType is given, so the runtime treats it as dual and calls members through vtable
    /// slots in declaration order. Reordering, inserting or removing members here would send calls
    /// to a different native method.
    /// </summary>
    [GuidAttribute("F197CE9C-4A41-44C6-AADA-62985D06D75C")]
    [TypeLibTypeAttribute(((short)(4288)))]
    [ComImport()]
    public interface _Attachment
    {
        /// <summary>
        /// The int is passed by reference in both directions together with Size, so the native side
        /// reads the caller's variable and may overwrite it; what both values mean is set only by
        /// the native implementation.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(65)))]
        [DispId(1610743808)]
        void _GetModelReferenceData(
            [In()]
            [Out()]
            ref int pVal, 
            [In()]
            int Size);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        void RemoveElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        void AddElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element);
        
        /// <summary>
        /// Elements is marshaled as a SAFEARRAY of IDispatch pointers typed as _Element. It is
        /// passed by ref, so after the call the caller's array variable may refer to an array the
        /// native side wrote back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void AddElements(
            [In()]
            [Out()]
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_DISPATCH, SafeArrayUserDefinedSubType=typeof(_Element))]
            ref System.Array Elements);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        void ReplaceElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element OldElement, 
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element NewElement);
        
        /// <summary>
        /// DisplayAsSelected is a C# optional parameter, so callers that omit it pass true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743819)]
        void SelectElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element, 
            [In()]
            bool DisplayAsSelected = true);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743820)]
        void UnselectElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743823)]
        void UnselectAllElements();
        
        /// <summary>
        /// Returns an ElementEnumerator over the current selection, which SelectElement,
        /// UnselectElement and UnselectAllElements change.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743824)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetSelectedElements();
        
        /// <summary>
        /// Marked SpecialName and sharing its DispId with set_StorageUnit, this is the getter half
        /// of one COM property; the master and sub unit pairs below follow the same pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743829)]
        MeasurementUnit get_StorageUnit();
        
        /// <summary>
        /// The setter takes its MeasurementUnit by ref with In and Out, so the variable the caller
        /// passes may be written back by the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743829)]
        void set_StorageUnit(
            [In()]
            [Out()]
            ref MeasurementUnit pVal);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743831)]
        MeasurementUnit get_MasterUnit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743831)]
        void set_MasterUnit(
            [In()]
            [Out()]
            ref MeasurementUnit pVal);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743833)]
        MeasurementUnit get_SubUnit();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName()]
        [DispId(1610743833)]
        void set_SubUnit(
            [In()]
            [Out()]
            ref MeasurementUnit pVal);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743858)]
        [TypeLibFuncAttribute(((short)(64)))]
        void Refresh();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743859)]
        void Activate();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743883)]
        int MdlModelRefP();
        
        /// <summary>
        /// Looks an element up by an ID held in a DLong passed by reference; GetElementByID64 below
        /// does the same lookup from a plain 64-bit long.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743885)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElementByID(
            [In()]
            ref DLong ElementID);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743886)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElementByID64(
            [In()]
            long ElementID64);
        
        /// <summary>
        /// Callers that omit DrawMode get msdDrawingModeNormal.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743887)]
        void Redraw(
            [In()]
            MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// Pivot travels by reference in both directions, and the three angles are passed
        /// separately for the X, Y and Z axes. ViewSpecifier is marshaled as a VARIANT, so any
        /// value the native side accepts can be passed.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743888)]
        void Rotate(
            [In()]
            [Out()]
            ref Point3d Pivot, 
            [In()]
            double AboutX, 
            [In()]
            double AboutY, 
            [In()]
            double AboutZ, 
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object ViewSpecifier);
        
        /// <summary>
        /// This method and GetMasterToReferenceTransform return their Transform3d results directly
        /// rather than through ref parameters.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743900)]
        Transform3d GetReferenceToMasterTransform();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743901)]
        Transform3d GetMasterToReferenceTransform();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743906)]
        [TypeLibFuncAttribute(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath CreateDisplayPath(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element);
        
        /// <summary>
        /// The AssociationPoint is passed by reference and only marshaled in; the resulting Point3d
        /// comes back as the return value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743908)]
        [TypeLibFuncAttribute(((short)(64)))]
        Point3d Point3dFromAssociationPoint(
            [In()]
            ref AssociationPoint AssociationPoint);
        
        /// <summary>
        /// Both points are marshaled in and out by reference, so the caller's Point3d variables may
        /// be changed by the call even though only a bool is returned.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743909)]
        [TypeLibFuncAttribute(((short)(64)))]
        bool PointsEffectivelyEqual(
            [In()]
            [Out()]
            ref Point3d Point1, 
            [In()]
            [Out()]
            ref Point3d Point2);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743912)]
        void Rewrite();
        
        /// <summary>
        /// Offset is passed by reference but only marshaled in. ApplyToClipElement picks whether
        /// the clip element is moved as well.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743913)]
        void Move(
            [In()]
            ref Point3d Offset, 
            [In()]
            bool ApplyToClipElement);
        
        /// <summary>
        /// Scales by one ScaleFactor about Origin; ApplyToClipElement has the same role as in Move.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743914)]
        void ScaleUniform(
            [In()]
            ref Point3d Origin, 
            [In()]
            double ScaleFactor, 
            [In()]
            bool ApplyToClipElement);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743925)]
        [TypeLibFuncAttribute(((short)(64)))]
        MsdViewMask ViewMask();
        
        /// <summary>
        /// IncludeAttachments picks whether the returned Range3d takes attachments into account.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743926)]
        Range3d Range(
            [In()]
            bool IncludeAttachments);
        
        /// <summary>
        /// CopyContext is optional; when omitted, null is marshaled as a null interface pointer to
        /// the native side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743927)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element CopyElement(
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            _Element Element, 
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            CopyContext CopyContext = null);
        
        /// <summary>
        /// Strings cross the boundary as BSTRs. This method parses a working-units string into a
        /// double, and DoubleToWorkingUnits formats a double the other way.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743928)]
        double WorkingUnitsToDouble(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743929)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string DoubleToWorkingUnits(
            [In()]
            double Value);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743930)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetLastValidGraphicalElement();
        
        /// <summary>
        /// The returned array is not given a SAFEARRAY subtype here, so its element type is
        /// whatever the native side supplies for AttributeID.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743931)]
        System.Array GetUserAttributeData(
            [In()]
            int AttributeID);
        
        /// <summary>
        /// Stores the contents of a DataBlock under AttributeID; DeleteUserAttributeData removes
        /// one entry chosen by AttributeID and Index and returns a short status from the native
        /// side.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743932)]
        void AddUserAttributeData(
            [In()]
            int AttributeID, 
            [In()]
            [MarshalAs(UnmanagedType.Interface)]
            DataBlock AttributeData);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743933)]
        short DeleteUserAttributeData(
            [In()]
            int AttributeID, 
            [In()]
            short Index);
        
        /// <summary>
        /// Extended data is keyed by ApplicationName and returned as a SAFEARRAY of XDatum records.
        /// HasXData, DeleteXData and GetXDataApplicationNames work with the same keys.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743934)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        System.Array GetXData(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string ApplicationName);
        
        /// <summary>
        /// NewXData is passed by ref as a SAFEARRAY of XDatum records, so the native side may
        /// replace the caller's array variable while storing the data.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743935)]
        void SetXData(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string ApplicationName, 
            [In()]
            [Out()]
            [MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
            ref System.Array NewXData);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743936)]
        bool HasXData(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743937)]
        bool HasAnyXData();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743938)]
        void DeleteXData(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743939)]
        void DeleteAllXData();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743940)]
        System.Array GetXDataApplicationNames();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743947)]
        void PropagateAnnotationScale();
        
        /// <summary>
        /// FileSpecification is passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743948)]
        void SetAttachNameDeferred(
            [In()]
            [MarshalAs(UnmanagedType.BStr)]
            string FileSpecification);
    }
    
    /// <summary>
    /// The collection interface inherits IEnumerable, so callers can use foreach over it, with the
    /// native enumerator doing the work.
    /// </summary>
    [TypeLibTypeAttribute(((short)(4288)))]
    [GuidAttribute("E7EAE901-F6D3-4FFE-81A9-32618052BDA2")]
    [ComImport()]
    public interface _Attachments : System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM id for a collection's enumerator. The
        /// EnumeratorToEnumVariantMarshaler wraps the returned IEnumVARIANT as a .NET IEnumerator.
        /// The new modifier hides IEnumerable.GetEnumerator, so calls through this interface use
        /// the marshaled COM version.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(1088)))]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();
        
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFuncAttribute(((short)(64)))]
        [DispId(1610743811)]
        void Refresh();
        
        /// <summary>
        /// AttachmentSpecifier is marshaled as a VARIANT, so the caller's value is handed unchanged
        /// to the native side, which decides how it selects the attachment to remove.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        void Remove(
            [In()]
            [MarshalAs(UnmanagedType.Struct)]
            object AttachmentSpecifier);
    }
}
