namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    using System;
    using System.Collections;
    /// <summary>
    ///DispInterface _DimensionStyle wrapper class
    /// </summary>
    [ComImport()]
    [Guid("1029259F-450F-40DB-95E7-7B25E4019127")]
    [TypeLibType(4288)]
    public interface _DimensionStyle
    {
        /// <summary>
        ///Member MicroStationDGN.DimensionStyle_GetDimensionStyleData wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        [TypeLibFunc(((short)(0x41)))]
        void _GetDimensionStyleData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleOverallLineStyle wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743812)]
        void let_OverallLineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle LineStyle);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleExtensionLineStyle wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743815)]
        void let_ExtensionLineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle LineStyle);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleTerminatorLineStyle wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        void let_TerminatorLineStyle([In()] [MarshalAs(UnmanagedType.Interface)] LineStyle LineStyle);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowRightExtensionLineForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744209)]
        short get_ShowRightExtensionLineForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowRightExtensionLineForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744209)]
        void set_ShowRightExtensionLineForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleAlignAngularExtensionLinesToChordForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744211)]
        short get_AlignAngularExtensionLinesToChordForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleAlignAngularExtensionLinesToChordForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744211)]
        void set_AlignAngularExtensionLinesToChordForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowCenterMarkForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744213)]
        short get_ShowCenterMarkForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowCenterMarkForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744213)]
        void set_ShowCenterMarkForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleStackSegmentsForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744215)]
        short get_StackSegmentsForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleStackSegmentsForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744215)]
        void set_StackSegmentsForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrefixSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744217)]
        short get_PrefixSymbolForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrefixSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744217)]
        void set_PrefixSymbolForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSuffixSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744219)]
        short get_SuffixSymbolForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSuffixSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744219)]
        void set_SuffixSymbolForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleFirstTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744221)]
        short get_FirstTerminatorForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleFirstTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744221)]
        void set_FirstTerminatorForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleJointTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744223)]
        short get_JointTerminatorForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleJointTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744223)]
        void set_JointTerminatorForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleLeftTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744225)]
        short get_LeftTerminatorForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleLeftTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744225)]
        void set_LeftTerminatorForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleRightTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744227)]
        short get_RightTerminatorForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleRightTerminatorForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744227)]
        void set_RightTerminatorForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowArcLengthSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744229)]
        short get_ShowArcLengthSymbolForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleShowArcLengthSymbolForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744229)]
        void set_ShowArcLengthSymbolForTool([In()] MsdDimType DimensionCommand, [In()] short Integer);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleVerticalTextOptionsForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744231)]
        MsdDimVerticalTextOptions get_VerticalTextOptionsForTool([In()] MsdDimType DimensionCommand);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleVerticalTextOptionsForTool wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744231)]
        void set_VerticalTextOptionsForTool([In()] MsdDimType DimensionCommand, [In()] MsdDimVerticalTextOptions MsdDimVerticalTextOptions);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrimaryMasterUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744233)]
        MeasurementUnit get_PrimaryMasterUnit();
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrimaryMasterUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744233)]
        void set_PrimaryMasterUnit([In()] ref MeasurementUnit MasterUnit);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrimarySubUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744235)]
        MeasurementUnit get_PrimarySubUnit();
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStylePrimarySubUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744235)]
        void set_PrimarySubUnit([In()] ref MeasurementUnit SubUnit);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSecondaryMasterUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744237)]
        MeasurementUnit get_SecondaryMasterUnit();
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSecondaryMasterUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744237)]
        void set_SecondaryMasterUnit([In()] ref MeasurementUnit MasterUnit);
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSecondarySubUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744239)]
        MeasurementUnit get_SecondarySubUnit();
        
        /// <summary>
        ///Property MicroStationDGN.DimensionStyleSecondarySubUnit wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610744239)]
        void set_SecondarySubUnit([In()] ref MeasurementUnit SubUnit);
        
        /// <summary>
        ///Member MicroStationDGN.DimensionStyleGetPrimaryUnits wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610744241)]
        void GetPrimaryUnits([In()] [Out()] ref MeasurementUnit MasterUnit, [In()] [Out()] ref MeasurementUnit SubUnit);
        
        /// <summary>
        ///Member MicroStationDGN.DimensionStyleSetPrimaryUnits wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610744242)]
        void SetPrimaryUnits([In()] ref MeasurementUnit MasterUnit, [In()] ref MeasurementUnit SubUnit);
        
        /// <summary>
        ///Member MicroStationDGN.DimensionStyleGetSecondaryUnits wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610744243)]
        void GetSecondaryUnits([In()] [Out()] ref MeasurementUnit MasterUnit, [In()] [Out()] ref MeasurementUnit SubUnit);
        
        /// <summary>
        ///Member MicroStationDGN.DimensionStyleSetSecondaryUnits wrapper class
        /// </summary>
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [DispId(1610744244)]
        void SetSecondaryUnits([In()] ref MeasurementUnit MasterUnit, [In()] ref MeasurementUnit SubUnit);
    }
    
    /// <summary>
    ///DispInterface _DimensionStyles wrapper class
    /// </summary>
    [ComImport()]
    [Guid("BE1505EC-D517-48B7-A345-D52B1E3B4C37")]
    [TypeLibType(4288)]
    public interface _DimensionStyles : System.Collections.IEnumerable
    {
        /// <summary>
        ///Method MicroStationDGN.DimensionStylesGetEnumerator wrapper class
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(((short)(0x440)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler" +
            ", CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f1" +
            "1d50a3a")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        ///Method MicroStationDGN.DimensionStylesRefresh wrapper class
        /// </summary>
        [DispId(1610743811)]
        [TypeLibFunc(((short)(0x40)))]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Refresh();
    }
    
    /// <summary>
    ///DispInterface _DisplayPath wrapper class
    /// </summary>
    [ComImport()]
    [TypeLibType(4304)]
    [Guid("E4FBD15F-5666-44FD-ACA1-0B16D93342BE")]
    public interface _DisplayPath
    {
        /// <summary>
        ///Member MicroStationDGN.DisplayPathGetDisplayPathData wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743808)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void _GetDisplayPathData([In()] [Out()] ref int pVal, [In()] int Size);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathToString wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743810)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string ToString();
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathGetElementAt wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743814)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElementAt([In()] int Depth);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathReplaceElementAt wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743815)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void ReplaceElementAt([In()] int Depth, [In()] [MarshalAs(UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathDraw wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743818)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void Draw([In()] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal, [In()] MsdViewMask ViewMask = MsdViewMask.msdViewMaskAllViews, [In()] int BeginningAtDepth = 1, [In()] MsdDisplayPathDrawingPurpose Purpose = MsdDisplayPathDrawingPurpose.msdDisplayPathDrawingPurposeNotSpecified);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathGetKeypointAssociation wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743819)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        AssociationPoint GetKeypointAssociation([In()] int ReferenceVertex, [In()] int DistanceNumerator, [In()] int DistanceDenominator);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathContains wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743820)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        bool Contains([In()] [MarshalAs(UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        ///Member MicroStationDGN.DisplayPathSetHighlighted wrapper class
        /// </summary>
        [TypeLibFunc(((short)(0x40)))]
        [DispId(1610743821)]
        [MethodImplAttribute(MethodImplOptions.InternalCall)]
        void SetHighlighted([In()] bool TurnOn);
    }
}
