/*
 * Names the integer codes for B-spline surfaces, CAD input, cells, command results, coordinate and
 * dimension accuracy, database linkages, file formats, dialog results and dimension-style
 * settings. No code runs here: each enum only binds names to int values, so a caller works with
 * the number behind each name. Some members are pinned with decimal or hex literals. The rest
 * count up by one from the member before them, so inserting or reordering an unpinned member
 * shifts every later value. Several enums give two names the same number, and many carry a
 * GuidAttribute that fixes the type's COM identifier.
 */
using System;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
	/// <summary>
	/// GuidAttribute from System.Runtime.InteropServices fixes this type's COM identifier, and
	/// editing the string gives the type a different identity. U is 0 and V is 1.
	/// </summary>
	[Guid("DA82E3C3-0FE8-486A-8BDD-1790732921CB")]
	public enum MsdBsplineSurfaceDirection
	{
		msdBsplineSurfaceU,
		msdBsplineSurfaceV,
	}

	[Guid("DA0D266F-236A-4CF0-87F7-5E4C35B33C76")]
	public enum MsdBsplineSurfaceType
	{
		/// <summary>
		/// No literals are used, so the members run from General = 0 to RuledSurface = 8 in
		/// declaration order.
		/// </summary>
		msdBsplineSurfaceGeneral,
		msdBsplineSurfacePlane,
		msdBsplineSurfaceRightCylinder,
		msdBsplineSurfaceCone,
		msdBsplineSurfaceSphere,
		msdBsplineSurfaceTorus,
		msdBsplineSurfaceRevolution,
		msdBsplineSurfaceTabCylinder,
		msdBsplineSurfaceRuledSurface,
	}

	[Guid("EE180968-90AC-11D5-A977-00508B4D8FED")]
	public enum MsdCadInputType
	{
		/// <summary>
		/// Counting starts at 1, so Reset is 2, DataPoint 3, Keyin 4, Any 5 and UnassignedCB 6. No
		/// member is 0, so default(MsdCadInputType) is an unnamed value that prints as "0".
		/// </summary>
		msdCadInputTypeCommand = 1,
		msdCadInputTypeReset,
		msdCadInputTypeDataPoint,
		msdCadInputTypeKeyin,
		msdCadInputTypeAny,
		msdCadInputTypeUnassignedCB,
	}

	[Guid("D7B09E31-F0DB-4C6B-B954-73DCCF912CBF")]
	public enum MsdCellType
	{
		/// <summary>
		/// Only 0, 1 and 7 are named. Casting any other int, such as 2, to this type is still legal
		/// and yields an unnamed value.
		/// </summary>
		msdCellTypeGraphic = 0x00,
		msdCellTypeMenu = 0x01,
		msdCellTypePoint = 0x07,
	}

	/// <summary>
	/// There is no GuidAttribute here. GroupLock is 0, Never 1 and Always 2.
	/// </summary>
	public enum MsdChangePropagation
	{
		msdChangePropagationGroupLock,
		msdChangePropagationNever,
		msdChangePropagationAlways,
	}

	public enum MsdChangeTrackAction
	{
		/// <summary>
		/// Delete is 1 and each later member adds one, ending with AddComplete at 11. Nothing is
		/// named 0.
		/// </summary>
		msdChangeTrackActionDelete = 1,
		msdChangeTrackActionAdd,
		msdChangeTrackActionModify,
		msdChangeTrackActionNewFilePositionAndModify,
		msdChangeTrackActionModifyFence,
		msdChangeTrackActionDrop,
		msdChangeTrackActionMark,
		msdChangeTrackActionAppData,
		msdChangeTrackActionModelAdd,
		msdChangeTrackActionModelDelete,
		msdChangeTrackActionAddComplete,
	}
	
	[Guid("C187B52E-90AC-11D5-A977-00508B4D8FED")]
	public enum MsdCommandResult
	{
		/// <summary>
		/// Explicit hex values set anchors, and each unpinned member takes the next number after
		/// the one above it. UnknownCommand is 0x10, NoActiveCell 0x13, OffDesignPlane 0x16,
		/// IllegalDefinition 0x17, CellNotFound 0x2c, CellExists 0x37 and NoOrigin 0x38.
		/// </summary>
		msdCommandResultSuccess = 0x00,
		msdCommandResultReferenceNotFound = 0x07,
		msdCommandResultCellLibraryNotFound = 0x0c,
		msdCommandResultNoFenceActive = 0x0f,
		msdCommandResultUnknownCommand,
		msdCommandResultViewNotFound = 0x12,
		msdCommandResultNoActiveCell,
		msdCommandResultElementNotFound = 0x15,
		msdCommandResultOffDesignPlane,
		msdCommandResultIllegalDefinition,
		/// <summary>
		/// EmptyFence and NeedCharacters are both 0x1b. A switch cannot hold case labels for both,
		/// and Enum.GetName or ToString on 0x1b returns one of the two names with no guaranteed
		/// choice.
		/// </summary>
		msdCommandResultEmptyFence = 0x1b,
		msdCommandResultNeedCharacters = 0x1b,
		msdCommandResult3dOnly = 0x27,
		msdCommandResultCellNestingError = 0x2b,
		msdCommandResultCellNotFound,
		msdCommandResultBadCellName = 0x2f,
		msdCommandResult3dLibrary2dFile = 0x32,
		msdCommandResultNoCellLibrary = 0x36,
		msdCommandResultCellExists,
		msdCommandResultNoOrigin,
		msdCommandResultCellDeleted = 0x3b,
		msdCommandResultAcceptQuery = 0x44,
		/// <summary>
		/// 0x11f is 287 and 0x1e1 is 481, the largest code in this enum.
		/// </summary>
		msdCommandResultFileReadOnly = 0x11f,
		msdCommandResultInvalidReferenceOperation = 0x1e1,
	}

	/// <summary>
	/// Never is 0 and each later member adds one, ending with Normal at 4.
	/// </summary>
	public enum MsdConversionMode
	{
		msdConversionModeNever,
		msdConversionModeAlways,
		msdConversionModePrompt,
		msdConversionModeDefault,
		msdConversionModeNormal,
	}

	[Guid("A4528240-0623-46DE-8BA4-E01957C599E0")]
	public enum MsdCoordinateAccuracy
	{
		/// <summary>
		/// Accuracy0 through Accuracy6 take 1 through 7, which uses only the low three bits.
		/// </summary>
		msdAccuracy0 = 0x01,
		msdAccuracy1,
		msdAccuracy2,
		msdAccuracy3,
		msdAccuracy4,
		msdAccuracy5,
		msdAccuracy6,
		/// <summary>
		/// Half is 0, which is also the enum's default. The other fractions are 0x08, 0x18, 0x38,
		/// 0x78 and 0xf8, each setting one more bit above bit 3. Their low three bits are zero, so
		/// none collides with the numeric members 1 to 7.
		/// </summary>
		msdAccuracyHalf = 0x00,
		msdAccuracy4th = 0x08,
		msdAccuracy8th = 0x18,
		msdAccuracy16th = 0x38,
		msdAccuracy32nd = 0x78,
		msdAccuracy64th = 0xf8,
	}

	[Guid("0A00747A-C7B9-4EA4-8E97-BDE573762E7F")]
	public enum MsdCoordinateFormat
	{
		/// <summary>
		/// The literals 0, 1 and 2 match what implicit counting would give.
		/// </summary>
		msdSubUnits = 0x00,
		msdMasterUnits = 0x01,
		msdWorkingUnits = 0x02,
	}

	[Guid("EAF36368-6101-4E89-AFAA-0C95507E018F")]
	public enum MsdCopyContextLevelOption
	{
		/// <summary>
		/// ByUserPreference is 0 and each later member adds one, ending with AlreadyRemapped at 4.
		/// </summary>
		msdCopyContextLevelByUserPreference,
		msdCopyContextLevelCopyIfNotFound,
		msdCopyContextLevelCopyIfDifferent,
		msdCopyContextLevelCopyAlways,
		msdCopyContextLevelAlreadyRemapped,
	}

	[Guid("E7D83F82-90AC-11D5-A977-00508B4D8FED")]
	public enum MsdCopyViewPort
	{
		/// <summary>
		/// KeepCurrent is 0 and ApplyAspectRatio is 2, so ApplySize becomes 3 and
		/// ApplySizeAndPosition 4. The value 1 has no name.
		/// </summary>
		msdCopyViewPortKeepCurrent = 0x00,
		msdCopyViewPortApplyAspectRatio = 0x02,
		msdCopyViewPortApplySize,
		msdCopyViewPortApplySizeAndPosition,
	}

	public enum MsdDataEntryRegionJustification
	{
		/// <summary>
		/// Left is -1, so Center is 0 and Right is 1. default(MsdDataEntryRegionJustification) is
		/// therefore Center.
		/// </summary>
		msdDataEntryRegionJustificationLeft = -1,
		msdDataEntryRegionJustificationCenter,
		msdDataEntryRegionJustificationRight,
	}

	[Guid("FF99E854-8B7B-11D5-A973-00508B4D8FED")]
	public enum MsdDatabaseLinkage
	{
		/// <summary>
		/// Each value is a distinct single bit. The enum has no FlagsAttribute, so ToString on 0x01
		/// | 0x04 = 5 prints "5" rather than the two names.
		/// </summary>
		msdDatabaseLinkageInformix = 0x01,
		msdDatabaseLinkageXBase = 0x04,
		msdDatabaseLinkageOracle = 0x08,
		msdDatabaseLinkageIngres = 0x20,
		msdDatabaseLinkageOdbc = 0x80,
		msdDatabaseLinkageOleDb = 0x100,
	}

	public enum MsdDesignFileFormat
	{
		/// <summary>
		/// Unknown is -1, so Current is 0 (the default), V7 1, V8 2, DWG 3 and DXF 4.
		/// </summary>
		msdDesignFileFormatUnknown = -1,
		msdDesignFileFormatCurrent,
		msdDesignFileFormatV7,
		msdDesignFileFormatV8,
		msdDesignFileFormatDWG,
		msdDesignFileFormatDXF,
	}

	[Guid("D4274BE9-7EA5-422F-B614-DB3D181B39C5")]
	public enum MsdDevelopableElementOutputType
	{
		/// <summary>
		/// The members run 0 to 5, so each plain name is even and its Planar partner is the odd
		/// number that follows.
		/// </summary>
		msdDevelopableRuleLines,
		msdDevelopableRuleLinesPlanar,
		msdDevelopableShapes,
		msdDevelopableShapesPlanar,
		msdDevelopableCones,
		msdDevelopableConesPlanar,
	}

	[Guid("8E18B3A0-B69A-11D5-A9A2-00508B4D8FED")]
	public enum MsdDialogBoxResult
	{
		/// <summary>
		/// Apply is 1 and each later member adds one, ending with YesToAll at 11.
		/// </summary>
		msdDialogBoxResultApply = 0x01,
		msdDialogBoxResultReset,
		msdDialogBoxResultOK,
		msdDialogBoxResultCancel,
		msdDialogBoxResultDefault,
		msdDialogBoxResultYes,
		msdDialogBoxResultNo,
		msdDialogBoxResultRetry,
		msdDialogBoxResultStop,
		msdDialogBoxResultHelp,
		msdDialogBoxResultYesToAll,
	}

	/// <summary>
	/// This enum and every enum after it carry no GuidAttribute.
	/// </summary>
	public enum MsdDimAccuracy
	{
		/// <summary>
		/// Accuracy1 through Accuracy7 are 0x80 combined with one lower bit. For example, Accuracy3
		/// is 0x84, which is 0x80 | 0x04. Accuracy0 is 0.
		/// </summary>
		msdDimAccuracy0 = 0x00,
		msdDimAccuracy1 = 0x81,
		msdDimAccuracy2 = 0x82,
		msdDimAccuracy3 = 0x84,
		msdDimAccuracy4 = 0x88,
		msdDimAccuracy5 = 0x90,
		msdDimAccuracy6 = 0xa0,
		msdDimAccuracy7 = 0xc0,
		/// <summary>
		/// Accuracy8 is 0x80 alone. It comes after Accuracy7 in the source but is the lowest value
		/// in the 0x80 group.
		/// </summary>
		msdDimAccuracy8 = 0x80,
		/// <summary>
		/// The fraction members are single bits from 0x01 to 0x20, the same low bits as Accuracy1
		/// to Accuracy6 but without 0x80. So msdDimAccuracy8th (0x04) differs from Accuracy3 (0x84)
		/// only in bit 0x80.
		/// </summary>
		msdDimAccuracyHalf = 0x01,
		msdDimAccuracy4th = 0x02,
		msdDimAccuracy8th = 0x04,
		msdDimAccuracy16th = 0x08,
		msdDimAccuracy32nd = 0x10,
		msdDimAccuracy64th = 0x20,
		/// <summary>
		/// Sci1 through Sci8 run from 0x40 to 0x47. Accuracy7 (0xc0) also has 0x40 set, so testing
		/// bit 0x40 alone does not tell the Sci group apart from Accuracy7.
		/// </summary>
		msdDimAccuracySci1 = 0x40,
		msdDimAccuracySci2 = 0x41,
		msdDimAccuracySci3 = 0x42,
		msdDimAccuracySci4 = 0x43,
		msdDimAccuracySci5 = 0x44,
		msdDimAccuracySci6 = 0x45,
		msdDimAccuracySci7 = 0x46,
		msdDimAccuracySci8 = 0x47,
	}

	public enum MsdDimAlignment
	{
		msdDimAlignmentView,
		msdDimAlignmentDrawing,
		msdDimAlignmentTrue,
		msdDimAlignmentArbitrary,
	}

	public enum MsdDimAlternateThresholdComparison
	{
		/// <summary>
		/// Less is 0, Greater 1, LessOrEqual 2 and GreaterOrEqual 3.
		/// </summary>
		MsdDimAlternateThresholdComparisonLess,
		MsdDimAlternateThresholdComparisonGreater,
		MsdDimAlternateThresholdComparisonLessOrEqual,
		MsdDimAlternateThresholdComparisonGreaterOrEqual,
	}

	public enum MsdDimAngleMeasure
	{
		/// <summary>
		/// ArcLength is 0, which makes it the default, and Angle is 1.
		/// </summary>
		MsdDimAngleMeasureArcLength,
		MsdDimAngleMeasureAngle,
	}

	public enum MsdDimBallAndChainAlignment
	{
		msdDimBallAndChainAlignmentAuto,
		msdDimBallAndChainAlignmentLeft,
		msdDimBallAndChainAlignmentRight,
	}

	public enum MsdDimBallAndChainChainType
	{
		msdDimBallAndChainChainTypeNone,
		msdDimBallAndChainChainTypeLine,
		msdDimBallAndChainChainTypeArc,
		msdDimBallAndChainChainTypeBSpline,
	}

	public enum MsdDimCustomSymbol
	{
		msdDimCustomSymbolDefault,
		msdDimCustomSymbolCharacter,
	}

	public enum MsdDimDMSPrecisionMode
	{
		MsdDimDMSPrecisionModeFixed,
		MsdDimDMSPrecisionModeFloating,
	}

	public enum MsdDimLabelLineFormat
	{
		/// <summary>
		/// Standard is 0 and each later member adds one, ending with LengthAngleBelow at 7.
		/// </summary>
		MsdDimLabelLineFormatStandard,
		MsdDimLabelLineFormatAngleOverLength,
		MsdDimLabelLineFormatLengthAbove,
		MsdDimLabelLineFormatAngleAbove,
		MsdDimLabelLineFormatLengthBelow,
		MsdDimLabelLineFormatAngleBelow,
		MsdDimLabelLineFormatLengthAngleAbove,
		MsdDimLabelLineFormatLengthAngleBelow,
	}

	public enum MsdDimMLNoteFrameType
	{
		msdDimMLNoteFrameTypeNone,
		msdDimMLNoteFrameTypeLine,
		msdDimMLNoteFrameTypeBox,
	}

	public enum MsdDimMLNoteJustification
	{
		msdDimMLNoteJustificationLeft,
		msdDimMLNoteJustificationRight,
		msdDimMLNoteJustificationDynamic,
		msdDimMLNoteJustificationCenter,
	}

	public enum MsdDimNoteHorizontalAttachment
	{
		msdDimNoteHorizontalAttachmentAuto,
		msdDimNoteHorizontalAttachmentLeft,
		msdDimNoteHorizontalAttachmentRight,
	}

	public enum MsdDimNoteLeaderType
	{
		MsdDimNoteLeaderTypeLine,
		MsdDimNoteLeaderTypeCurve,
	}

	public enum MsdDimNoteTextRotation
	{
		msdDimNoteTextRotationHorizontal,
		msdDimNoteTextRotationVertical,
		msdDimNoteTextRotationInline,
	}

	public enum MsdDimNoteVerticalAttachment
	{
		/// <summary>
		/// Top is 0 and each later member adds one, ending with Underline at 7.
		/// </summary>
		msdDimNoteVerticalAttachmentTop,
		msdDimNoteVerticalAttachmentTopLine,
		msdDimNoteVerticalAttachmentMiddle,
		msdDimNoteVerticalAttachmentBottomLine,
		msdDimNoteVerticalAttachmentBottom,
		msdDimNoteVerticalAttachmentDynamicLine,
		msdDimNoteVerticalAttachmentDynamicCorner,
		msdDimNoteVerticalAttachmentUnderline,
	}

	public enum MsdDimNoteVerticalJustification
	{
		msdDimNoteVerticalJustificationTop,
		msdDimNoteVerticalJustificationCenter,
		msdDimNoteVerticalJustificationBottom,
		msdDimNoteVerticalJustificationDynamic,
	}

	public enum MsdDimPlacementTextPosition
	{
		msdDimPlacementTextPositionManual,
		msdDimPlacementTextPositionSemiAuto,
		msdDimPlacementTextPositionAuto,
	}

	public enum MsdDimRadialMode
	{
		/// <summary>
		/// CenterMark is 0 and each later member adds one, ending with DiameterExtended at 4.
		/// </summary>
		msdDimRadialModeCenterMark,
		msdDimRadialModeRadius,
		msdDimRadialModeRadiusExtended,
		msdDimRadialModeDiameter,
		msdDimRadialModeDiameterExtended,
	}

	public enum MsdDimStackedFractionAlignment
	{
		MsdDimStackedFractionAlignmentTop,
		MsdDimStackedFractionAlignmentCenter,
		MsdDimStackedFractionAlignmentBottom,
	}

	public enum MsdDimStackedFractionType
	{
		MsdDimStackedFractionTypeFromFont,
		MsdDimStackedFractionTypeHorizontal,
		MsdDimStackedFractionTypeDiagonal,
	}

	public enum MsdDimStyleProp
	{
		/// <summary>
		/// Every member has an explicit number, grouped by hundreds. Invalid is 0 and is the
		/// default.
		/// </summary>
		msdDimStylePropInvalid = 0,
		/// <summary>
		/// The 100s are ball-and-chain settings (101 to 106) plus MLNoteElbowLength at 108. Nothing
		/// is named 107.
		/// </summary>
		msdDimStylePropBallAndChainAlignment = 101,
		msdDimStylePropBallAndChainChainTerminator = 102,
		msdDimStylePropBallAndChainChainType = 103,
		msdDimStylePropBallAndChainIsActive = 104,
		msdDimStylePropBallAndChainShowTextLeader = 105,
		msdDimStylePropBallAndChainNoDockOnDimLine = 106,
		msdDimStylePropMLNoteElbowLength = 108,
		/// <summary>
		/// The extension-line properties fill 201 to 213 without gaps.
		/// </summary>
		msdDimStylePropExtensionLineColor = 201,
		msdDimStylePropExtensionLineExtend = 202,
		msdDimStylePropExtensionLineJoin = 203,
		msdDimStylePropExtensionLineLeft = 204,
		msdDimStylePropExtensionLineLineStyle = 205,
		msdDimStylePropExtensionLineOffset = 206,
		msdDimStylePropExtensionLineOverrideColor = 207,
		msdDimStylePropExtensionLineOverrideLineStyle = 208,
		msdDimStylePropExtensionLineOverrideWeight = 209,
		msdDimStylePropExtensionLineRight = 210,
		msdDimStylePropExtensionLineShowAny = 211,
		msdDimStylePropExtensionLineWeight = 212,
		msdDimStylePropExtensionLineAngleChordAlign = 213,
		/// <summary>
		/// The general properties fill 301 to 318 without gaps.
		/// </summary>
		msdDimStylePropGeneralAlignment = 301,
		msdDimStylePropGeneralCenterMarkSize = 302,
		msdDimStylePropGeneralColor = 303,
		msdDimStylePropGeneralDimensionScale = 304,
		msdDimStylePropGeneralDimStyleDescription = 305,
		msdDimStylePropGeneralDimStyleName = 306,
		msdDimStylePropGeneralFont = 307,
		msdDimStylePropGeneralIgnoreLevelSymbology = 308,
		msdDimStylePropGeneralLineStyle = 309,
		msdDimStylePropGeneralOverrideColor = 310,
		msdDimStylePropGeneralOverrideLineStyle = 311,
		msdDimStylePropGeneralOverrideWeight = 312,
		msdDimStylePropGeneralRadialMode = 313,
		msdDimStylePropGeneralRelativeDimLine = 314,
		msdDimStylePropGeneralShowCenterMark = 315,
		msdDimStylePropGeneralStacked = 316,
		msdDimStylePropGeneralStackOffset = 317,
		msdDimStylePropGeneralWeight = 318,
		/// <summary>
		/// The multi-line note properties fill 401 to 411.
		/// </summary>
		msdDimStylePropMLNoteFrameType = 401,
		msdDimStylePropMLNoteJustification = 402,
		msdDimStylePropMLNoteShowLeader = 403,
		msdDimStylePropMLNoteVerticalJustification = 404,
		msdDimStylePropMLNoteLeaderType = 405,
		msdDimStylePropMLNoteTextRotation = 406,
		msdDimStylePropMLNoteHorAttachment = 407,
		msdDimStylePropMLNoteVerLeftAttachment = 408,
		msdDimStylePropMLNoteVerRightAttachment = 409,
		msdDimStylePropMLNoteLeftMargin = 410,
		msdDimStylePropMLNoteLowerMargin = 411,
		/// <summary>
		/// The placement properties fill 501 to 507.
		/// </summary>
		msdDimStylePropPlacementCompatibleV3 = 501,
		msdDimStylePropPlacementLevel = 502,
		msdDimStylePropPlacementOverrideLevel = 503,
		msdDimStylePropPlacementTextPosition = 504,
		msdDimStylePropPlacementUseReferenceScale = 505,
		msdDimStylePropPlacementNotUseModelAnnotationScale = 506,
		msdDimStylePropPlacementAnnotationScale = 507,
		/// <summary>
		/// The symbol properties fill 601 to 623.
		/// </summary>
		msdDimStylePropSymbolDiameterChar = 601,
		msdDimStylePropSymbolDiameterFont = 602,
		msdDimStylePropSymbolDiameterType = 603,
		msdDimStylePropSymbolLowerPrefixChar = 604,
		msdDimStylePropSymbolLowerSuffixChar = 605,
		msdDimStylePropSymbolMainPrefixChar = 606,
		msdDimStylePropSymbolMainSuffixChar = 607,
		msdDimStylePropSymbolPlusMinusChar = 608,
		msdDimStylePropSymbolPlusMinusType = 609,
		msdDimStylePropSymbolPrefix = 610,
		msdDimStylePropSymbolPrefixCellName = 611,
		msdDimStylePropSymbolPrefixChar = 612,
		msdDimStylePropSymbolPrefixFont = 613,
		msdDimStylePropSymbolPrefixType = 614,
		msdDimStylePropSymbolSuffix = 615,
		msdDimStylePropSymbolSuffixCellName = 616,
		msdDimStylePropSymbolSuffixChar = 617,
		msdDimStylePropSymbolSuffixFont = 618,
		msdDimStylePropSymbolSuffixType = 619,
		msdDimStylePropSymbolTolPrefixChar = 620,
		msdDimStylePropSymbolTolSuffixChar = 621,
		msdDimStylePropSymbolUpperPrefixChar = 622,
		msdDimStylePropSymbolUpperSuffixChar = 623,
		/// <summary>
		/// The terminator properties fill 701 to 740. Member order follows the numbers, not the
		/// alphabet: Arrowhead is 729, after Right at 728.
		/// </summary>
		msdDimStylePropTerminatorArrowCellName = 701,
		msdDimStylePropTerminatorArrowChar = 702,
		msdDimStylePropTerminatorArrowFont = 703,
		msdDimStylePropTerminatorArrowType = 704,
		msdDimStylePropTerminatorColor = 705,
		msdDimStylePropTerminatorDotCellName = 706,
		msdDimStylePropTerminatorDotChar = 707,
		msdDimStylePropTerminatorDotFont = 708,
		msdDimStylePropTerminatorDotType = 709,
		msdDimStylePropTerminatorFirst = 710,
		msdDimStylePropTerminatorHeight = 711,
		msdDimStylePropTerminatorJoint = 712,
		msdDimStylePropTerminatorLeft = 713,
		msdDimStylePropTerminatorLineStyle = 714,
		msdDimStylePropTerminatorMinLeader = 715,
		msdDimStylePropTerminatorMode = 716,
		msdDimStylePropTerminatorNoLineThruArrow = 717,
		msdDimStylePropTerminatorNoLineThruDot = 718,
		msdDimStylePropTerminatorNoLineThruOrigin = 719,
		msdDimStylePropTerminatorNoLineThruStroke = 720,
		msdDimStylePropTerminatorOriginCellName = 721,
		msdDimStylePropTerminatorOriginChar = 722,
		msdDimStylePropTerminatorOriginFont = 723,
		msdDimStylePropTerminatorOriginType = 724,
		msdDimStylePropTerminatorOverrideColor = 725,
		msdDimStylePropTerminatorOverrideLineStyle = 726,
		msdDimStylePropTerminatorOverrideWeight = 727,
		msdDimStylePropTerminatorRight = 728,
		msdDimStylePropTerminatorArrowhead = 729,
		msdDimStylePropTerminatorStrokeCellName = 730,
		msdDimStylePropTerminatorStrokeChar = 731,
		msdDimStylePropTerminatorStrokeFont = 732,
		msdDimStylePropTerminatorStrokeType = 733,
		msdDimStylePropTerminatorWeight = 734,
		msdDimStylePropTerminatorWidth = 735,
		msdDimStylePropTerminatorNote = 736,
		msdDimStylePropTerminatorNoteType = 737,
		msdDimStylePropTerminatorNoteCellName = 738,
		msdDimStylePropTerminatorNoteChar = 739,
		msdDimStylePropTerminatorNoteFont = 740,
		/// <summary>
		/// The text properties run from 801 to 838, and 803, 807, 814 and 823 have no name. A new
		/// member needs an unused explicit number, because an unpinned one would take the previous
		/// value plus one and could land on a number already in use.
		/// </summary>
		msdDimStylePropTextArcLengthSymbol = 801,
		msdDimStylePropTextAutoLift = 802,
		msdDimStylePropTextCapsule = 804,
		msdDimStylePropTextColor = 805,
		msdDimStylePropTextDecimalComma = 806,
		msdDimStylePropTextFont = 808,
		msdDimStylePropTextHeight = 809,
		msdDimStylePropTextHorizontal = 810,
		msdDimStylePropTextHorizontalMargin = 811,
		msdDimStylePropTextJustification = 812,
		msdDimStylePropTextLeadingZero = 813,
		msdDimStylePropTextOmitLeadingDelimiter = 815,
		msdDimStylePropTextOverrideColor = 816,
		msdDimStylePropTextOverrideHeight = 817,
		msdDimStylePropTextOverrideWeight = 818,
		msdDimStylePropTextOverrideWidth = 819,
		msdDimStylePropTextSecLeadingZero = 820,
		msdDimStylePropTextShowSecondary = 821,
		msdDimStylePropTextUnderline = 822,
		msdDimStylePropTextVerticalMargin = 824,
		msdDimStylePropTextWeight = 825,
		msdDimStylePropTextWidth = 826,
		msdDimStylePropTextTextStyle = 827,
		msdDimStylePropTextTextStyleID = 828,
		msdDimStylePropTextStackedFractionAlignment = 829,
		msdDimStylePropTextStackedFractions = 830,
		msdDimStylePropTextStackedFractionType = 831,
		msdDimStylePropTextStackedFractionScale = 832,
		msdDimStylePropTextOverrideStackedFractions = 833,
		msdDimStylePropTextOverrideUnderline = 834,
		msdDimStylePropTextLocation = 835,
		msdDimStylePropTextVerticalOpts = 836,
		msdDimStylePropTextFrameType = 837,
		msdDimStylePropTextInlineTextLift = 838,
		/// <summary>
		/// The tolerance properties fill 901 to 911.
		/// </summary>
		msdDimStylePropToleranceLowerValue = 901,
		msdDimStylePropToleranceMode = 902,
		msdDimStylePropToleranceShow = 903,
		msdDimStylePropToleranceStackEqual = 904,
		msdDimStylePropToleranceTextHorizontalMargin = 905,
		msdDimStylePropToleranceTextScale = 906,
		msdDimStylePropToleranceTextVerticalMargin = 907,
		msdDimStylePropToleranceTextVerticalSeparation = 908,
		msdDimStylePropToleranceUpperValue = 909,
		msdDimStylePropToleranceAccuracy = 910,
		msdDimStylePropToleranceSecAccuracy = 911,
		/// <summary>
		/// The value properties run from 1001 to 1082 with many unnamed numbers, such as 1006 to
		/// 1011 and 1014 to 1019.
		/// </summary>
		msdDimStylePropValueAccuracy = 1001,
		msdDimStylePropValueAltAccuracy = 1002,
		msdDimStylePropValueAltIsActive = 1003,
		msdDimStylePropValueAltSecAccuracy = 1004,
		msdDimStylePropValueAltSecIsActive = 1005,
		msdDimStylePropValueAltSecShowZeroMasterUnit = 1012,
		msdDimStylePropValueAltSecThreshold = 1013,
		msdDimStylePropValueAltShowZeroMasterUnit = 1020,
		msdDimStylePropValueAltThreshold = 1021,
		msdDimStylePropValueAngleFormat = 1023,
		msdDimStylePropValueAngleLeadingZero = 1024,
		msdDimStylePropValueAngleMeasure = 1025,
		msdDimStylePropValueAnglePrecision = 1026,
		msdDimStylePropValueAngleTrailingZeros = 1027,
		msdDimStylePropValueRoundLSD = 1028,
		msdDimStylePropValueSecAccuracy = 1029,
		msdDimStylePropValueSecShowTrailingZeros = 1033,
		msdDimStylePropValueSecShowZeroMasterUnit = 1035,
		msdDimStylePropValueShowTrailingZeros = 1039,
		msdDimStylePropValueShowZeroMasterUnit = 1041,
		msdDimStylePropValueNoReduceFraction = 1042,
		msdDimStylePropValueNoReduceAltFraction = 1043,
		msdDimStylePropValueNoReduceTolFraction = 1044,
		msdDimStylePropValueSuperscriptLSD = 1045,
		msdDimStylePropValueUnit = 1048,
		msdDimStylePropValueUnitLabelMaster = 1049,
		msdDimStylePropValueUnitLabelSecMaster = 1050,
		msdDimStylePropValueUnitLabelSecSub = 1051,
		msdDimStylePropValueUnitLabelSub = 1052,
		msdDimStylePropValueUnitSec = 1053,
		msdDimStylePropValueUseWorkingUnits = 1054,
		msdDimStylePropValueOrdDecrementReverse = 1055,
		msdDimStylePropValueOrdUseDatumValue = 1056,
		msdDimStylePropValueOrdDatumValue = 1057,
		msdDimStylePropValueNoReduceSecFraction = 1061,
		msdDimStylePropValueNoReduceAltSecFraction = 1062,
		msdDimStylePropValueNoReduceTolSecFraction = 1063,
		msdDimStylePropValueOrdFreeLocation = 1065,
		msdDimStylePropValueFormat = 1066,
		msdDimStylePropValueAltFormat = 1067,
		msdDimStylePropValueSecFormat = 1068,
		msdDimStylePropValueAltSecFormat = 1069,
		msdDimStylePropValueAltThresholdComparison = 1070,
		msdDimStylePropValueAltSecThresholdComparison = 1071,
		msdDimStylePropValueThousandsOpts = 1072,
		msdDimStylePropValueUnitMaster = 1073,
		msdDimStylePropValueUnitSub = 1074,
		msdDimStylePropValueSecUnitMaster = 1075,
		msdDimStylePropValueSecUnitSub = 1076,
		msdDimStylePropValueLabelLineFormat = 1077,
		msdDimStylePropValueShowZeroSubUnit = 1078,
		msdDimStylePropValueAltShowZeroSubUnit = 1079,
		msdDimStylePropValueSecShowZeroSubUnit = 1080,
		msdDimStylePropValueAltSecShowZeroSubUnit = 1081,
		msdDimStylePropValueDMSPrecisionMode = 1082,
	}

	public enum MsdDimSymbolType
	{
		/// <summary>
		/// Default is 0, Character 1 and Cell 2.
		/// </summary>
		msdDimSymbolTypeDefault,
		msdDimSymbolTypeCharacter,
		msdDimSymbolTypeCell,
	}

	public enum MsdDimTerminatorArrowhead
	{
		/// <summary>
		/// Open is 0, which makes it the default, Closed is 1 and Filled 2.
		/// </summary>
		msdDimTerminatorArrowheadOpen,
		msdDimTerminatorArrowheadClosed,
		msdDimTerminatorArrowheadFilled,
	}

	public enum MsdDimTerminatorMode
	{
		msdDimTerminatorModeAuto,
		msdDimTerminatorModeReversed,
		msdDimTerminatorModeInside,
		msdDimTerminatorModeOutside,
	}

	public enum MsdDimTerminatorType
	{
		/// <summary>
		/// Origin takes 3 by counting and Circle is also set to 3, so the two names share a value.
		/// Dot is then 4 and Note 5.
		/// </summary>
		msdDimTerminatorTypeNone,
		msdDimTerminatorTypeArrow,
		msdDimTerminatorTypeStroke,
		msdDimTerminatorTypeOrigin,
		msdDimTerminatorTypeCircle = 3,
		msdDimTerminatorTypeDot,
		msdDimTerminatorTypeNote,
	}

	public enum MsdDimTextField
	{
		/// <summary>
		/// Main is 0, Plus 1 and Minus 2. UpperLimit restarts at 0 and LowerLimit follows at 1, so
		/// they share values with Main and Plus.
		/// </summary>
		msdDimTextFieldMain,
		msdDimTextFieldPlus,
		msdDimTextFieldMinus,
		msdDimTextFieldUpperLimit =0,
		msdDimTextFieldLowerLimit,
	}

	public enum MsdDimTextFormat
	{
		/// <summary>
		/// MU is 0 and each later member adds one, ending with MU_Label_dash_SU_Label at 6.
		/// </summary>
		MsdDimTextFormatMU,
		MsdDimTextFormatMU_Label,
		MsdDimTextFormatSU,
		MsdDimTextFormatSU_Label,
		MsdDimTextFormatMU_dash_SU,
		MsdDimTextFormatMU_Label_SU_Label,
		MsdDimTextFormatMU_Label_dash_SU_Label,
	}

	public enum MsdDimTextFrameType
	{
		MsdDimTextFrameTypeNone,
		MsdDimTextFrameTypeBox,
		MsdDimTextFrameTypeCapsule,
	}

	public enum MsdDimTextJustification
	{
		/// <summary>
		/// Left is 1, Center 2 and Right 3. No member is 0, so the enum's default has no name.
		/// </summary>
		msdDimTextJustificationLeft=1,
		msdDimTextJustificationCenter,
		msdDimTextJustificationRight,
	}

	public enum MsdDimTextLocation
	{
		/// <summary>
		/// Inline is 0, Above 1, Outside 2 and TopLeft 3.
		/// </summary>
		MsdDimTextLocationInline,
		MsdDimTextLocationAbove,
		MsdDimTextLocationOutside,
		MsdDimTextLocationTopLeft,
	}

	public enum MsdDimTextOrientation
	{
		MsdDimTextOrientationAligned,
		MsdDimTextOrientationHorizontal,
	}

	public enum MsdDimThousandsOpts
	{
		MsdDimThousandsOptsNone,
		MsdDimThousandsOptsSpace,
		MsdDimThousandsOptsComma,
	}

	public enum MsdDimToleranceType
	{
		MsdDimToleranceTypePlusMinus,
		MsdDimToleranceTypeLimit,
	}

	public enum MsdDimType
	{
		/// <summary>
		/// UseActive is -1, so None is 0 (the default), SizeArrow 1, and so on up to Ordinate at
		/// 16.
		/// </summary>
		msdDimTypeUseActive = -1,
		msdDimTypeNone,
		msdDimTypeSizeArrow,
		msdDimTypeSizeStroke,
		msdDimTypeLocateSingle,
		msdDimTypeLocateStacked,
		msdDimTypeAngleSize,
		msdDimTypeArcSize,
		msdDimTypeAngleLocation,
		msdDimTypeArcLocation,
		msdDimTypeAngleLines,
		msdDimTypeAngleAxis,
		msdDimTypeRadius,
		msdDimTypeDiameter,
		msdDimTypeDiameterPara,
		msdDimTypeDiameterPerp,
		msdDimTypeCustomLinear,
		msdDimTypeOrdinate,
		/// <summary>
		/// The literal 17 equals what counting would already give here. DiameterExtended is then 18
		/// and Center 19.
		/// </summary>
		msdDimTypeRadiusExtended = 17,
		msdDimTypeDiameterExtended,
		msdDimTypeCenter,
		/// <summary>
		/// Numbering jumps to 50, so AngleAxisY is 51, LabelLine 52 and Note 53. The numbers 20 to
		/// 49 have no name.
		/// </summary>
		msdDimTypeAngleAxisX = 50,
		msdDimTypeAngleAxisY,
		msdDimTypeLabelLine,
		msdDimTypeNote,
	}

	public enum MsdDimValueAngleFormat
	{
		/// <summary>
		/// Degrees is 0, DegMinSec 1, Centesimal 2 and Radians 3.
		/// </summary>
		msdDimValueAngleFormatDegrees,
		msdDimValueAngleFormatDegMinSec,
		msdDimValueAngleFormatCentesimal,
		msdDimValueAngleFormatRadians,
	}

	public enum MsdDimValueAnglePrecision
	{
		/// <summary>
		/// Each value equals its count of decimal places: Whole is 0 and 6Place is 6.
		/// </summary>
		msdDimValueAnglePrecisionWhole,
		msdDimValueAnglePrecision1Place,
		msdDimValueAnglePrecision2Place,
		msdDimValueAnglePrecision3Place,
		msdDimValueAnglePrecision4Place,
		msdDimValueAnglePrecision5Place,
		msdDimValueAnglePrecision6Place,
	}

	public enum MsdDimVerticalTextOptions
	{
		/// <summary>
		/// Never is 0, Always 1 and NoFit 2.
		/// </summary>
		MsdDimVerticalTextOptionsNever,
		MsdDimVerticalTextOptionsAlways,
		MsdDimVerticalTextOptionsNoFit,
	}
}
