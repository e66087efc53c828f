/*
 * Declares the COM interface through which managed code drives a dimension element of the
 * MicroStation DGN object model. The runtime forwards each call to the underlying COM object,
 * matched by the dispatch identifier on each member. The members cover element-wide operations
 * (cloning, geometric transforms, rewriting and redrawing, tags, extended data, database links and
 * user attribute data) and dimension-specific values read and written per point or per segment.
 * Indexed properties appear as get_ and set_ method pairs that share one DispId, so C# callers
 * invoke the accessor methods directly with an index. Strings cross as BSTRs and arrays as
 * SAFEARRAYs, some of them typed as arrays of XDatum or Point3d records.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport together with the Guid makes the runtime treat this as an existing COM interface
    /// with that interface ID. The GUID must match the one the COM object exposes, or casting the
    /// object to this interface fails with an InvalidCastException.
    /// </summary>
    [ComImport]
    [TypeLibType(((short)(4288)))]
    [Guid("A52AF9BB-9A02-466E-847B-A0F4DEE6585D")]
    public interface _DimensionElement {
        
        /// <summary>
        /// Passes the caller's int variable by reference, alongside a separate Size argument
        /// supplied by the caller. The callee therefore receives the variable's address and can
        /// write back into it.
        /// </summary>
        [DispId(1610743808)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        void _GetElementData(ref int pVal, int Size);
        
        [DispId(1610743809)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(65)))]
        void _SetElementData(ref int pVal, int Size);
        
        [DispId(1610743810)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// The clone is returned as the general _Element interface. Reaching the dimension members
        /// again needs a cast, which on a COM object performs an interface query.
        /// </summary>
        [DispId(1610743866)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();
        
        /// <summary>
        /// SpecialName marks this method as a property accessor rather than an ordinary method. The
        /// style crosses as a COM interface pointer.
        /// </summary>
        [DispId(1610743869)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// The Transform3d struct is passed by address but marked input only.
        /// </summary>
        [DispId(1610743889)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Transform([In] ref Transform3d Transform3d);
        
        /// <summary>
        /// Offset is passed by ref without an In attribute, so the marshaler treats it as an in/out
        /// argument.
        /// </summary>
        [DispId(1610743890)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Move(ref Point3d Offset);
        
        [DispId(1610743894)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Rewrite();
        
        /// <summary>
        /// Calling Redraw() with no argument passes msdDrawingModeNormal, because the C# default
        /// value is compiled into the call site.
        /// </summary>
        [DispId(1610743895)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);
        
        [DispId(1610743898)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array GetTags();
        
        /// <summary>
        /// Takes the TagSet as an interface pointer and returns an untyped Array, so callers must
        /// cast its elements themselves.
        /// </summary>
        [DispId(1610743900)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        [DispId(1610743901)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DeleteAllTags();
        
        [DispId(1610743903)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);
        
        /// <summary>
        /// Reads the extended data stored under one application name. The SAFEARRAY of XDatum
        /// records becomes a managed Array whose elements are XDatum values.
        /// </summary>
        [DispId(1610743906)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        /// <summary>
        /// NewXData is a ref SAFEARRAY of XDatum records, so the caller's array variable may be
        /// replaced on return by whatever the callee writes back.
        /// </summary>
        [DispId(1610743907)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);
        
        [DispId(1610743908)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [DispId(1610743909)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);
        
        [DispId(1610743910)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);
        
        /// <summary>
        /// When arguments are omitted, EntityNumber is 0 and DatabaseType is the zero value of
        /// MsdDatabaseLinkage, since that parameter is Optional with no default value.
        /// HasAnyDatabaseLinks below follows the same rule.
        /// </summary>
        [DispId(1610743911)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In, Optional, DefaultParameterValue(0)] int EntityNumber);
        
        [DispId(1610743912)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In, Optional, DefaultParameterValue(0)] int EntityNumber);
        
        [DispId(1610743913)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RemoveAllDatabaseLinks();
        
        [DispId(1610743914)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);
        
        [DispId(1610743915)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array GetUserAttributeData([In] int AttributeID);
        
        /// <summary>
        /// Removes one entry selected by AttributeID and a short Index, and returns a short to the
        /// caller.
        /// </summary>
        [DispId(1610743916)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);
        
        [DispId(1610743917)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();
        
        /// <summary>
        /// Each per-point extension line setting is a get_ and set_ pair sharing one DispId, which
        /// forms a single indexed COM property keyed by iPoint. The color, weight and style pairs
        /// that follow repeat this pattern.
        /// </summary>
        [DispId(1610743929)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_ExtensionLineExtensionPerPoint([In] int iPoint);
        
        [DispId(1610743929)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_ExtensionLineExtensionPerPoint([In] int iPoint, [In] double pVal);
        
        [DispId(1610743931)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_ExtensionLineColorPerPoint([In] int iPoint);
        
        [DispId(1610743931)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_ExtensionLineColorPerPoint([In] int iPoint, [In] int pVal);
        
        [DispId(1610743933)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        int get_ExtensionLineWeightPerPoint([In] int iPoint);
        
        [DispId(1610743933)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_ExtensionLineWeightPerPoint([In] int iPoint, [In] int pVal);
        
        /// <summary>
        /// The per-point style getter returns a LineStyle interface pointer rather than a value.
        /// Its setter takes one back in the same form.
        /// </summary>
        [DispId(1610743935)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.Interface)]
        LineStyle get_ExtensionLineStylePerPoint([In] int iPoint);
        
        [DispId(1610743935)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_ExtensionLineStylePerPoint([In] int iPoint, [In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// The per-segment text and leader settings use the same get_ and set_ pairing, keyed by
        /// iSegment instead of a point index.
        /// </summary>
        [DispId(1610743937)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_TextRotationPerSegment([In] int iSegment);
        
        [DispId(1610743937)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_TextRotationPerSegment([In] int iSegment, [In] double pVal);
        
        [DispId(1610743939)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        MsdTextJustification get_TextJustificationPerSegment([In] int iSegment);
        
        [DispId(1610743939)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_TextJustificationPerSegment([In] int iSegment, [In] MsdTextJustification pVal);
        
        /// <summary>
        /// Tangents come back as Point3d values. The matching setter takes the point by reference.
        /// </summary>
        [DispId(1610743941)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        Point3d get_CurveLeaderStartTangentPerSegment([In] int iSegment);
        
        [DispId(1610743941)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_CurveLeaderStartTangentPerSegment([In] int iSegment, [In] ref Point3d pVal);
        
        [DispId(1610743943)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        Point3d get_CurveLeaderEndTangentPerSegment([In] int iSegment);
        
        [DispId(1610743943)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_CurveLeaderEndTangentPerSegment([In] int iSegment, [In] ref Point3d pVal);
        
        /// <summary>
        /// In COM interop these bool parameters and results marshal by default as VARIANT_BOOL
        /// rather than a four-byte Win32 BOOL.
        /// </summary>
        [DispId(1610743945)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_UnderlineTextPerSegment([In] int iSegment);
        
        [DispId(1610743945)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_UnderlineTextPerSegment([In] int iSegment, [In] bool pVal);
        
        [DispId(1610743947)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_SuppressStartExtensionLinePerSegment([In] int iSegment);
        
        [DispId(1610743947)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_SuppressStartExtensionLinePerSegment([In] int iSegment, [In] bool pVal);
        
        [DispId(1610743949)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_SuppressEndExtensionLinePerSegment([In] int iSegment);
        
        [DispId(1610743949)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_SuppressEndExtensionLinePerSegment([In] int iSegment, [In] bool pVal);
        
        [DispId(1610743951)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_PrimaryIsReferencePerSegment([In] int iSegment);
        
        [DispId(1610743951)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_PrimaryIsReferencePerSegment([In] int iSegment, [In] bool pVal);
        
        [DispId(1610743953)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_SecondaryIsReferencePerSegment([In] int iSegment);
        
        [DispId(1610743953)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_SecondaryIsReferencePerSegment([In] int iSegment, [In] bool pVal);
        
        /// <summary>
        /// SegmentIndex defaults to 1 and Field to the zero value of MsdDimTextField.
        /// get_PrimaryText() therefore reads segment 1 with that field, while get_PrimaryText(2, f)
        /// reads segment 2.
        /// </summary>
        [DispId(1610743955)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_PrimaryText([In, Optional(), DefaultParameterValue(1)] int SegmentIndex, [In, Optional()] MsdDimTextField Field);
        
        /// <summary>
        /// The new text comes last, after the index arguments, which is the order a COM indexed
        /// property put uses. For example, set_PrimaryText(3, f, s) writes s into field f of
        /// segment 3.
        /// </summary>
        [DispId(1610743955)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_PrimaryText([In, Optional(), DefaultParameterValue(1)] int SegmentIndex, [In, Optional()] MsdDimTextField Field, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        
        /// <summary>
        /// Secondary text takes the same index arguments and defaults as PrimaryText: segment 1 and
        /// the zero field value.
        /// </summary>
        [DispId(1610743957)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_SecondaryText([In, Optional(), DefaultParameterValue(1)] int SegmentIndex, [In, Optional()] MsdDimTextField Field);
        
        [DispId(1610743957)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_SecondaryText([In, Optional(), DefaultParameterValue(1)] int SegmentIndex, [In, Optional()] MsdDimTextField Field, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
        
        /// <summary>
        /// With no argument this queries segment 1, like ActualValue below.
        /// </summary>
        [DispId(1610743959)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_HasSecondaryText([In, Optional, DefaultParameterValue(1)] int SegmentIndex);
        
        [DispId(1610743960)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        double get_ActualValue([In, Optional, DefaultParameterValue(1)] int SegmentIndex);
        
        /// <summary>
        /// Has the same shape as _GetElementData: a by-reference int plus a Size argument.
        /// </summary>
        [DispId(1610743980)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _DetachElementData(ref int pVal, int Size);
        
        /// <summary>
        /// Returns an int. Detach is optional with no default value, so it is false when omitted.
        /// </summary>
        [DispId(1610743981)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int MdlElementDescrP([In, Optional] bool Detach);
        
        [DispId(1610743984)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void MdlSetElementDescrP([In] int NewElementDescrP);
        
        /// <summary>
        /// These three calls act across every application name at once, unlike HasXData,
        /// DeleteXData and GetXData, which take a single name.
        /// </summary>
        [DispId(1610743985)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool HasAnyXData();
        
        [DispId(1610743986)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DeleteAllXData();
        
        [DispId(1610743987)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array GetXDataApplicationNames();
        
        /// <summary>
        /// The pivot is passed by address as input only, while the three angles go by value.
        /// RotateAboutZ takes a single angle instead.
        /// </summary>
        [DispId(1610743990)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Rotate([In] ref Point3d Pivot, double AboutX, double AboutY, double AboutZ);
        
        [DispId(1610743991)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void RotateAboutZ([In] ref Point3d Pivot, double Angle);
        
        /// <summary>
        /// ScaleAll takes a separate factor for each axis. ScaleUniform below applies one factor to
        /// all three; for example, ScaleUniform(o, 2) matches ScaleAll(o, 2, 2, 2) as far as the
        /// arguments go.
        /// </summary>
        [DispId(1610743992)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ScaleAll([In] ref Point3d Origin, double XFactor, double YFactor, double ZFactor);
        
        [DispId(1610743993)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ScaleUniform([In] ref Point3d Origin, double ScaleFactor);
        
        /// <summary>
        /// Takes the mirror plane as three points, while Mirror below takes only two.
        /// </summary>
        [DispId(1610743994)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);
        
        [DispId(1610743995)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);
        
        /// <summary>
        /// The picture comes back as a raw IUnknown in an object, which callers must cast to the
        /// interface they need. DrawBackGround is false when omitted.
        /// </summary>
        [DispId(1610743997)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In, Optional, DefaultParameterValue(false)] bool DrawBackGround);
        
        [DispId(1610743998)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();
        
        [DispId(1610744000)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        Array GetContainingNamedGroups();
        
        /// <summary>
        /// Only Locked is required. TraverseType defaults to msdMemberTraverseCopy and NewTraversal
        /// to true.
        /// </summary>
        [DispId(1610744001)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);
        
        /// <summary>
        /// Takes the same Width, Height and DrawBackGround arguments as GetPicture, with a target
        /// file name as a BSTR.
        /// </summary>
        [DispId(1610744006)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In, Optional, DefaultParameterValue(false)] bool DrawBackGround);
        
        [DispId(1610744018)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        Point3d get_Point([In] int iPoint);

        /// <summary>
        /// get_Rotation and set_Rotation share one DispId and form a single COM property. The
        /// setter takes the Matrix3d by reference.
        /// </summary>
        [DispId(1610744021)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        Matrix3d get_Rotation();
        
        [DispId(1610744021)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_Rotation(ref Matrix3d pVal);
        
        /// <summary>
        /// An indexed property keyed by an MsdDimStyleProp value, with a getter and setter under
        /// one DispId.
        /// </summary>
        [DispId(1610744023)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        bool get_PropertyOverridden(MsdDimStyleProp iProperty);
        
        [DispId(1610744023)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        void set_PropertyOverridden(MsdDimStyleProp iProperty, bool pVal);
        
        [DispId(1610744027)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [TypeLibFunc(((short)(64)))]
        void _Validate(bool ForWriting);
        
        /// <summary>
        /// MSLinkNumber and EntityNumber are Optional with no default value, so both are 0 when
        /// omitted. The call returns an int.
        /// </summary>
        [DispId(1610744028)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [Optional] int MSLinkNumber, [Optional] int EntityNumber);
        
        /// <summary>
        /// Returns a SAFEARRAY of Point3d records, so the managed Array holds Point3d values built
        /// using the given Tolerance.
        /// </summary>
        [DispId(1610744029)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out parameters, so callers pass uninitialized variables that
        /// receive _Element interface pointers. ViewSpecifier marshals as a VARIANT, so any value
        /// convertible to a VARIANT can be passed.
        /// </summary>
        [DispId(1610744030)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);
    }
}
