/*
 * Declares the COM-imported dual interface through which managed code drives a shared cell element
 * in the MicroStation DGN automation model, with every call forwarded by the runtime's interop
 * layer to the native object. Its members cover raw element-data access, geometric edits such as
 * move, rotate, scale, mirror and transform, tags, XData keyed by application name, database
 * links, user attribute data, and rendering to a picture or a file. The interface is bound through
 * its vtable, so the order in which members are declared fixes which native slot each call
 * reaches, while the DispId values serve late-bound IDispatch callers. No state is kept on the
 * managed side; everything lives in the native element.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Diagnostics.CodeAnalysis;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// The GUID is the interface identifier the runtime passes to QueryInterface when a native
    /// object is cast to this type, so changing it makes every such cast fail with an
    /// InvalidCastException.
    /// </summary>
    [Guid("4D6E1869-6B15-11D5-A95C-00508B4D8FED")]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible)]
    [ComImport()]
    public interface _SharedCellElement
    {
        /// <summary>
        /// InternalCall with the Runtime code type means there is no managed body: the CLR
        /// generates a stub that marshals the arguments and calls the native vtable slot, which is
        /// why inserting or reordering members changes which native method runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743808)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Same restricted, hidden shape as _GetElementData: an int passed by address plus a Size
        /// passed by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743809)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743810)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _Synchronize();
        
        /// <summary>
        /// The result is typed as the generic _Element interface, so a caller that needs
        /// shared-cell members must cast it back, which triggers another QueryInterface.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743869)]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Transform3d is passed by reference but marked In only, so it is declared as input and
        /// the marshaler is not asked to copy changes back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743889)]
        void Transform([In] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is In, Out, unlike the points passed to Transform and Rotate, so the marshaler
        /// copies any change the native side makes back into the caller's Point3d.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743890)]
        void Move([In, Out] ref Point3d Offset);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// A C# caller that omits DrawMode gets msdDrawingModeNormal from the
        /// DefaultParameterValue.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743895)]
        void Redraw([In, Optional] [DefaultParameterValue(MsdDrawingMode.msdDrawingModeNormal)] MsdDrawingMode DrawMode);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743898)]
        Array GetTags();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743900)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743901)]
        void DeleteAllTags();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743903)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// The result is a SAFEARRAY of VT_RECORD entries, each marshaled as an XDatum struct, for
        /// the application name passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743906)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD,
            SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is ref and In, Out, so the native side may hand back a different array, and the
        /// caller's variable then refers to the returned one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743907)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD,
            SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743908)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743909)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743910)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional with no default value, so a C# caller that omits it passes the
        /// enum's default value, while EntityNumber defaults to 0; HasAnyDatabaseLinks takes the
        /// same pair with the same defaults.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743911)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In, Optional, DefaultParameterValue(0)] int EntityNumber);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743912)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In, Optional, DefaultParameterValue(0)] int EntityNumber);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743913)]
        void RemoveAllDatabaseLinks();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743914)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743915)]
        Array GetUserAttributeData([In] int AttributeID);
        
        /// <summary>
        /// AttributeID and the 16-bit Index are both passed by value, and the 16-bit result is
        /// returned straight from the native call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743916)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743917)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetSubElements();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743918)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743920)]
        bool IsPoint();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743940)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        Array AddTagsFromDefinition();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743945)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);
        
        /// <summary>
        /// Detach is Optional with no default value, so leaving it out from C# passes false; the
        /// result comes back as a plain int.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743946)]
        int MdlElementDescrP([In, Optional] bool Detach);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743949)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743950)]
        bool HasAnyXData();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743951)]
        void DeleteAllXData();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743952)]
        Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot, the scale origins and the mirror plane points in this group are all passed by
        /// reference as In only, so none of them is written back to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743955)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743956)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743957)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743958)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743959)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743960)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        
        /// <summary>
        /// The picture comes back as a raw IUnknown held in an object, so callers must cast it to
        /// the interface they expect; DrawBackGround defaults to false here, as it does in
        /// DrawToFile.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743962)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In, Optional] [DefaultParameterValue(false)] bool DrawBackGround);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743963)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743965)]
        Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked must always be given; when omitted, TraverseType defaults to
        /// msdMemberTraverseCopy and NewTraversal to true.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743966)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In, Optional] [DefaultParameterValue(MsdMemberTraverseType.msdMemberTraverseCopy)] MsdMemberTraverseType TraverseType, [In, Optional] [DefaultParameterValue(true)] bool NewTraversal);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743971)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In, Optional] [DefaultParameterValue(false)] bool DrawBackGround);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743980)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void _Validate([In] bool ForWriting);
        
        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional without a default value, so C# callers that
        /// leave them out pass 0 for each.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743981)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);
        
        /// <summary>
        /// Returns a SAFEARRAY of VT_RECORD entries marshaled as Point3d structs; Tolerance is
        /// passed through by value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743982)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD,
            SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so the caller receives two interface
        /// references from the native side. ViewSpecifier is marshaled as a VARIANT because
        /// UnmanagedType.Struct on an object means VARIANT, so it can hold any value the marshaler
        /// can place in one.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610743983)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }
}
