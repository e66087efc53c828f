/*
 * Declares managed views of COM interfaces so .NET code can query a raster file's properties and
 * status, export rasters and register raster event handlers, walk and reorder a raster collection,
 * adjust per-raster display settings, and read saved-view element data. No member has a managed
 * body: ComImport and InternalCall hand each call to the native object behind the interface, which
 * the caller must already hold and cast to these types. Strings cross as BSTRs, object parameters
 * as VARIANTs and interface arguments as interface pointers, each converted by the interop
 * marshaler, and a failed native call surfaces as a .NET exception because no method keeps its
 * status code. Nothing is cached or shared on the managed side, so every property read is a fresh
 * call. ExportRasterFile pairs VARIANT specifiers, which a caller may leave out, with defaults
 * such as Gamma 1 and NewSizeInX and NewSizeInY of -1; C# copies those into each call site at
 * compile time.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Dual interface for IRasterInformation object.
    /// </summary>
    [ComImport()]
    [Guid("84194223-8F2F-411E-847E-EEBC5D0EEEC6")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _RasterInformation {
        
        /// <summary>
        /// The full name of the raster, including the path.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        string FullName {
            // The getter repeats the property's dispatch id, and the BStr return marshaling turns
            // the native BSTR into a System.String, so callers get an ordinary string and never
            // handle the native buffer.
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The name of the raster.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        string Name {
            // Name, FullName and Path are separate calls into the native object; no value is
            // cached here, so reading all three costs three round trips and gives no combined
            // snapshot.
            [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The path of the raster.
        /// </summary>
        /// <remarks>
        /// path is a read only string.  The format of the data is UNC
        /// &lt;p&gt;Example formats:&lt;ul&gt;&lt;li&gt;mapped network volume \\volume\path\&lt;/li&gt;&lt;li&gt;unmapped local file system drive:\path\&lt;/li&gt;&lt;li&gt;unmapped network drive \\computer\volume\path\&lt;/li&gt;&lt;/ul&gt;&lt;/p&gt;
        /// </remarks>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        string Path {
            // The getter only marshals a BSTR; splitting any of the forms listed in the remarks is
            // up to the caller.
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The raster filename, exploded into its parts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        string FileNameExploded {
            // Comes back as one string despite the plural wording of its summary; this declaration
            // gives no separator or structure, so any parsing has to rest on what the native side
            // produces.
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The scheme type of the Scheme specifier
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        string SchemeType {
            // Another BSTR getter with no arguments, converted to a System.String the same way as
            // FullName.
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The format type in the disk file.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        int FormatID {
            // FormatID, CompressionModeID and ColorModeID come back as raw ints; no enumeration is
            // declared for them, unlike BlockTypeID, so callers compare plain numbers.
            [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The world file type of the raster.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        int WorldFileType {
            // WorldFileType and WorldFileName are read through two separate calls, one an int and
            // one a string, with nothing tying them together on the managed side.
            [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The name of the world file associated with the raster.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        string WorldFileName {
            // Like the other string members, it is marshaled from a BSTR and is read fresh on
            // every access.
            [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
            [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The internal compression mode.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        int CompressionModeID {
            // Read-only int; setting it is not possible through this interface because only a
            // getter is declared.
            [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The internal color mode.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        int ColorModeID {
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The pixel organization flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        int PixelOrganizationFlags {
            // Every member of _RasterInformation is a getter, so this interface only reports
            // raster properties; changing them has to go through other objects.
            [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Raster is Georeferenced
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        bool IsGeoreferenced {
            // No MarshalAs is given, so the interop default for COM interfaces, VARIANT_BOOL,
            // converts the native value to a .NET bool.
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Geo-referencing extent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        Point2d Extent {
            // The only Point2d-typed member of this interface; the rest return strings, ints,
            // bools or MsdRasterBlockType.
            [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The file size.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        int FileSize {
            // Declared as a 32-bit signed int, so the values it can carry run up to int.MaxValue,
            // 2,147,483,647.
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Read only status of the raster.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        bool IsReadOnly {
            // IsReadOnly, IsFileInvalid, IsFileMissing, IsFileConnectionLost and IsRasterModified
            // are each a separate call, so a combined status check is several calls with nothing
            // held between them.
            [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// File integrity.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        bool IsFileInvalid {
            // Marshaled as VARIANT_BOOL like the other flags, then handed back as a .NET bool.
            [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// File exists.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
        bool IsFileMissing {
            [System.Runtime.InteropServices.DispIdAttribute(1610743825)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Connection lost status.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        bool IsFileConnectionLost {
            // Read through its own dispatch id, so a late-bound caller can ask for this flag alone
            // without touching the others.
            [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Raster modified status
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
        bool IsRasterModified {
            [System.Runtime.InteropServices.DispIdAttribute(1610743827)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Raster block type
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        MsdRasterBlockType BlockTypeID {
            // Typed MsdRasterBlockType rather than int, so unlike the other ID members its value
            // arrives already in that type.
            [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
    }
    
    /// <summary>
    /// Dual interface for RasterManager object.
    /// </summary>
    [ComImport()]
    [Guid("9C663BC7-BC9D-4D4E-AE6D-7294B7DAFF1C")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _RasterManager {
        
        /// <summary>
        /// Checks if clip element contains enough information and is enabled to be
        /// a clip element.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool IsValidClipElement([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] _Element Element);
        
        /// <summary>
        /// Maximum number of characters allowed to name rasters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        int MaxRasterLogicalNameLength {
            // Reports a limit that callers can check a raster name against before passing it on;
            // this interface only returns the number and enforces nothing.
            [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Maximum number of characters allowed to describe rasters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        int MaxRasterDescriptionLength {
            // Paired with MaxRasterLogicalNameLength; both are getters only, so the limits cannot
            // be changed from here.
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Updates UI if image file is changed.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        bool IsUpdateViewAutomatic {
            // Getter and setter share one dispatch id; a late-bound caller picks read or write by
            // invoke kind, and an early-bound caller uses the separate vtable slots the two
            // accessors occupy.
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // The In attribute makes the new value a one-way argument: the runtime copies it to
            // the native side and copies nothing back.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
            set;
        }
        
        /// <summary>
        /// Converts the SourceFilename raster image file to another raster image file.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExportRasterFile([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SourceFilename, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string DestinationFilename, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object NewFormatSpecifier, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object NewColorModeSpecifier, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object NewCompressionModeSpecifier, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object NewBlockTypeSpecifier, [System.Runtime.InteropServices.In()] byte CompressionLevel = 0, [System.Runtime.InteropServices.In()] int MaxNumberOfColors = 0, [System.Runtime.InteropServices.In()] bool InvertColors = false, [System.Runtime.InteropServices.In()] double Gamma = 1, [System.Runtime.InteropServices.In()] int NewSizeInX = -1, [System.Runtime.InteropServices.In()] int NewSizeInY = -1, [System.Runtime.InteropServices.In()] bool ResampleImage = true, [System.Runtime.InteropServices.In()] MsdGeoReferenceSisterFileType SisterFileType = MsdGeoReferenceSisterFileType.msdGeoReferenceSisterFileTypeNone, [System.Runtime.InteropServices.In()] int GeotiffProjectionCS = 0, [System.Runtime.InteropServices.In()] int GeotiffPCSLinearUnit = 0);
        
        /// <summary>
        /// Add a RasterEvents event handler that is called on every Raster add or drop.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void AddRasterEventsHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IRasterEvents EventHandler);
        
        /// <summary>
        /// Remove a RasterEvents event handler.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void RemoveRasterEventsHandler([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IRasterEvents EventHandler);
    }
    
    /// <summary>
    /// Dual interface for Rasters collection object.
    /// </summary>
    [ComImport()]
    [Guid("5753A290-5C73-48C1-8C55-C2875EB63CDE")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _Rasters : System.Collections.IEnumerable {
        /// <summary>
        /// Redeclared with new so calls through _Rasters reach this COM member;
        /// EnumeratorToEnumVariantMarshaler converts the native enumerator it returns into an
        /// IEnumerator, which is what lets foreach walk the collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, Cus" +
            "tomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50" +
            "a3a")]
        [MethodImpl(MethodImplOptions.InternalCall)]
        new System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Returns the number of rasters in the collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        int Count {
            // Nothing is cached here, so read Count again after Detach, Clear or
            // ChangeDisplayOrder rather than reusing an earlier value; those three calls each
            // return a bool from the native object.
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// Removes all rasters from the collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Detach();
        
        /// <summary>
        /// Changes the display order as specified.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool ChangeDisplayOrder([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object RasterSpecifier, [System.Runtime.InteropServices.In()] MsdRasterDisplayOrderCommand Command);
        
        /// <summary>
        /// Clears all rasters from the collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool Clear();
    }
    
    /// <summary>
    /// Dual interface for IRenderingInformation object.
    /// </summary>
    [ComImport()]
    [Guid("A5A1C83D-A892-445E-A0B3-AA32FA52990B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface _RenderingInformation {
        /// <summary>
        /// Each rendering setting is its own read-write property with a shared get and set dispatch
        /// id; every set goes straight to the native object, with no batching or validation on this
        /// side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        int Contrast {
            // Contrast and Brightness are plain ints; no range is declared, so the valid values
            // are whatever the native object accepts.
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            // The setter passes the new value in only; reading it back means another call through
            // the getter.
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
            set;
        }
        
        /// <summary>
        /// Brightness is independent of Contrast here; setting one sends no value for the other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        int Brightness {
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
            set;
        }
        
        /// <summary>
        /// TintColor, ForegroundColor, BackgroundColor and TransparencyColor are each one int; this
        /// declaration fixes no encoding for the value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        int TintColor {
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        int ForegroundColor {
            [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
            set;
        }
        
        /// <summary>
        /// Set separately from ForegroundColor, so changing both takes two native calls.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        int BackgroundColor {
            [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
            set;
        }
        
        /// <summary>
        /// Invert and BinaryPlotInvert are separate flags, each with its own getter and setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        bool Invert {
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        bool BinaryPlotInvert {
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
            set;
        }
        
        /// <summary>
        /// The four transparency level members are doubles, marshaled as 8-byte floating values,
        /// unlike the int color properties around them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        double TransparencyBackgroundLevel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        double TransparencyForegroundLevel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
        double TransparencyAllColorsLevel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743826)]
            set;
        }
        
        /// <summary>
        /// An int, like the other color members, while its companion TransparencyColorLevel is a
        /// double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
        int TransparencyColor {
            [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743828)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
        double TransparencyColorLevel {
            [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743830)]
            set;
        }
        
        /// <summary>
        /// Takes no arguments and returns nothing; the only sign of a native failure is the
        /// exception the runtime raises.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743832)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void TransparencyClear();
        
        /// <summary>
        /// A read-write flag with its own dispatch id, separate from the transparency levels and
        /// TransparencyClear.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
        bool Transparency {
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743833)]
            set;
        }
        
        /// <summary>
        /// ApplyRotation and Clipping are plain read-write flags, each marshaled as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
        bool ApplyRotation {
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743835)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
        bool Clipping {
            [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743837)]
            set;
        }
        
        /// <summary>
        /// The only read-only property of _RenderingInformation: it has a getter and no setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
        int Layer {
            [System.Runtime.InteropServices.DispIdAttribute(1610743839)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// View1 to View8 are eight separate flags, one property per view number, so code that
        /// loops over views must name each property or go through late binding with their dispatch
        /// ids.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
        bool View1 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743840)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
        bool View2 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743842)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
        bool View3 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743844)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
        bool View4 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743846)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        bool View5 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
        bool View6 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743850)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
        bool View7 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743852)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
        bool View8 {
            [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743854)]
            set;
        }
        
        /// <summary>
        /// ViewGamma and PlotGamma are two independent doubles, each set through its own call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
        double ViewGamma {
            [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743856)]
            set;
        }
        
        /// <summary>
        /// Plot is a read-write flag kept apart from PlotGamma; setting one does not send the
        /// other.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
        bool Plot {
            [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743858)]
            set;
        }
        
        [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
        double PlotGamma {
            [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
            [MethodImpl(MethodImplOptions.InternalCall)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall)]
            [param: System.Runtime.InteropServices.In()]
            [System.Runtime.InteropServices.DispIdAttribute(1610743860)]
            set;
        }
    }
    
    /// <summary>
    /// An interface with a single method and no summary; its TypeLibType value differs from the
    /// raster interfaces above and is kept exactly as declared, as are the GUID and dispatch id.
    /// </summary>
    [ComImport()]
    [Guid("C30920E8-44A2-11D5-A93B-00508B4D8FED")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4816)))]
    public interface _SavedViewDefinition {
        
        /// <summary>
        /// pVal is a ref int marked In and Out, so the runtime passes the address of the caller's
        /// int and copies the native value back after the call, while Size goes in by value; for
        /// example, int v = 0; obj._GetElementData(ref v, n) leaves v holding what the native side
        /// wrote.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref int pVal, [System.Runtime.InteropServices.In()] int Size);
    }
}
