/*
 * Declares the constant sets used by the MicroStation DGN COM interop. These cover view masks and
 * view ids, element types and classes, change notifications, raster settings, text settings, tag
 * settings, file settings and a table of error codes. Nothing here holds state or runs code, so
 * callers pass these values across the COM boundary as plain integers. Some sets are single-bit
 * values meant to be combined with bitwise OR, others are sequential codes compared by equality,
 * and several leave numeric gaps that have no name. The error values are negative Int32 numbers,
 * so they fit a signed int directly.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Each named view is a single bit, view n being 1 &lt;&lt; (n - 1), so views 1 and 3 combine
    /// as 1 | 4 = 5 and a view is tested with (mask &amp; bit) != 0. The TypeLibType flag 16 is
    /// TypeLibTypeFlags.FHidden. The all-views member is -1, which sets all 32 bits and not only
    /// the eight view bits. It therefore differs numerically from the 0xFF used for all views in
    /// MsdViews, and a cast between the two sets does not turn one into the other.
    /// </summary>
    [TypeLibType(16)]
    public enum MsdViewMask
    {
        /// <summary>
        /// use view number 1 (View1Mask)
        /// </summary>
        msdViewMask1 = 1,

        /// <summary>
        /// use view number 2 (View2Mask)
        /// </summary>
        msdViewMask2 = 2,

        /// <summary>
        /// use view number 3 (View3Mask)
        /// </summary>
        msdViewMask3 = 4,

        /// <summary>
        /// use view number 4 (View4Mask)
        /// </summary>
        msdViewMask4 = 8,

        /// <summary>
        /// use view number 5 (View5Mask)
        /// </summary>
        msdViewMask5 = 0x10,

        /// <summary>
        /// use view number 6 (View6Mask)
        /// </summary>
        msdViewMask6 = 0x20,

        /// <summary>
        /// use view number 7 (View7Mask)
        /// </summary>
        msdViewMask7 = 0x40,

        /// <summary>
        /// use view number 8 (View8Mask)
        /// </summary>
        msdViewMask8 = 0x80,

        /// <summary>
        /// use all views (ViewAllMask)
        /// </summary>
        msdViewMaskAllViews = -1, // 0xFFFFFFFF
    }

    /// <summary>
    /// Members have no explicit values, so they number from 0 in declaration order, ending at 4 for
    /// the intersection type. Inserting a member in the middle renumbers every member after it.
    /// </summary>
    [TypeLibType(16)]
    public enum MsdDisplayPathType
    {
        /// <summary>
        /// Display is 0, so it is also default(MsdDisplayPathType).
        /// </summary>
        msdDisplayPathTypeDisplay,
        msdDisplayPathTypeSelection,
        msdDisplayPathTypeHit,
        msdDisplayPathTypeSnap,
        msdDisplayPathTypeIntersection,
    }

    /// <summary>
    /// Implicit numbering runs from 0 for the first member to 17 for the erase-before-modify
    /// member. Animation is pinned to 19, which leaves 18 unnamed, and the members after it
    /// continue from 20 to 26.
    /// </summary>
    [TypeLibType(16)]
    public enum MsdDisplayPathDrawingPurpose
    {
        msdDisplayPathDrawingPurposeNotSpecified,
        msdDisplayPathDrawingPurposeUpdate,
        msdDisplayPathDrawingPurposeUpdateDynamic,
        msdDisplayPathDrawingPurposeUpdateHealing,
        msdDisplayPathDrawingPurposeTransient,
        msdDisplayPathDrawingPurposeHilite,
        msdDisplayPathDrawingPurposeUnhilite,
        msdDisplayPathDrawingPurposeCreated,
        msdDisplayPathDrawingPurposeDeleted,
        msdDisplayPathDrawingPurposeChangedPre,
        msdDisplayPathDrawingPurposeChangedPost,
        msdDisplayPathDrawingPurposeRestoredPre,
        msdDisplayPathDrawingPurposeRestoredPost,
        msdDisplayPathDrawingPurposeRestoredDeleted,
        msdDisplayPathDrawingPurposeRestoredUndeleted,
        msdDisplayPathDrawingPurposeDynamics,
        msdDisplayPathDrawingPurposeEraseBeforeHilite,
        msdDisplayPathDrawingPurposeEraseBeforeModify,
        /// <summary>
        /// Because this value is explicit, the following members count up from it: RangeCalculation
        /// is 20, Plot is 21, and so on up to ClearHilitedFlag at 26.
        /// </summary>
        msdDisplayPathDrawingPurposeAnimation = 19,
        msdDisplayPathDrawingPurposeRangeCalculation,
        msdDisplayPathDrawingPurposePlot,
        msdDisplayPathDrawingPurposePick,
        msdDisplayPathDrawingPurposeFlash,
        msdDisplayPathDrawingPurposeUnFlash,
        msdDisplayPathDrawingPurposeRedraw,
        msdDisplayPathDrawingPurposeClearHilitedFlag,
    }

    /// <summary>
    /// Every member has an explicit value, so reordering members does not change any number. The
    /// gaps (0, 20, 29 to 32 and others) have no name, so casting such an int gives a value that
    /// Enum.IsDefined rejects and that ToString prints as a number. default(MsdElementType) is 0,
    /// which is one of the unnamed values.
    /// </summary>
    public enum MsdElementType
    {
        msdElementTypeCellLibraryHeader = 1,
        msdElementTypeCellHeader = 2,
        msdElementTypeLine = 3,
        msdElementTypeLineString = 4,
        msdElementTypeGroupData = 5,
        msdElementTypeShape = 6,
        msdElementTypeTextNode = 7,
        msdElementTypeDigSetData = 8,
        msdElementTypeDesignFileHeader = 9,
        msdElementTypeLevelSymbology = 10,
        msdElementTypeCurve = 11,
        msdElementTypeComplexString = 12,
        msdElementTypeConic = 13,
        msdElementTypeComplexShape = 14,
        msdElementTypeEllipse = 15,
        msdElementTypeArc = 16,
        msdElementTypeText = 17,
        msdElementTypeSurface = 18,
        msdElementTypeSolid = 19,
        msdElementTypeBsplinePole = 21,
        msdElementTypePointString = 22,
        msdElementTypeCone = 23,
        msdElementTypeBsplineSurface = 24,
        msdElementTypeBsplineBoundary = 25,
        msdElementTypeBsplineKnot = 26,
        msdElementTypeBsplineCurve = 27,
        msdElementTypeBsplineWeight = 28,
        msdElementTypeDimension = 33,
        msdElementTypeSharedCellDefinition = 34,
        msdElementTypeSharedCell = 35,
        msdElementTypeMultiLine = 36,
        msdElementTypeTag = 37,
        msdElementTypeDgnStoreComponent = 38,
        msdElementTypeDgnStoreHeader = 39,
        /// <summary>
        /// The member name carries the number 44 itself, and its value matches that number.
        /// </summary>
        msdElementType44 = 44,
        msdElementTypeMicroStation = 66,
        msdElementTypeRasterHeader = 87,
        msdElementTypeRasterComponent = 88,
        msdElementTypeRasterReference = 90,
        msdElementTypeRasterReferenceComponent = 91,
        msdElementTypeTableEntry = 95,
        msdElementTypeTable = 96,
        msdElementTypeViewGroup = 97,
        msdElementTypeView = 98,
        msdElementTypeLevelMask = 99,
        msdElementTypeReferenceAttachment = 100,
        msdElementTypeMatrixHeader = 101,
        msdElementTypeMatrixIntegerData = 102,
        msdElementTypeMatrixDoubleData = 103,
        msdElementTypeMeshHeader = 105,
        msdElementTypeReferenceOverride = 108,
        msdElementTypeNamedGroupHeader = 110,
        msdElementTypeNamedGroupComponent = 111,
    }

    /// <summary>
    /// Members are numbered 0 to 6 by position, so Primary is both the first member and the default
    /// value.
    /// </summary>
    public enum MsdElementClass
    {
        msdElementClassPrimary,
        msdElementClassPatternComponent,
        msdElementClassConstruction,
        msdElementClassDimension,
        msdElementClassPrimaryRule,
        msdElementClassLinearPatterned,
        msdElementClassContructionRule,
    }

    /// <summary>
    /// Members are numbered 0 to 3 by position. The unknown type is 3, not 0, so a zeroed field
    /// reads as the first font type rather than as unknown.
    /// </summary>
    public enum MsdFontType
    {
        msdFontTypeMicroStation,
        msdFontTypeSHX,
        msdFontTypeWindowsTrueType,
        msdFontTypeUnknown,
    }

    /// <summary>
    /// None is -1, so it cannot clash with any subtype value listed here. The remaining values are
    /// sparse and explicit, and 0 has no name, so default(MsdElementSubtype) matches no member.
    /// </summary>
    public enum MsdElementSubtype
    {
        msdElementSubtypeNone = -1,
        msdElementSubtypeAuxiliaryCoordinateSystem = 3,
        msdElementSubtypeApplicationElement = 20,
        msdElementSubtypeUpdateSequenceElement = 33,
    }

    /// <summary>
    /// Undefined is 0, so a field that was never set reads as undefined rather than as a real
    /// measurement system.
    /// </summary>
    public enum MsdMeasurementSystem
    {
        msdMeasurementSystemUndefined,
        msdMeasurementSystemEnglish,
        msdMeasurementSystemMetric,
    }

    /// <summary>
    /// This follows the same pattern: None is 0 and is therefore the default value.
    /// </summary>
    public enum MsdMeasurementBase
    {
        msdMeasurementBaseNone,
        msdMeasurementBaseMeter,
        msdMeasurementBaseDegree,
    }

    public enum MsdLimits
    {
        /// <summary>
        /// 0x1388 is 5000 in decimal.
        /// </summary>
        msdLimitsMaxVertices = 0x1388, // 0x00001388
        /// <summary>
        /// This limit equals the count of single-view members in MsdViewMask and in MsdViews, which
        /// is eight in each.
        /// </summary>
        msdLimitsMaxViews = 8,
    }

    /// <summary>
    /// ModelChangedType defines the type of modification that occurred on a model loaded in MicroStation.
    /// </summary>
    [Guid("B3381320-464B-45FA-A818-04AE90C12B69")]
    public enum MsdModelChangeType
    {
        /// <summary>
        /// A model was created.
        /// </summary>
        mdlModelChangeCreate = 1,

        /// <summary>
        /// A model was deleted.
        /// </summary>
        mdlModelChangeDelete = 2,

        /// <summary>
        /// A model name property has been changed.
        /// </summary>
        mdlModelChangeProperties = 3,

        /// <summary>
        /// A model settings has been changed
        /// </summary>
        mdlModelChangeSettings = 4,

        /// <summary>
        /// The active model has been changed.
        /// </summary>
        mdlModelChangeActive = 5,

        /// <summary>
        /// From here the members have no doc comments but keep explicit values, continuing from 6
        /// to 17 with no gaps. No member is 0, so default(MsdModelChangeType) has no name.
        /// </summary>
        mdlModelChangeBeforeDelete = 6,
        mdlModelChangeUnCreate = 7,
        mdlModelChangeUnDelete = 8,
        mdlModelChangeBeforeUnCreate = 9,
        mdlModelChangeName = 10,
        mdlModelChangeBeforeActive = 11,
        mdlModelChangeBeforeName = 12,
        mdlModelChangeBeforeSettings = 13,
        mdlModelChangeBeforeProperties = 14,
        mdlModelChangeBeforeCreate = 15,
        mdlModelChangeBeforeUnDelete = 16,
        mdlModelChangePropagateAnnotationScale = 17,
    }

    /// <summary>
    /// LevelChangeType defines the type of modification that occured on a Level in MicroStation..
    /// </summary>
    [Guid("6A87D478-4D41-42C0-AC2F-F1DF3BE193A8")]
    public enum MsdLevelChangeType
    {
        /// <summary>
        /// A level has been created.
        /// </summary>
        msdLevelChangeAfterCreate = 2,

        /// <summary>
        /// A level has been deleted.
        /// </summary>
        msdLevelChangeAfterDelete = 3,

        /// <summary>
        /// A level has changed its name.
        /// </summary>
        msdLevelChangeChangeName = 4,

        /// <summary>
        /// A level has changed its code.
        /// </summary>
        msdLevelChangeChangeCode = 5,

        /// <summary>
        /// A level has changed its parent.
        /// </summary>
        msdLevelChangeChangeParent = 6,

        /// <summary>
        /// A level has changed its display.
        /// </summary>
        msdLevelChangeChangeDisplay = 7,

        /// <summary>
        /// A level has changed its attributes.
        /// </summary>
        msdLevelChangeChangeAttribute = 8,

        /// <summary>
        /// A level has been set to active.
        /// </summary>
        msdLevelChangeAfterChangeActive = 9,

        /// <summary>
        /// The level symbology table has been restored due to an undo.
        /// </summary>
        msdLevelChangeTableUndo = 14,

        /// <summary>
        /// The level symbology table has been restored due to a redo.
        /// </summary>
        msdLevelChangeTableRedo = 15,

        /// <summary>
        /// A level is about to be set to active.
        /// </summary>
        msdLevelChangeBeforeChangeActive = 17,

        /// <summary>
        /// A level is about to be deleted.
        /// </summary>
        msdLevelChangeBeforeDelete = 18,
    }

    /// <summary>
    /// Values are the single bits 1, 2 and 4, so purposes combine with OR; for example NonModel |
    /// Graphical = 5. The type has no Flags attribute, so ToString on such a combination prints the
    /// number 5 rather than the names.
    /// </summary>
    public enum MsdElementCachePurpose
    {
        msdElementCachePurposeNonModel = 1,
        msdElementCachePurposeControl = 2,
        msdElementCachePurposeGraphical = 4,
    }

    /// <summary>
    /// Members are numbered 0 to 2 by position, and None is 0 and therefore the default.
    /// </summary>
    [Guid("B275DE72-2F45-491B-A5A0-E6A8DED0A683")]
    public enum MsdRasterWorldFile
    {
        msdRasterWorldFileNone,
        msdRasterWorldFileHgr,
        msdRasterWorldFileWorldFile,
    }

    /// <summary>
    /// This set uses the same 0, 1, 2 layout as MsdRasterWorldFile, with None first. The two are
    /// separate types, so moving a value between them needs a cast.
    /// </summary>
    [Guid("F8C9426F-F293-4081-BCFF-3E27B9C9E745")]
    public enum MsdGeoReferenceSisterFileType
    {
        msdGeoReferenceSisterFileTypeNone,
        msdGeoReferenceSisterFileTypeHgr,
        msdGeoReferenceSisterFileTypeTwf,
    }

    /// <summary>
    /// Members are numbered 0 to 6 by position, so inserting a member shifts every later
    /// modification code.
    /// </summary>
    [Guid("47A8D6E0-7D75-4ABA-A4AE-983803031BB1")]
    public enum MsdRasterModificationType
    {
        msdRasterModificationType_ExtendedInformation,
        msdRasterModificationType_GeoReferenceInformation,
        msdRasterModificationType_RenderingInformation,
        msdRasterModificationType_RasterInformation,
        msdRasterModificationType_ClipMask,
        msdRasterModificationType_ClipBoundary,
        msdRasterModificationType_Reload,
    }

    /// <summary>
    /// Line is pinned to 1, so Tile, Strip and Image take 2, 3 and 4, and 0 has no name.
    /// </summary>
    [Guid("BD3952D3-4CEB-44E5-A850-2218B8DCBE21")]
    public enum MsdRasterBlockType
    {
        msdRasterBlockTypeLine = 1,
        msdRasterBlockTypeTile,
        msdRasterBlockTypeStrip,
        msdRasterBlockTypeImage,
    }

    /// <summary>
    /// Normal through TemporaryErase take 0 to 4 by position. Xor is pinned at 6, which leaves 5
    /// unnamed.
    /// </summary>
    [Guid("B9E4EB7C-0C7D-4B31-B61D-93D7E9BA8AB3")]
    public enum MsdDrawingMode
    {
        msdDrawingModeNormal,
        msdDrawingModeErase,
        msdDrawingModeHilite,
        msdDrawingModeTemporary,
        msdDrawingModeTemporaryErase,
        msdDrawingModeXor = 6,
    }

    /// <summary>
    /// Members are numbered 0 to 3 by position, so ToFront is 0 and therefore the default.
    /// </summary>
    [Guid("5565ED02-BD7D-4277-88AB-50B80DEAF43B")]
    public enum MsdRasterDisplayOrderCommand
    {
        msdRasterDisplayOrderCommandToFront,
        msdRasterDisplayOrderCommandToBack,
        msdRasterDisplayOrderCommandForward,
        msdRasterDisplayOrderCommandBackward,
    }

    /// <summary>
    /// Only 1 and 2 are named, so default(MsdReferenceSystem) is 0 and matches neither member.
    /// </summary>
    [Guid("8C9FB472-41B3-4AAC-8D73-A371B10CDAFE")]
    public enum MsdReferenceSystem
    {
        msdReferenceSystemRaster = 1,
        msdReferenceSystemDgn = 2,
    }

    /// <summary>
    /// AskUser is 0 and UpgradeToV8 is 1 by position. Workmode is pinned at 3, so 2 has no name.
    /// </summary>
    [Guid("F44A02AE-8390-4A90-BD19-BF6440996454")]
    public enum MsdV7Action
    {
        msdV7ActionAskUser,
        msdV7ActionUpgradeToV8,
        msdV7ActionWorkmode = 3,
    }

    /// <summary>
    /// Members are numbered 0 to 2 by position, so the curve-based tangent is the default.
    /// </summary>
    [Guid("DA67BBB3-2EB9-4917-91E1-559A023605BA")]
    public enum MsdTangentInterpolationType
    {
        msdTangentFromCurve,
        msdTangentFromCircleFit,
        msdTangentFromCubicFit,
    }

    /// <summary>
    /// Members are numbered 0 to 2 by position, so circles are the default output.
    /// </summary>
    [Guid("DA54C1D0-7951-4C14-AFD5-4C788B05DAB6")]
    public enum MsdTangentElementOutputType
    {
        msdTangentCircles,
        msdTangentArcs,
        msdTangentTriangles,
    }

    /// <summary>
    /// Middle is pinned at 15 and Left follows at 16. No other values are named, so 0 matches
    /// neither.
    /// </summary>
    public enum MsdStatusBarArea
    {
        msdStatusBarAreaMiddle = 15,
        msdStatusBarAreaLeft,
    }

    /// <summary>
    /// Declaration order is not numeric order. Sorted by value, the members run Error 10, Warning
    /// 11, Info 12, Debug 13, so code that orders or compares priorities numerically follows that
    /// sequence and not the listing.
    /// </summary>
    [Guid("D7A40EE3-F566-4694-9D2B-A23424919E36")]
    public enum MsdMessageCenterPriority
    {
        msdMessageCenterPriorityInfo = 12,
        msdMessageCenterPriorityWarning = 11,
        msdMessageCenterPriorityError = 10,
        msdMessageCenterPriorityDebug = 13,
    }

    /// <summary>
    /// None is 0 and View1 takes 1 implicitly after it. The rest are single bits up to 0x80, and
    /// All is 0xFF = 255, the OR of all eight bits. View n here has the same number as view n in
    /// MsdViewMask, so a cast between the two keeps single views. All (255) and the mask set's
    /// all-views value (-1) differ, however.
    /// </summary>
    [Guid("5F12EB1C-8478-459F-B6BF-D400AEDB9F1F")]
    public enum MsdViews
    {
        msdViewNone,
        /// <summary>
        /// View1 gets 1 because it follows None at 0, which makes it the lowest of the eight view
        /// bits.
        /// </summary>
        msdView1,
        msdView2 = 2,
        msdView3 = 4,
        msdView4 = 8,
        msdView5 = 0x10,
        msdView6 = 0x20,
        msdView7 = 0x40,
        msdView8 = 0x80,
        msdViewAll = 0xFF,
    }

    /// <summary>
    /// Members are numbered 0 to 2 by position, so Normal is the default model type.
    /// </summary>
    [Guid("EFD02BF6-9245-11D5-A979-00508B4D8FED")]
    public enum MsdModelType
    {
        msdModelTypeNormal,
        msdModelTypeSheet,
        msdModelTypeExtraction,
    }

    /// <summary>
    /// Members are numbered 0 to 11 by position, with wire frame first, so inserting a member
    /// shifts every later value.
    /// </summary>
    public enum MsdRenderingMode
    {
        msdRenderingModeWireFrame,
        msdRenderingModeCrossSection,
        msdRenderingModeWireMesh,
        msdRenderingModeHiddenLine,
        msdRenderingModeSolidFill,
        msdRenderingModeConstantShade,
        msdRenderingModeSmoothShade,
        msdRenderingModePhong,
        msdRenderingModeRayTrace,
        msdRenderingModeRenderWireFrame,
        msdRenderingModeRadiosity,
        msdRenderingModeParticleTrace,
    }

    /// <summary>
    /// Apart from Unsupported at 0, the values fall in decimal runs. String is 1000, ControlString
    /// to DatabaseHandle are 1002 to 1005, Point to WorldDirection are 1010 to 1013, Real to
    /// ScaleFactor are 1040 to 1042, and Int16 and Int32 are 1070 and 1071. Gaps inside and between
    /// the runs have no name.
    /// </summary>
    public enum MsdXDatumType
    {
        msdXDatumTypeUnsupported = 0,
        /// <summary>
        /// 0x3E8 is 3 × 256 + 14 × 16 + 8 = 1000, and the hex values below convert the same way,
        /// for example 0x42F = 1071.
        /// </summary>
        msdXDatumTypeString = 0x3E8, // 0x000003E8
        msdXDatumTypeControlString = 0x3EA, // 0x000003EA
        msdXDatumTypeLevel = 0x3EB, // 0x000003EB
        msdXDatumTypeBinaryData = 0x3EC, // 0x000003EC
        msdXDatumTypeDatabaseHandle = 0x3ED, // 0x000003ED
        msdXDatumTypePoint = 0x3F2, // 0x000003F2
        msdXDatumTypeWorldSpacePosition = 0x3F3, // 0x000003F3
        msdXDatumTypeWorldSpaceDisplacement = 0x3F4, // 0x000003F4
        msdXDatumTypeWorldDirection = 0x3F5, // 0x000003F5
        msdXDatumTypeReal = 0x410, // 0x00000410
        msdXDatumTypeDistance = 0x411, // 0x00000411
        msdXDatumTypeScaleFactor = 0x412, // 0x00000412
        msdXDatumTypeInt16 = 0x42E, // 0x0000042E
        msdXDatumTypeInt32 = 0x42F, // 0x0000042F
    }

    /// <summary>
    /// Members are numbered 0 to 4 by position, so Skip is 0 and the default choice.
    /// </summary>
    [Guid("78EA7308-2A7E-41AC-859F-BDD8B170A1F1")]
    public enum MsdStandardsCheckerReplaceChoice
    {
        msdStandardsCheckerReplaceChoiceSkip,
        msdStandardsCheckerReplaceChoiceFix,
        msdStandardsCheckerReplaceChoiceMarkIgnored,
        msdStandardsCheckerReplaceChoiceMarkNotIgnored,
        msdStandardsCheckerReplaceChoiceAbort,
    }

    /// <summary>
    /// The options are the single bits 1 and 2, so a value allowing both ignore and fix is 1 | 2 =
    /// 3, which has no name of its own. Test each option with a bitwise AND.
    /// </summary>
    [Guid("C33A56A5-BF60-4923-9EAE-049F56AC7E3E")]
    public enum MsdStandardsCheckerReplaceOptions
    {
        msdStandardsCheckerReplaceOptionCanIgnore = 1,
        msdStandardsCheckerReplaceOptionCanFix = 2,
    }

    /// <summary>
    /// The equivalent of the "Fill Mode" setting in "Element Information"
    /// </summary>
    public enum MsdFillMode
    {
        /// <summary>
        /// UseActive is -1, which keeps it apart from the concrete modes 0 to 2. NotFilled is 0 and
        /// therefore the default.
        /// </summary>
        msdFillModeUseActive = -1, // 0xFFFFFFFF
        msdFillModeNotFilled = 0,
        msdFillModeFilled = 1,
        msdFillModeOutlined = 2,
    }

    /// <summary>
    /// Horizontal is 0 and the others are the single bits 2, 4 and 8. Horizontal cannot be detected
    /// with a bitwise AND, because x &amp; 0 is always 0, so it must be tested by equality. The
    /// value 1 has no name.
    /// </summary>
    public enum MsdTextDirection
    {
        msdTextDirectionHorizontal = 0,
        msdTextDirectionVerticalMultiLineRightToLeft = 2,
        msdTextDirectionVertical = 4,
        msdTextDirectionRightToLeft = 8,
    }

    /// <summary>
    /// Each value is a horizontal base plus a vertical offset: Left is 0, Center 6 and Right 12,
    /// plus Top 0, Center 1 and Bottom 2. For example, CenterBottom = 6 + 2 = 8 and RightCenter =
    /// 12 + 1 = 13. The values 3 to 5 and 9 to 11 have no name.
    /// </summary>
    public enum MsdTextJustification
    {
        msdTextJustificationLeftTop,
        msdTextJustificationLeftCenter,
        msdTextJustificationLeftBottom,
        /// <summary>
        /// Pinned at 6, so the next two members take 7 and 8.
        /// </summary>
        msdTextJustificationCenterTop = 6,
        msdTextJustificationCenterCenter,
        msdTextJustificationCenterBottom,
        /// <summary>
        /// Pinned at 12, so the next two members take 13 and 14.
        /// </summary>
        msdTextJustificationRightTop = 12,
        msdTextJustificationRightCenter,
        msdTextJustificationRightBottom,
    }

    /// <summary>
    /// Members are numbered 0 to 3 by position, so Exact is 0 and the default.
    /// </summary>
    public enum MsdTextNodeLineSpacingType
    {
        msdTextNodeLineSpacingTypeExact,
        msdTextNodeLineSpacingTypeAutomatic,
        msdTextNodeLineSpacingTypeExactFromLineTop,
        msdTextNodeLineSpacingTypeAtLeast,
    }

    /// <summary>
    /// Members are numbered 0 to 4 by position, so Simple is 0 and the default.
    /// </summary>
    public enum MsdMemberTraverseType
    {
        msdMemberTraverseSimple,
        msdMemberTraverseManipulate,
        msdMemberTraverseCopy,
        msdMemberTraverseEnumerate,
        msdMemberTraverseDirectMembers,
    }

    /// <summary>
    /// Use access mode to open a file.
    /// </summary>
    [Guid("08C473DC-39DF-47FB-A031-649F97F9C50A")]
    public enum MsdFileAccessMode
    {
        /// <summary>
        /// Read is 1 and ReadWrite is 3, which is 1 | 2, so (mode &amp; Read) != 0 holds for both.
        /// The values 2 and 0 have no name.
        /// </summary>
        msdFileAccessModeRead = 1,
        msdFileAccessModeReadWrite = 3,
    }

    /// <summary>
    /// Values run explicitly from 1 to 5. No member is 0, so default(MsdTagType) matches no tag
    /// type.
    /// </summary>
    [Guid("4F78A772-97D2-11D5-A97F-00508B4D8FED")]
    public enum MsdTagType
    {
        msdTagTypeCharacter = 1,
        msdTagTypeShortInteger = 2,
        msdTagTypeLongInteger = 3,
        msdTagTypeDouble = 4,
        msdTagTypeBinary = 5,
    }

    /// <summary>
    /// Members are numbered 0 to 2 by position, so Cell is 0 and the default.
    /// </summary>
    [TypeLibType(16)]
    public enum MsdValueSource
    {
        msdValueSourceCell,
        msdValueSourceLevel,
        msdValueSourceLocal,
    }

    /// <summary>
    /// Members are numbered 0 to 3 by position. All is 0, so an unset access value reads as All.
    /// </summary>
    public enum MsdLevelElementAccess
    {
        msdLevelElementAccessAll,
        msdLevelElementAccessLocked,
        msdLevelElementAccessReadOnly,
        msdLevelElementAccessViewOnly,
    }

    /// <summary>
    /// Every value is a negative Int32 whose high bit is set when viewed as 32 unsigned bits; for
    /// example, -2147220804 is 0x800402BC. Each value therefore compares directly against a signed
    /// int error code. The first run rises by one per member, from -2147220804 to -2147220739.
    /// After that the values jump between blocks, so any new member needs a value not already used.
    /// </summary>
    [Guid("1468CAA4-8D05-11D5-A975-00508B4D8FED")]
    public enum MsdError
    {
        msdErrorAlreadyInUse = -2147220804,
        msdErrorBadType = -2147220803,
        msdErrorNeedInteger = -2147220802,
        msdErrorStructureNeeded = -2147220801,
        msdErrorBadNumber = -2147220800,
        msdErrorBadHexNumber = -2147220799,
        msdErrorNeedExponent = -2147220798,
        msdErrorBadOctal = -2147220797,
        msdErrorBadFloat = -2147220796,
        msdErrorBadString = -2147220795,
        msdErrorBadCharacterConstant = -2147220794,
        msdErrorIllegalCharacter = -2147220793,
        msdErrorUnsupported = -2147220792,
        msdErrorNoSymbol = -2147220791,
        msdErrorSyntaxError = -2147220790,
        msdErrorInvalidSymbol = -2147220789,
        msdErrorTypesIncompatible = -2147220788,
        msdErrorCannotDereference = -2147220787,
        msdErrorNotStructure = -2147220786,
        msdErrorNotMember = -2147220785,
        msdErrorAddressNotKnown = -2147220784,
        msdErrorTooComplex = -2147220783,
        msdErrorInvalidForStructure = -2147220782,
        msdErrorInvalidForFloat = -2147220781,
        msdErrorDivideByZero = -2147220780,
        msdErrorAddressNotValid = -2147220779,
        msdErrorInvalidForType = -2147220778,
        msdErrorIntegralNeeded = -2147220777,
        msdErrorNotValidExpression = -2147220776,
        msdErrorNotFunction = -2147220775,
        msdErrorTooManyArguments = -2147220774,
        msdErrorTooFewArguments = -2147220773,
        msdErrorBadResourceType = -2147220772,
        msdErrorInvalidForFunction = -2147220771,
        msdErrorInvalidACSType = -2147220770,
        msdErrorInvalidButton = -2147220769,
        msdErrorNotDesignFIle = -2147220768,
        msdError3dReference2dMaster = -2147220767,
        msdErrorDuplicateLogical = -2147220766,
        msdErrorNotSingleView = -2147220765,
        msdErrorInvalidReferenceOrigin = -2147220764,
        msdErrorInvalidMaterOrigin = -2147220763,
        msdErrorInvalidReference = -2147220762,
        msdErrorInvalidClip = -2147220761,
        msdErrorInvalidPatternSpace = -2147220760,
        msdErrorNonClosedPatternElement = -2147220759,
        msdErrorNonSolidPatternElement = -2147220758,
        msdErrorNonClosedElement = -2147220757,
        msdErrorElementFilled = -2147220756,
        msdErrorElementNotFilled = -2147220755,
        msdErrorElementTooLarge = -2147220754,
        msdErrorElementNotPlanar = -2147220753,
        msdErrorNullSolution = -2147220752,
        msdErrorUnboundedSolution = -2147220751,
        msdErrorNonCoplanarShapes = -2147220750,
        msdErrorOldMaterialTable = -2147220749,
        msdErrorNoselectionSet = -2147220748,
        msdErrorNoReferenceSlots = -2147220747,
        msdErrorNoAcsDefined = -2147220746,
        msdErrorAcsReplaced = -2147220745,
        msdErrorAcsNotFound = -2147220744,
        msdErrorViewNotFound = -2147220743,
        msdErrorNoGraphicGroup = -2147220742,
        msdErrorViewGroupNotFound = -2147220741,
        msdErrorNoLevelMask = -2147220740,
        msdErrorNotDirectAttachment = -2147220739,
        /// <summary>
        /// This value stands alone, 35 above the end of the first run.
        /// </summary>
        msdErrorCommandReceived = -2147220704,
        /// <summary>
        /// A new run starts here and rises by one per member, from -2147220104 to -2147220092.
        /// </summary>
        msdErrorTagUndefinedType = -2147220104,
        msdErrorTagSetNameLong = -2147220103,
        msdErrorTagSetNotFound = -2147220102,
        msdErrorTagNotInSet = -2147220101,
        msdErrorTagSetPreviouslyDefined = -2147220100,
        msdErrorTagSetTooBig = -2147220099,
        msdErrorTagBadReportFile = -2147220098,
        msdErrorTagBadReportKeyword = -2147220097,
        msdErrorTagBadAssociation = -2147220096,
        msdErrorTagNoTarget = -2147220095,
        msdErrorTagPreviouslyDefined = -2147220094,
        msdErrorTagNotFound = -2147220093,
        msdErrorTagNameTooLong = -2147220092,
        msdErrorSymbolNotResolved = -2147219704,
        /// <summary>
        /// This member and the next share the value -2147219703, so an int with that value cannot
        /// tell them apart. ToString or Enum.GetName may return either name, while Enum.Parse
        /// accepts both.
        /// </summary>
        msdErrorModelerNotLoaded = -2147219703,
        msdErrorParasolidError = -2147219703,
        msdErrorCircularDependency = -2147219604,
        msdErrorException = -2147219504,
        /// <summary>
        /// From here the values mostly rise by one but skip some numbers. For example, -2147218398
        /// falls between BadElement and BadModelReference, and -2147218386 to -2147218383 fall
        /// after ComplexHeaderRequired. A code arriving with a skipped value has no name here.
        /// </summary>
        msdErrorInsufficientInformation = -2147218401,
        msdErrorRequires3dFile = -2147218400,
        msdErrorBadElement = -2147218399,
        msdErrorBadModelReference = -2147218397,
        msdErrorReadOnly = -2147218396,
        msdErrorDiskFull = -2147218395,
        msdErrorWriteInhibited = -2147218394,
        msdErrorWriteFailed = -2147218393,
        msdErrorModifyComplex = -2147218392,
        msdErrorCannotOpenFile = -2147218391,
        msdErrorEndOfFile = -2147218390,
        msdErrorBadScanList = -2147218389,
        msdErrorInsufficientMemory = -2147218388,
        msdErrorComplexHeaderRequired = -2147218387,
        msdErrorUserCanceledAction = -2147218382,
        msdErrorNoMatch = -2147218381,
        msdErrorResourceNotFound = -2147218376,
        msdErrorNoCellLibrary = -2147218375,
        msdErrorViewNotDisplayed = -2147218374,
        msdErrorCellNotFound = -2147218373,
        msdErrorCellExists = -2147218372,
        msdErrorInvalidCell = -2147218371,
        msdErrorBadIndex = -2147218370,
        msdErrorCellTooLarge = -2147218369,
        msdErrorInvalidLibrary = -2147218368,
        msdErrorCellLibraryIs2d = -2147218365,
        msdErrorSystemError = -2147218363,
        msdErrorTimeout = -2147218362,
        msdErrorElementFrozen = -2147218359,
        msdErrorDuplicateTaskId = -2147218353,
        msdErrorBadRasterFormat = -2147218350,
        msdErrorNotSupported = -2147218348,
        msdErrorTooManySurfaceElements = -2147218346,
        msdErrorLinkageNotFound = -2147218344,
        msdErrorNameNotUnique = -2147218343,
        msdErrorModelNotEmpty = -2147218342,
        msdErrorFileNotFound = -2147218338,
        msdErrorNoFence = -2147218337,
        msdErrorNoClipVolume = -2147218336,
        msdErrorNameTooLong = -2147218335,
        msdErrorBadModelId = -2147218334,
        msdErrorModelNameExists = -2147218333,
        msdErrorModelIdExists = -2147218332,
        msdErrorNoModelInformation = -2147218331,
        msdErrorNoParentModel = -2147218330,
        msdErrorCannotCreateFile = -2147218329,
        msdErrorCannotSaveFile = -2147218328,
        msdErrorV7CellLibrary = -2147218327,
        msdErrorFileExists = -2147218326,
        msdErrorElementNotFound = -2147218323,
        msdErrorIdNotFound = -2147218322,
        msdErrorIdExists = -2147218321,
        msdErrorCacheNotEnabled = -2147218320,
        msdErrorWrongElementID = -2147218319,
        msdErrorCacheInUse = -2147218318,
        msdErrorCacheNotFound = -2147218317,
        msdErrorBadName = -2147218316,
        msdErrorNotOpen = -2147218315,
        msdErrorSharingViolation = -2147218314,
        msdErrorAccessViolation = -2147218313,
        msdErrorAlreadyOpen = -2147218312,
        msdErrorBadWordsToFollow = -2147218311,
        msdErrorAlreadyExists = -2147218310,
        msdErrorBadFormat = -2147218309,
        msdErrorBadVersion = -2147218308,
        msdErrorTooManyOpenFiles = -2147218307,
        msdErrorOperationCanceled = -2147218306,
        msdErrorUnknownError = -2147218305,
        msdErrorBadFile = -2147218304,
        msdErrorCannotOpenSeed = -2147218303,
        msdErrorInvalidOperationForNested = -2147218302,
        msdErrorInvalidOperationForNonNested = -2147218301,
        msdErrorNotLoaded = -2147218300,
        msdErrorNoModel = -2147218299,
        msdErrorHasChanges = -2147218298,
        msdErrorLoadingInterface = -2147218297,
        msdErrorCompressionError = -2147218296,
        msdErrorUnknownFormat = -2147218295,
        msdErrorNoSuchModel = -2147218294,
        msdErrorNotLocked = -2147218293,
        msdErrorCannotImportSeed = -2147218292,
        msdErrorCacheLoadError = -2147218291,
        msdErrorRenameError = -2147218290,
        msdErrorCopyError = -2147218289,
        msdErrorCacheNotFilled = -2147218288,
        msdAccuDrawNotEnabled = -2147218287,
        /// <summary>
        /// The last run starts at -2147218004 and rises by one per member, ending at -2147217985.
        /// </summary>
        msdErrorNoPoles = -2147218004,
        msdErrorNoKnots = -2147218003,
        msdErrorNoLineWeights = -2147218002,
        msdErrorNoBounds = -2147218001,
        msdErrorNoNumberBounds = -2147218000,
        msdErrorNoBSplineHeader = -2147217999,
        msdErrorTooFewPoles = -2147217998,
        msdErrorTooManyPoles = -2147217997,
        msdErrorBadBSplineElement = -2147217996,
        msdErrorBadParameter = -2147217995,
        msdErrorBadOrder = -2147217994,
        msdErrorBadPeriodicity = -2147217993,
        msdErrorBadPoles = -2147217992,
        msdErrorBadKnots = -2147217991,
        msdErrorBadLineWeights = -2147217990,
        msdErrorBadSpiralDefinition = -2147217989,
        msdErrorTooManyKnots = -2147217988,
        msdErrorNoOffsetIntersection = -2147217987,
        msdErrorBadContinuity = -2147217986,
        msdErrorRecurseLimit = -2147217985,
    }
}
