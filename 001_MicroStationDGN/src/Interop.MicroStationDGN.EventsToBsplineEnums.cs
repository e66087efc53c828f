/*
 * Declares COM interop types for a CAD host's automation library: dual interfaces for dialog,
 * command, raster, save-as and redraw notifications, a standards-checker interface, wrapper
 * classes for interpolation curves and line styles, and the structs and enums passed as arguments.
 * Every member is an extern InternalCall with no managed body, so the runtime forwards each call
 * to the COM object and uses the DispId and MarshalAs attributes to build the call. Data crosses
 * the boundary as BSTR strings, SAFEARRAYs of Point3d records, VARIANTs and sequential structs,
 * whose field order and packing must match the type library. Enum members carry explicit values
 * that must equal the host's numbers, so they cannot be reordered or renumbered.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// The Guid identifies this interface to COM, and the FDual flag lets it be called through
    /// IDispatch by DispId or directly through its vtable, so the Guid and every DispId must stay
    /// unchanged.
    /// </summary>
    [ComImport()]
    [Guid("7B7A5ED2-B100-11D5-A99D-00508B4D8FED")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IModalDialogEvents
    {
        /// <summary>
        /// DialogResult is an in/out ref, so a value written by the handler is marshaled back to
        /// the caller; this is how an opened dialog can receive a preset result.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        void OnDialogOpened([In, MarshalAs(UnmanagedType.BStr)] string DialogBoxName, [In] [Out] ref MsdDialogBoxResult DialogResult);
        /// <summary>
        /// DialogResult is passed by value here, so any change the handler makes to it is not
        /// returned to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        void OnDialogClosed([In, MarshalAs(UnmanagedType.BStr)] string DialogBoxName, [In] MsdDialogBoxResult DialogResult);
    }

    /// <summary>
    /// The DispIds are not consecutive; each member is matched to its own DispId, so members cannot
    /// be renumbered to close the gaps.
    /// </summary>
    [ComImport()]
    [Guid("B381B702-E0B9-11D4-A8D8-00508B4D8FED")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IPrimitiveCommandEvents
    {
        /// <summary>
        /// The key-in text arrives as a BSTR and is marshaled into a managed string before the
        /// handler runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        void Keyin([In, MarshalAs(UnmanagedType.BStr)] string Keyin);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        void Reset();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        void Cleanup();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        void Start();
    }

    /// <summary>
    /// FHidden keeps this interface out of type-library browsers; it is still callable through its
    /// Guid and DispId.
    /// </summary>
    [ComImport()]
    [Guid("9E5A538B-7CE5-4A9B-8A97-775B1549B751")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface IPrimitiveCommandRestartedEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743808)]
        void Restart();
    }

    /// <summary>
    /// Declares a single hidden member with no arguments, so a caller learns nothing beyond the
    /// fact that the call was made.
    /// </summary>
    [ComImport()]
    [Guid("2BB63794-A5C4-40AE-AD07-2999BC6E2961")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface IPrimitiveCommandTerminatedEvent
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743808)]
        void CommandTerminated();
    }

    /// <summary>
    /// These members use small DispIds from 1 to 8 rather than the large values used elsewhere, so
    /// each DispId must be kept exactly as written.
    /// </summary>
    [ComImport()]
    [Guid("098F60BC-C2C5-49C0-816A-31FECBA00AB7")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IRasterEvents
    {
        /// <summary>
        /// RasterID is a 32-bit int; AfterRasterClose takes no ID, so a handler that needs the
        /// closed raster has to keep the ID it got in BeforeRasterClose.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        void AfterRasterOpen([In] int RasterID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        void BeforeRasterClose([In] int RasterID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        void AfterRasterClose();
        /// <summary>
        /// The Before and After modify calls take the same arguments, so a handler can pair them by
        /// RasterID and ModificationType.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        void BeforeRasterModify([In] int RasterID, [In] MsdRasterModificationType ModificationType);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        void AfterRasterModify([In] int RasterID, [In] MsdRasterModificationType ModificationType);
        /// <summary>
        /// IsRasterSelected is a bool, marshaled as a COM boolean, which says whether the raster is
        /// now selected or deselected.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        void AfterRasterSelect([In] int RasterID, [In] bool IsRasterSelected);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        void BeforeRasterPlot();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        void AfterRasterPlot();
    }

    /// <summary>
    /// Declares only AfterSaveAs, with no arguments.
    /// </summary>
    [ComImport()]
    [Guid("4CA2D743-20BB-422C-9B2D-2CE66B757751")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface ISaveAsEvents
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        void AfterSaveAs();
    }

    /// <summary>
    /// Most members are read-only properties; each getter repeats its property's DispId, because
    /// COM resolves the property get by that number.
    /// </summary>
    [ComImport()]
    [Guid("C281E4C7-12F0-4704-8633-E15EB6F9EF46")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IStandardsChecker
    {
        /// <summary>
        /// Getter-only, so the property cannot be set from managed code through this interface.
        /// </summary>
        [DispId(1610743808)]
        bool HasSettings
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743808)]
            get;
        }
        [DispId(1610743809)]
        bool FoundSettings
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743809)]
            get;
        }
        /// <summary>
        /// The string properties are returned as BSTRs, which the marshaler converts to managed
        /// strings.
        /// </summary>
        [DispId(1610743810)]
        string IdentityString
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743810)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1610743811)]
        string DialogString
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743811)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1610743812)]
        string VersionString
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743812)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        [DispId(1610743813)]
        string Description
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743813)]
            [return: MarshalAs(UnmanagedType.BStr)]
            get;
        }
        /// <summary>
        /// IsReadOnly is passed in only; nothing is returned to the caller.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        void EditSettings([In] bool IsReadOnly);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743815)]
        void AddedCheckerToStandardsCheckerApps([In, MarshalAs(UnmanagedType.IDispatch)] object ApplicationXMLNode);
        /// <summary>
        /// Fixes, FixPropertiesLabel and FixProperties are all in/out refs, so the callee can
        /// replace the arrays and the label, and the caller must read them back after the call
        /// rather than keep its own copies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743817)]
        void GetFixDetail([In, Out] ref Array Fixes, [In] int SelectedFix, [In, Out, MarshalAs(UnmanagedType.BStr)] ref string FixPropertiesLabel, [In, Out] ref Array FixProperties);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743818)]
        void DeleteSettings();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743819)]
        void CreateSettings();
        /// <summary>
        /// Getter-only bool that is read through its own DispId like the other properties.
        /// </summary>
        [DispId(1610743820)]
        bool CallForEachModel
        {
            [MethodImpl(MethodImplOptions.InternalCall)]
            [DispId(1610743820)]
            get;
        }
    }

    /// <summary>
    /// Both members share one signature, so one routine can serve BeforeRedraw and AfterRedraw if
    /// it takes DrawMode into account.
    /// </summary>
    [ComImport()]
    [Guid("2DE1AD04-D3E3-4FC0-BE6D-E47DC8810223")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IViewUpdateEvents
    {
        /// <summary>
        /// TheViews and TheModels are in/out Arrays, so the handler can hand back replacement
        /// arrays.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        void BeforeRedraw([In, Out] ref Array TheViews, [In, Out] ref Array TheModels, [In] MsdDrawingMode DrawMode);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        void AfterRedraw([In, Out] ref Array TheViews, [In, Out] ref Array TheModels, [In] MsdDrawingMode DrawMode);
    }

    /// <summary>
    /// A hidden interface whose single member returns its results through out parameters instead of
    /// a return value.
    /// </summary>
    [ComImport()]
    [Guid("57EA6480-F2B9-11D4-A8EA-00508B4D8FED")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
    public interface I_ViewEnum
    {
        /// <summary>
        /// ViewArray is marshaled as a VARIANT (UnmanagedType.Struct on an object) and
        /// CountReturned reports how many entries were returned, so callers should rely on
        /// CountReturned rather than assume Views entries came back.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        void Next([In] uint Views, [MarshalAs(UnmanagedType.Struct)] out object ViewArray, out uint CountReturned);
    }

    /// <summary>
    /// A ComImport class marked FCanCreate: constructing it with new makes the runtime create the
    /// COM object from this Guid, and ClassInterfaceType.None means it exposes only the listed
    /// interfaces.
    /// </summary>
    [ComImport()]
    [Guid("D45EE2FB-CBCD-49E8-9596-A1D9F58C2A30")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ClassInterface(ClassInterfaceType.None)]
    public class InterpolationCurveClass : _InterpolationCurve, InterpolationCurve
    {
        /// <summary>
        /// FRestricted and FHidden hide this raw buffer call from macro callers; pVal is an in/out
        /// int ref paired with a Size count.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(1610743808)]
        public virtual extern void _GetCurveData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// C# cannot declare indexed properties, so the FitPoint property appears as get_ and set_
        /// methods marked SpecialName that share one DispId and take an Index.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern Point3d get_FitPoint([In] int Index);
        /// <summary>
        /// Point3d is passed by in/out ref, so the caller's variable may be changed by the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743818)]
        public virtual extern void set_FitPoint([In] int Index, [In, Out] ref Point3d Point3d);
        /// <summary>
        /// Returns a SAFEARRAY of Point3d records (VT_RECORD), so each element of the managed Array
        /// is a Point3d.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743820)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        public virtual extern Array GetFitPoints();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743821)]
        public virtual extern void SetFitPoints([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))] ref Array FitPoints);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern Point3d get_StartTangent();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743822)]
        public virtual extern void set_StartTangent([In, Out] ref Point3d Point3d);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern Point3d get_EndTangent();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [SpecialName]
        [DispId(1610743824)]
        public virtual extern void set_EndTangent([In, Out] ref Point3d Point3d);
        /// <summary>
        /// Has no MarshalAs, so the default array marshaling for the return value applies.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743826)]
        public virtual extern Array GetParameters();
        /// <summary>
        /// Returns the copy through the InterpolationCurve interface, marshaled as an interface
        /// pointer.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743827)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern InterpolationCurve Copy();
    }

    /// <summary>
    /// A dual interface with a restricted raw-data call and several point-projection calls that
    /// take Matrix3d and Point3d by ref.
    /// </summary>
    [ComImport()]
    [Guid("9DFFE7B0-C996-4D3F-817A-4B82D19B768A")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual)]
    public interface IntersectableElement
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// Intersector is passed as an interface pointer, and the intersection points come back as
        /// a SAFEARRAY of Point3d records.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743809)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        Array GetIntersectionPoints([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In, Out] ref Matrix3d Rotation);
        /// <summary>
        /// Unlike GetIntersectionPoints, Matrix is marked In only, so it is declared as input to
        /// the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743810)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        Array GetIntersectionPointsOnIntersector([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In] ref Matrix3d Matrix);
        /// <summary>
        /// The ProjectPointOn methods all return a Point3d by value; they differ in which ref
        /// arguments they take and how those arguments are marked.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        Point3d ProjectPointOnPerpendicular([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        Point3d ProjectPointOnTangent([In, Out] ref Point3d Point, [In, Out] ref Point3d ClosePoint, [In] ref Matrix3d Rotation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743813)]
        Point3d ProjectPointOnPerpendicular1([In] ref Point3d Point, [In] ref Point3d BiasPoint, [In] ref Matrix3d Rotation);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743814)]
        Point3d ProjectPointOnPerpendicular2([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);
    }

    /// <summary>
    /// Unlike InterpolationCurveClass it has no FCanCreate flag; its members are also extern calls
    /// forwarded to the COM object.
    /// </summary>
    [ComImport()]
    [Guid("AD9AE526-0E25-4037-A0D8-8A931261449E")]
    [ClassInterface(ClassInterfaceType.None)]
    public class LineStyleClass : _LineStyle, LineStyle
    {
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743808)]
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        public virtual extern void _GetLineStyleData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// The result is marshaled as an IUnknown object, and DrawBackGround defaults to false when
        /// the caller leaves it out.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        public virtual extern object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);
        /// <summary>
        /// Takes the same size and background arguments as GetPicture, with the target file name
        /// passed as a BSTR.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743812)]
        public virtual extern void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);
    }

    /// <summary>
    /// Implements IEnumerable, so foreach over a LineStylesClass goes through GetEnumerator.
    /// </summary>
    [ComImport()]
    [Guid("734FD5DE-559C-43E1-BE58-F213DD184A08")]
    [ClassInterface(ClassInterfaceType.None)]
    public class LineStylesClass : _LineStyles, LineStyles, System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard COM new-enum id; the custom marshaler wraps the returned
        /// IEnumVARIANT as a managed IEnumerator.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable | TypeLibFuncFlags.FHidden)]
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// PreviouslyFoundLineStyle is marked Optional, so callers may omit it and pass only the
        /// name pattern.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1610743811)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern LineStyle Find([In, MarshalAs(UnmanagedType.BStr)] string NamePattern, [In, Optional, MarshalAs(UnmanagedType.Interface)] LineStyle PreviouslyFoundLineStyle);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743812)]
        public virtual extern void Refresh();
        /// <summary>
        /// The indexer takes an object, so the argument is passed as a VARIANT and can carry either
        /// an index or a name.
        /// </summary>
        public virtual extern LineStyle this[object IndexOrName] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Sequential layout with Pack 8 keeps the fields in declaration order for marshaling, so RowX,
    /// RowY and RowZ must not be reordered.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("1DC0E639-5682-464A-8C8B-238A93CA0BFB")]
    public struct Matrix3d
    {
        public Point3d RowX;
        public Point3d RowY;
        public Point3d RowZ;
    }

    /// <summary>
    /// Sequential with Pack 8 like Matrix3d; the field order here is the order the host reads, so
    /// the enums, doubles and BSTR must stay in place.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 8)]
    [Guid("C933D549-EA96-464B-8430-7402B2F84BB7")]
    public struct MeasurementUnit
    {
        public MsdMeasurementSystem System;
        public MsdMeasurementBase Base;
        /// <summary>
        /// The ratio is stored as two doubles, a numerator and a denominator, rather than as one
        /// quotient.
        /// </summary>
        public double UnitsPerBaseNumerator;
        public double UnitsPerBaseDenominator;
        /// <summary>
        /// Label is marshaled as a BSTR, so the struct is not blittable and each field is copied
        /// during marshaling.
        /// </summary>
        [MarshalAs(UnmanagedType.BStr)]
        public string Label;
    }

    /// <summary>
    /// Values run from 0 to 3 with msdACSTypeNone as 0, which is also the default value of an
    /// uninitialized field of this enum.
    /// </summary>
    [Guid("BEAB4D05-5BF7-4FE2-8A0F-092674B1B5D6")]
    public enum MsdACSType
    {
        msdACSTypeNone = 0,
        msdACSTypeRectangular = 1,
        msdACSTypeCylindrical = 2,
        msdACSTypeSpherical = 3,
    }

    /// <summary>
    /// Each non-zero member is a distinct bit, so combinations stay distinguishable: TrueScale with
    /// ElementsVisible is 1 | 4 = 5.
    /// </summary>
    [Guid("9173358D-67F7-4194-87B8-B890AA3AC96B")]
    public enum MsdAddAttachmentFlags
    {
        msdAddAttachmentFlagNone = 0,
        msdAddAttachmentFlagTrueScale = 1,
        msdAddAttachmentFlagCoincidentWorld = 2,
        /// <summary>
        /// Unlike the other members, this name has no Flag in it, but its value 4 is still a
        /// separate bit.
        /// </summary>
        msdAddAttachmentElementsVisible = 4,
    }

    /// <summary>
    /// Each member's value equals the digit in its name, from 0 to 8.
    /// </summary>
    [Guid("7FD5D697-5356-43DD-A981-5D0AEA8B2DD9")]
    public enum MsdAngleAccuracy
    {
        msdAngleAccuracy0 = 0,
        msdAngleAccuracy1 = 1,
        msdAngleAccuracy2 = 2,
        msdAngleAccuracy3 = 3,
        msdAngleAccuracy4 = 4,
        msdAngleAccuracy5 = 5,
        msdAngleAccuracy6 = 6,
        msdAngleAccuracy7 = 7,
        msdAngleAccuracy8 = 8,
    }

    /// <summary>
    /// The members are numbered 0 to 3 in declaration order.
    /// </summary>
    [Guid("AFF3F9E9-E2E8-4CE9-8991-5C8B6BEEC4AA")]
    public enum MsdAngleFormat
    {
        msdFormatDD_DDDD = 0,
        msdFormatDD_MM_SS = 1,
        msdFormatGradians = 2,
        msdFormatRadians = 3,
    }

    [Guid("10720E6B-D538-48FC-BDF6-69D59534B2C8")]
    public enum MsdAngleMode
    {
        msdAngleModeConventional = 0,
        msdAngleModeAzimuth = 1,
        msdAngleModeBearing = 2,
    }

    /// <summary>
    /// The values are 1 and 3 rather than 0 and 1, so 0, the default of an uninitialized field,
    /// matches no member.
    /// </summary>
    [Guid("D7DD6021-8BC8-484C-8C11-BDA072753D8B")]
    public enum MsdAttachMode
    {
        /// <summary>
        /// The values 1 and 3 must stay as written because they must equal the host's numbers.
        /// </summary>
        msdAttachNone = 1,
        msdAttachReference = 3,
    }

    /// <summary>
    /// The five members are numbered 0 to 4, with Jump as 0 and therefore the default.
    /// </summary>
    [Guid("D4094703-62F6-4E0D-B5FD-102E442BD0BE")]
    public enum MsdBsplineCurveOffsetCuspType
    {
        msdBsplineCurveOffsetCuspJump = 0,
        msdBsplineCurveOffsetCuspChamfer = 1,
        msdBsplineCurveOffsetCuspPoint = 2,
        msdBsplineCurveOffsetCuspParabola = 3,
        msdBsplineCurveOffsetCuspArc = 4,
    }

    /// <summary>
    /// msdBsplineCurveGeneral is 0, so an unset value of this enum reads as the general type.
    /// </summary>
    [Guid("DA3D4520-2E2C-463A-968D-B4FD7A11A48D")]
    public enum MsdBsplineCurveType
    {
        msdBsplineCurveGeneral = 0,
        msdBsplineCurveLine = 1,
        msdBsplineCurveCircularArc = 2,
        msdBsplineCurveCircle = 3,
        msdBsplineCurveEllipticalArc = 4,
        msdBsplineCurveEllipse = 5,
        msdBsplineCurveParabolicArc = 6,
        msdBsplineCurveHyperbolicArc = 7,
    }

    /// <summary>
    /// msdBsplineParametrizationUniform is 0 and therefore the default; the members run from 0 to
    /// 3.
    /// </summary>
    [Guid("DAE320FF-9A9B-4153-8FC0-C3C963C43BC0")]
    public enum MsdBsplineParametrizationType
    {
        msdBsplineParametrizationUniform = 0,
        msdBsplineParametrizationChordLength = 1,
        msdBsplineParametrizationCentripetal = 2,
        msdBsplineParametrizationInherited = 3,
    }
}
