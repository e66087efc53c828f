 /*
  * Declares the managed side of a COM type library, so .NET code can work with saved views,
  * standards checking, tag definitions and tag sets, and can pass geometry values across the COM
  * boundary. Each interface with a CoClass attribute is paired with a ComImport class that has the
  * same Guid. C# lets `new` on such an interface create that class, and the runtime forwards the
  * class's extern members to the COM object by DispId. The underscore-prefixed interfaces carry
  * the callable members. Point3d and the structs built from it are plain sequential value layouts.
  * The managed side keeps no state of its own; each member call is a COM call.
  */
 [assembly: System.Runtime.InteropServices.ImportedFromTypeLib("MicroStationDGN")]
 [assembly: System.Runtime.InteropServices.GuidAttribute("DBACB652-DCC0-4CDD-9471-16632E8E4512")]

namespace Bentley.Interop.MicroStationDGN
{
	/// <summary>
	/// Empty interface whose CoClass attribute makes `new SavedViewDefinition()` compile to
	/// creating SavedViewDefinitionClass. Its members come only from _SavedViewDefinition.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(SavedViewDefinitionClass))]
	[System.Runtime.InteropServices.Guid("ED3E88CE-43ED-11D5-A93A-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)16)]
	[System.Runtime.InteropServices.ComImport()]
	public interface SavedViewDefinition : _SavedViewDefinition
	{
	}
	/// <summary>
	/// Same pairing as SavedViewDefinition: creating this interface with `new` yields a
	/// SavedViewEnumeratorClass COM object. The enumeration calls live on that class and on
	/// _SavedViewEnumerator.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(SavedViewEnumeratorClass))]
	[System.Runtime.InteropServices.Guid("ED3E88D0-43ED-11D5-A93A-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)18)]
	[System.Runtime.InteropServices.ComImport()]
	public interface SavedViewEnumerator : _SavedViewEnumerator
	{
	}
	/// <summary>
	/// Lets callers write `new StandardsCheckerController()` to get the COM controller object. All
	/// of its behaviour is declared on _StandardsCheckerController.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(StandardsCheckerControllerClass))]
	[System.Runtime.InteropServices.Guid("FC7B7B5E-1BA2-4829-96CB-A15A238A2AF7")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	[System.Runtime.InteropServices.ComImport()]
	public interface StandardsCheckerController : _StandardsCheckerController
	{
	}
	/// <summary>
	/// Call surface of the standards-checker controller. Checkers are registered and removed here,
	/// status and error prompts are shown, and application settings travel in and out as IDispatch
	/// objects. Every member is InternalCall, so nothing runs in managed code; each call is
	/// marshalled to COM under its DispId.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("848B82D2-61B5-4D48-BD7A-872B5755D63F")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	public interface _StandardsCheckerController
	{
		/// <summary>
		/// The checker goes across as a COM interface pointer, and Priority is passed by value as a
		/// 32-bit integer. How priorities order the checkers is decided on the COM side.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddStandardsChecker([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IStandardsChecker StandardsChecker, [System.Runtime.InteropServices.In()] System.Int32 Priority);
		/// <summary>
		/// Takes the checker as an interface pointer. Which registered checker it matches is
		/// decided by the COM side from the reference passed.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void RemoveStandardsChecker([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IStandardsChecker StandardsChecker);
		/// <summary>
		/// StatusMessage is marshalled as a BSTR, so a managed string is copied into a COM string
		/// for the duration of the call.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743816)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ShowCheckerStatus([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String StatusMessage);
		/// <summary>
		/// HandlingChoice, SelectedFix, FixesColumnLabels and Fixes are in/out refs, so the COM
		/// side can write the user's choice and the chosen fix index back into the caller's
		/// variables. The caller must therefore pass assignable variables, not values. The two
		/// arrays default to SAFEARRAY marshalling. IgnoredBy and IgnoredWhen are optional, and the
		/// defaults from their attributes are supplied when a caller omits them.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743817)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ShowCheckerErrorWithFixOptions([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MsdStandardsCheckerReplaceChoice HandlingChoice, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 SelectedFix, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ProblemDescription, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String FixesListBoxLabel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Array FixesColumnLabels, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Array Fixes, [System.Runtime.InteropServices.In()] System.Int32 DefaultFix, [System.Runtime.InteropServices.In()] MsdStandardsCheckerReplaceOptions ReplaceOptions, [System.Runtime.InteropServices.In()] System.Boolean CurrentlyIgnored, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.DefaultParameterValue("")] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String IgnoredBy, [System.Runtime.CompilerServices.DateTimeConstant(599264352000000000)] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] System.DateTime IgnoredWhen);
		/// <summary>
		/// A shorter form of ShowCheckerErrorWithFixOptions with no fix list. Only
		/// ReplacementChoice is in/out, so after the call it holds whatever choice the COM side
		/// wrote. The same optional IgnoredBy and IgnoredWhen defaults apply.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743818)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void ShowCheckerError([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MsdStandardsCheckerReplaceChoice ReplacementChoice, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ProblemDescription, [System.Runtime.InteropServices.In()] MsdStandardsCheckerReplaceOptions ReplaceOptions, [System.Runtime.InteropServices.In()] System.Boolean CurrentlyIgnored, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.DefaultParameterValue("")] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String IgnoredBy, [System.Runtime.CompilerServices.DateTimeConstant(599264352000000000)] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] System.DateTime IgnoredWhen);
		/// <summary>
		/// The result is marshalled as an IDispatch pointer and arrives typed as object. Callers
		/// reach its members through late binding or by casting to an interface they know it
		/// supports.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743819)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		object GetApplicationSettings();
		/// <summary>
		/// SettingsDOM must be an object that can be marshalled as IDispatch. A managed object that
		/// cannot provide IDispatch fails at the marshalling step, before the COM method runs.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743820)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void SetApplicationSettings([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object SettingsDOM);
		/// <summary>
		/// Builds an IDispatch object from a BSTR user name and a DateTime. The DateTime is
		/// marshalled as a COM date, which has coarser precision and range than .NET DateTime.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743821)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		object CreateDOMForIgnoredBy([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String UserName, [System.Runtime.InteropServices.In()] System.DateTime When);
		/// <summary>
		/// Takes no arguments and returns nothing. Any failure comes back as a COM HRESULT, which
		/// the runtime raises as an exception.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743828)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void DeleteApplicationSettings();
	}
	/// <summary>
	/// Gives `new StandardsCheckerProblem()` a concrete COM class, StandardsCheckerProblemClass,
	/// that receives the Add calls declared on _StandardsCheckerProblem.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(StandardsCheckerProblemClass))]
	[System.Runtime.InteropServices.Guid("4FC29E8E-B100-4E58-88E4-C82CA78EBC99")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	[System.Runtime.InteropServices.ComImport()]
	public interface StandardsCheckerProblem : _StandardsCheckerProblem
	{
	}
	/// <summary>
	/// Builder-style surface for describing one standards problem. Each Add call hands one more
	/// piece of information to the COM object, and these methods return nothing to read back.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("519F8403-BB42-484F-9803-A895E6984199")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	public interface _StandardsCheckerProblem
	{
		/// <summary>
		/// ElementID is declared In yet passed by ref, so the caller must supply a DLong variable
		/// rather than an expression. Its address is what crosses to COM.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddElementID([System.Runtime.InteropServices.In()] ref DLong ElementID);
		/// <summary>
		/// Severity is a free-form BSTR. This interface places no constraint on its values.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743810)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddSeverity([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Severity);
		/// <summary>
		/// Takes three BSTRs in order: property, expected value, actual value. Swapping the last
		/// two would still compile and would record the values the wrong way round.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddVariance([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Property, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ExpectedValue, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ActualValue);
		/// <summary>
		/// Action is passed as a single BSTR, and each call adds one action description.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743812)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddAction([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Action);
		/// <summary>
		/// LibraryID has a C# default of 0, so `AddStandard(name)` sends 0 for it.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void AddStandard([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String StandardName, [System.Runtime.InteropServices.In()] System.Int32 LibraryID = 0);
	}
	/// <summary>
	/// Lets `new TagDefinition()` produce a TagDefinitionClass COM object. The only member it
	/// inherits is the data accessor on _TagDefinition.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(TagDefinitionClass))]
	[System.Runtime.InteropServices.Guid("7174198A-D4D6-493E-8D12-1B79F1275B62")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	[System.Runtime.InteropServices.ComImport()]
	public interface TagDefinition : _TagDefinition
	{
	}
	/// <summary>
	/// Exposes a single low-level accessor for the tag definition's raw data.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("cfe76aa1-a3ce-11d5-a97f-00508b4d8fed")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	public interface _TagDefinition
	{
		/// <summary>
		/// pVal is marshalled by address, so the COM side can read and write the caller's Int32
		/// storage. Size travels by value next to it. Nothing in this signature ties the two
		/// together, so the caller has to keep them consistent.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void _GetTagDefinitionData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
	}
	/// <summary>
	/// Inheriting IEnumerable in addition to _TagDefinitions lets C# foreach run directly over a
	/// TagDefinitions reference. The enumerator comes from the marshalled GetEnumerator.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(TagDefinitionsClass))]
	[System.Runtime.InteropServices.Guid("D86DC57E-98C9-11D5-A980-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)16)]
	[System.Runtime.InteropServices.ComImport()]
	public interface TagDefinitions : _TagDefinitions, System.Collections.IEnumerable
	{
	}
	/// <summary>
	/// Collection surface for tag definitions: enumerate, add by name and type, remove, refresh,
	/// find by pattern, and index by position or name. Each member is a direct COM call.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("03C40BE6-A3D2-11D5-A97F-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	public interface _TagDefinitions
	{
		/// <summary>
		/// DispId -4 is the standard COM new-enumerator id. The custom marshaler wraps the returned
		/// IEnumVARIANT as a .NET IEnumerator, so each MoveNext/Current on the managed side becomes
		/// an enumeration call on the COM side.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-4)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)1088)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// Creates a definition from a BSTR name and an MsdTagType and returns it as an interface
		/// pointer. Duplicate or invalid names are handled by the COM side and, if rejected, arrive
		/// as an exception.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		TagDefinition Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Name, [System.Runtime.InteropServices.In()] MsdTagType TagType);
		/// <summary>
		/// IndexOrName is marshalled as a VARIANT, so the same parameter accepts either a numeric
		/// position or a string name.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743812)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object IndexOrName);
		/// <summary>
		/// Takes no arguments. Whatever it re-reads is refreshed on the COM side, and the managed
		/// wrapper holds no cache of its own to update.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void Refresh();
		/// <summary>
		/// NamePattern is a BSTR. PreviouslyFoundTagDefinition is optional, so a caller may pass an
		/// earlier result back in or omit it.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743814)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		TagDefinition Find([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String NamePattern, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TagDefinition PreviouslyFoundTagDefinition);
		/// <summary>
		/// Indexer with an object key, so `defs[0]` and `defs["name"]` both compile. How the key is
		/// read is decided on the COM side.
		/// </summary>
		TagDefinition this[object IndexOrName] { get; }
	}
	/// <summary>
	/// Lets `new TagSet()` create the TagSetClass COM object, whose members include the raw data
	/// accessor and the TagDefinitions collection.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(TagSetClass))]
	[System.Runtime.InteropServices.Guid("6827B375-D0D0-48A2-B1B1-89377C032700")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4416)]
	[System.Runtime.InteropServices.ComImport()]
	public interface TagSet : _TagSet
	{
	}
	/// <summary>
	/// Like TagDefinitions, this adds IEnumerable on top of _TagSets so tag sets can be walked with
	/// foreach through the marshalled enumerator.
	/// </summary>
	[System.Runtime.InteropServices.CoClass(typeof(TagSetsClass))]
	[System.Runtime.InteropServices.Guid("E29A72EA-8FD6-11D5-A977-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)16)]
	[System.Runtime.InteropServices.ComImport()]
	public interface TagSets : _TagSets, System.Collections.IEnumerable
	{
	}
	/// <summary>
	/// Sequential layout of three doubles with Pack = 8 gives a 24-byte struct with no padding: X
	/// at offset 0, Y at 8, Z at 16. Code on the COM side that reads it as three consecutive
	/// doubles sees the same bytes.
	/// </summary>
	[System.Runtime.InteropServices.Guid("7B10D1D8-7A13-4AB2-8119-DFB0606C0C56")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Point3d
	{
		/// <summary>
		/// First coordinate, at byte offset 0.
		/// </summary>
		public System.Double X;
		/// <summary>
		/// Second coordinate, at byte offset 8.
		/// </summary>
		public System.Double Y;
		/// <summary>
		/// Third coordinate, at byte offset 16. A Point3d therefore ends at byte 24.
		/// </summary>
		public System.Double Z;
	}
	/// <summary>
	/// Two doubles, 16 bytes with no padding under Pack = 8. X is at offset 0 and Y at offset 8.
	/// </summary>
	[System.Runtime.InteropServices.Guid("F8D3ADBC-D64D-4CD2-8E87-BC483096AAC3")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Point2d
	{
		/// <summary>
		/// At offset 0.
		/// </summary>
		public System.Double X;
		/// <summary>
		/// At offset 8.
		/// </summary>
		public System.Double Y;
	}
	/// <summary>
	/// Two Point3d values laid out back to back, 48 bytes in all. MicroStationDGN.Point3d resolves
	/// to the Point3d declared in this same namespace.
	/// </summary>
	[System.Runtime.InteropServices.Guid("D44576C6-777A-4310-9643-1AD346943FB7")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Ray3d
	{
		/// <summary>
		/// Occupies bytes 0 to 23.
		/// </summary>
		public MicroStationDGN.Point3d Origin;
		/// <summary>
		/// Occupies bytes 24 to 47. It is stored as given; nothing here normalizes its length.
		/// </summary>
		public MicroStationDGN.Point3d Direction;
	}
	/// <summary>
	/// Start and end points laid out one after the other, 48 bytes in all.
	/// </summary>
	[System.Runtime.InteropServices.Guid("DDDA81B8-F567-4FEC-A8A2-9602B7B2A3D4")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Segment3d
	{
		/// <summary>
		/// Bytes 0 to 23.
		/// </summary>
		public MicroStationDGN.Point3d StartPoint;
		/// <summary>
		/// Bytes 24 to 47.
		/// </summary>
		public MicroStationDGN.Point3d EndPoint;
	}
	/// <summary>
	/// Origin and normal stored as two Point3d values, 48 bytes. The struct itself does not enforce
	/// a unit or non-zero normal.
	/// </summary>
	[System.Runtime.InteropServices.Guid("D47B7B5D-3676-4151-9C3E-FB35463BC4B4")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Plane3d
	{
		/// <summary>
		/// Bytes 0 to 23.
		/// </summary>
		public MicroStationDGN.Point3d Origin;
		/// <summary>
		/// Bytes 24 to 47. It is held exactly as assigned.
		/// </summary>
		public MicroStationDGN.Point3d Normal;
	}
	/// <summary>
	/// Two corner points, 48 bytes. Nothing in the struct makes Low component-wise no greater than
	/// High; that ordering depends on whoever fills it.
	/// </summary>
	[System.Runtime.InteropServices.Guid("5CA7E52B-4FE8-436E-A67D-777146F78C65")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct Range3d
	{
		/// <summary>
		/// Bytes 0 to 23.
		/// </summary>
		public MicroStationDGN.Point3d Low;
		/// <summary>
		/// Bytes 24 to 47.
		/// </summary>
		public MicroStationDGN.Point3d High;
	}
	/// <summary>
	/// Four Point3d fields in declaration order, 96 bytes. The field order fixes the byte layout
	/// the COM side reads: Duu at 0, Dvv at 24, Duv at 48, Dvu at 72.
	/// </summary>
	[System.Runtime.InteropServices.Guid("DAD611E7-F4C3-4077-98C5-187EC6FEEF4A")]
	[System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack = 8)]
	public struct SecondPartials3d
	{
		/// <summary>
		/// Offset 0.
		/// </summary>
		public MicroStationDGN.Point3d Duu;
		/// <summary>
		/// Offset 24.
		/// </summary>
		public MicroStationDGN.Point3d Dvv;
		/// <summary>
		/// Offset 48.
		/// </summary>
		public MicroStationDGN.Point3d Duv;
		/// <summary>
		/// Offset 72. It is stored separately from Duv, so the two can hold different values.
		/// </summary>
		public MicroStationDGN.Point3d Dvu;
	}
	/// <summary>
	/// Interface with no CoClass, so it cannot be created with `new`. An instance has to come back
	/// from another COM call. Each property uses one DispId for both its getter and its setter, and
	/// the runtime chooses property-get or property-put by accessor.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("646BB231-7577-11D5-827D-0050DA59EDB6")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4160)]
	public interface Pattern
	{
		/// <summary>
		/// Same raw-data accessor shape as the element interfaces: an Int32 by address plus a
		/// separate Size value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void _GetPatternData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
		/// <summary>
		/// A double read and written through the single DispId 1610743809.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		System.Double Angle1
		{
			// Property-get under the property's DispId.
			[System.Runtime.InteropServices.DispId(1610743809)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put under the same DispId; the new value is passed in by value.
			[System.Runtime.InteropServices.DispId(1610743809)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// An Int32 colour value. Which source governs it is reported separately by ColorSource.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		System.Int32 Color
		{
			// Property-get for Color.
			[System.Runtime.InteropServices.DispId(1610743811)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for Color.
			[System.Runtime.InteropServices.DispId(1610743811)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// A double read and written through DispId 1610743813.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		System.Double Spacing1
		{
			// Property-get for Spacing1.
			[System.Runtime.InteropServices.DispId(1610743813)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for Spacing1.
			[System.Runtime.InteropServices.DispId(1610743813)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// An Int32 weight. LineWeightSource reports which source governs it.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743815)]
		System.Int32 LineWeight
		{
			// Property-get for LineWeight.
			[System.Runtime.InteropServices.DispId(1610743815)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for LineWeight.
			[System.Runtime.InteropServices.DispId(1610743815)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// Both accessors marshal LineStyle as an interface pointer and carry DispId 1610743817,
		/// which let_LineStyle also uses.
		/// </summary>
		LineStyle LineStyle
		{
			// Returns the COM line-style object as an interface pointer.
			[System.Runtime.InteropServices.DispId(1610743817)]
			[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// The C# setter for this object-typed property. It uses the same DispId as
			// let_LineStyle and sends the value as an interface pointer.
			[System.Runtime.InteropServices.DispId(1610743817)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			[param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
			set;
		}
		/// <summary>
		/// SpecialName method on the same DispId as the LineStyle property. It exposes the by-value
		/// property-put form separately from the C# setter, so callers that need that form call it
		/// as a method.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743817)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[System.Runtime.CompilerServices.SpecialName]
		void let_LineStyle([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
		/// <summary>
		/// Reports or sets where Color comes from, as an MsdValueSource. Getter and setter share
		/// DispId 1610743819.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743819)]
		MsdValueSource ColorSource
		{
			// Property-get for ColorSource.
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.InteropServices.DispId(1610743819)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for ColorSource.
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.InteropServices.DispId(1610743819)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// Source indicator for LineWeight, sharing DispId 1610743821 across both accessors.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743821)]
		MsdValueSource LineWeightSource
		{
			// Property-get for LineWeightSource.
			[System.Runtime.InteropServices.DispId(1610743821)]
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for LineWeightSource.
			[System.Runtime.InteropServices.DispId(1610743821)]
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
		/// <summary>
		/// Source indicator for LineStyle, on DispId 1610743823.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743823)]
		MsdValueSource LineStyleSource
		{
			// Property-get for LineStyleSource.
			[System.Runtime.InteropServices.DispId(1610743823)]
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
			// Property-put for LineStyleSource.
			[System.Runtime.InteropServices.DispId(1610743823)]
			[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			[param: System.Runtime.InteropServices.In()]
			set;
		}
	}
	/// <summary>
	/// Element view that has only a raw data accessor and a read-only Normal. It has no CoClass, so
	/// instances come back from other COM calls.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("346D7DCB-1011-4446-A220-A5600CD29064")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4288)]
	public interface PlanarElement
	{
		/// <summary>
		/// Raw data accessor: the caller's Int32 is passed by address together with a by-value
		/// Size.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
		/// <summary>
		/// Read-only. The 24-byte Point3d is returned by value, so changing the copy does not
		/// change the element.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		MicroStationDGN.Point3d Normal
		{
			[System.Runtime.InteropServices.DispId(1610743809)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}
	}
	/// <summary>
	/// Element view offering an origin and a point test. It is obtained from other COM calls, not
	/// created with `new`.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("08AFCF00-145F-444E-B1D4-C9D1E9C0639D")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4288)]
	public interface PointElement
	{
		/// <summary>
		/// Same raw-data accessor shape: an Int32 by address and a separate Size.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
		/// <summary>
		/// Read-only Point3d returned by value, so the caller gets a copy.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		MicroStationDGN.Point3d Origin
		{
			[System.Runtime.InteropServices.DispId(1610743809)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// A method rather than a property. Each call is a fresh COM call and returns a Boolean.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743810)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		System.Boolean IsPoint();
	}
	/// <summary>
	/// Element view for geometry that reports whether it is planar and what its normal is. It is
	/// obtained from other COM calls.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("29F41A57-EBF8-4F33-B7D1-3E65457284CD")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)4288)]
	public interface PossiblyPlanarElement
	{
		/// <summary>
		/// Raw data accessor, same shape as on PlanarElement and PointElement.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
		/// <summary>
		/// Read-only Boolean fetched on each access.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		System.Boolean IsPlanar
		{
			[System.Runtime.InteropServices.DispId(1610743809)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// Read-only Point3d fetched as a copy. This interface does not tie its value to IsPlanar,
		/// so check IsPlanar before relying on it.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743810)]
		MicroStationDGN.Point3d Normal
		{
			[System.Runtime.InteropServices.DispId(1610743810)]
			[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
			get;
		}
	}
	/// <summary>
	/// ClassInterfaceType.None means no class interface is generated, so its members are reached
	/// through the interfaces it implements. The Guid is the one named by the SavedViewDefinition
	/// CoClass attribute.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)16)]
	[System.Runtime.InteropServices.Guid("ED3E88CE-43ED-11D5-A93A-00508B4D8FED")]
	public class SavedViewDefinitionClass : _SavedViewDefinition, SavedViewDefinition
	{
		/// <summary>
		/// Extern and InternalCall: the runtime dispatches the call to the COM object, passing the
		/// caller's Int32 by address and Size by value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void _GetElementData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
	}
	/// <summary>
	/// COM-created enumerator class. Its two members forward to the COM object by DispId and hold
	/// no managed cursor state.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	[System.Runtime.InteropServices.Guid("ED3E88D0-43ED-11D5-A93A-00508B4D8FED")]
	[System.Runtime.InteropServices.TypeLibType((System.Int16)18)]
	public class SavedViewEnumeratorClass : _SavedViewEnumerator, SavedViewEnumerator
	{
		/// <summary>
		/// The Boolean result comes straight from the COM call. Any position it advances lives in
		/// the COM object.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern System.Boolean MoveNext();
		/// <summary>
		/// Takes no arguments and returns nothing. Any repositioning happens inside the COM object.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743810)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void Reset();
	}
	/// <summary>
	/// Concrete COM class behind `new StandardsCheckerController()`. Each member repeats the
	/// matching _StandardsCheckerController declaration with the same DispId, so a call through the
	/// interface and a call through the class reach the same COM method.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("FC7B7B5E-1BA2-4829-96CB-A15A238A2AF7")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class StandardsCheckerControllerClass : _StandardsCheckerController, StandardsCheckerController
	{
		/// <summary>
		/// Extern forward of AddStandardsChecker: the interface pointer and the Int32 priority are
		/// marshalled as declared on the interface.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddStandardsChecker([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IStandardsChecker StandardsChecker, [System.Runtime.InteropServices.In()] System.Int32 Priority);
		/// <summary>
		/// Extern forward of RemoveStandardsChecker, passing the checker as an interface pointer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void RemoveStandardsChecker([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IStandardsChecker StandardsChecker);
		/// <summary>
		/// Extern forward of ShowCheckerStatus, with the message converted to a BSTR for the call.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743816)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void ShowCheckerStatus([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String StatusMessage);
		/// <summary>
		/// Extern forward of the fix-options prompt. The in/out refs and arrays carry values back
		/// to the caller, and the optional trailing arguments take their attribute defaults when
		/// omitted.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743817)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void ShowCheckerErrorWithFixOptions([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MsdStandardsCheckerReplaceChoice HandlingChoice, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 SelectedFix, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ProblemDescription, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String FixesListBoxLabel, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Array FixesColumnLabels, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Array Fixes, [System.Runtime.InteropServices.In()] System.Int32 DefaultFix, [System.Runtime.InteropServices.In()] MsdStandardsCheckerReplaceOptions ReplaceOptions, [System.Runtime.InteropServices.In()] System.Boolean CurrentlyIgnored, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.DefaultParameterValue("")] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String IgnoredBy, [System.Runtime.CompilerServices.DateTimeConstant(599264352000000000)] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] System.DateTime IgnoredWhen);
		/// <summary>
		/// Extern forward of the simpler error prompt. ReplacementChoice is written back through
		/// its ref.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743818)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void ShowCheckerError([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref MsdStandardsCheckerReplaceChoice ReplacementChoice, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ProblemDescription, [System.Runtime.InteropServices.In()] MsdStandardsCheckerReplaceOptions ReplaceOptions, [System.Runtime.InteropServices.In()] System.Boolean CurrentlyIgnored, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.DefaultParameterValue("")] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String IgnoredBy, [System.Runtime.CompilerServices.DateTimeConstant(599264352000000000)] [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] System.DateTime IgnoredWhen);
		/// <summary>
		/// Extern forward that returns an IDispatch object typed as object.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743819)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern object GetApplicationSettings();
		/// <summary>
		/// Extern forward that sends SettingsDOM as an IDispatch pointer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743820)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void SetApplicationSettings([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object SettingsDOM);
		/// <summary>
		/// Extern forward taking a BSTR and a DateTime, the DateTime being converted to a COM date.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743821)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern object CreateDOMForIgnoredBy([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String UserName, [System.Runtime.InteropServices.In()] System.DateTime When);
		/// <summary>
		/// Extern forward with no arguments.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743828)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void DeleteApplicationSettings();
	}
	/// <summary>
	/// Concrete COM class behind `new StandardsCheckerProblem()`. Its Add methods forward to the
	/// same DispIds as _StandardsCheckerProblem.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("4FC29E8E-B100-4E58-88E4-C82CA78EBC99")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class StandardsCheckerProblemClass : _StandardsCheckerProblem, StandardsCheckerProblem
	{
		/// <summary>
		/// Forwards the DLong by address, so the argument must be a variable.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743809)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddElementID([System.Runtime.InteropServices.In()] ref DLong ElementID);
		/// <summary>
		/// Forwards Severity as a BSTR.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743810)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddSeverity([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Severity);
		/// <summary>
		/// Forwards the three BSTRs in property, expected, actual order.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddVariance([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Property, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ExpectedValue, [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String ActualValue);
		/// <summary>
		/// Forwards Action as a BSTR.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743812)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddAction([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Action);
		/// <summary>
		/// Carries the same C# default of 0 for LibraryID as the interface, so omitting it through
		/// either type sends 0.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void AddStandard([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String StandardName, [System.Runtime.InteropServices.In()] System.Int32 LibraryID = 0);
	}
	/// <summary>
	/// Concrete COM class created by `new TagDefinition()`. It has only the raw data accessor.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("7174198A-D4D6-493E-8D12-1B79F1275B62")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class TagDefinitionClass : _TagDefinition, TagDefinition
	{
		/// <summary>
		/// Extern forward: the Int32 is passed by address and Size by value.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void _GetTagDefinitionData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
	}
	/// <summary>
	/// Concrete COM collection class. Implementing IEnumerable lets foreach run over it through the
	/// marshalled GetEnumerator.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("D86DC57E-98C9-11D5-A980-00508B4D8FED")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class TagDefinitionsClass : _TagDefinitions, TagDefinitions, System.Collections.IEnumerable
	{
		/// <summary>
		/// Uses the standard new-enumerator DispId -4. The custom marshaler turns the COM
		/// IEnumVARIANT into a .NET IEnumerator.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-4)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)1088)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// Extern forward of Add, returning the new definition as an interface pointer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern TagDefinition Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Name, [System.Runtime.InteropServices.In()] MsdTagType TagType);
		/// <summary>
		/// Extern forward of Remove. The key goes across as a VARIANT, so a number or a string is
		/// accepted.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743812)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object IndexOrName);
		/// <summary>
		/// Extern forward of Refresh with no arguments.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void Refresh();
		/// <summary>
		/// Extern forward of Find: a BSTR pattern plus an optional previous result.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743814)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern TagDefinition Find([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String NamePattern, [System.Runtime.InteropServices.Optional()] [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] TagDefinition PreviouslyFoundTagDefinition);
		/// <summary>
		/// Extern read-only indexer. The object key is marshalled to COM, and the matching
		/// TagDefinition comes back as an interface pointer.
		/// </summary>
		public virtual extern TagDefinition this[object IndexOrName] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
	}
	/// <summary>
	/// Concrete COM class behind `new TagSet()`. It exposes the raw data accessor and the
	/// TagDefinitions collection.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("6827B375-D0D0-48A2-B1B1-89377C032700")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class TagSetClass : _TagSet, TagSet
	{
		/// <summary>
		/// Extern forward: the Int32 is passed by address with a separate by-value Size.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743808)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)65)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void _GetTagSetData([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref System.Int32 pVal, [System.Runtime.InteropServices.In()] System.Int32 Size);
		/// <summary>
		/// Read-only. Each get is a COM call returning the TagDefinitions collection, which can
		/// then be enumerated or indexed.
		/// </summary>
		public virtual extern TagDefinitions TagDefinitions { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
	}
	/// <summary>
	/// Concrete COM collection of tag sets. IEnumerable support comes from the marshalled
	/// GetEnumerator.
	/// </summary>
	[System.Runtime.InteropServices.ComImport()]
	[System.Runtime.InteropServices.Guid("E29A72EA-8FD6-11D5-A977-00508B4D8FED")]
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
	public class TagSetsClass : _TagSets, TagSets, System.Collections.IEnumerable
	{
		/// <summary>
		/// New-enumerator DispId -4. The custom marshaler adapts IEnumVARIANT so foreach yields
		/// each TagSet object.
		/// </summary>
		[System.Runtime.InteropServices.DispId(-4)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)1088)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern System.Collections.IEnumerator GetEnumerator();
		/// <summary>
		/// Extern forward of Add. It takes only a BSTR name and returns the new TagSet as an
		/// interface pointer.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743811)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		[return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
		public virtual extern TagSet Add([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] System.String Name);
		/// <summary>
		/// Extern forward of Remove. The key is marshalled as a VARIANT holding a position or a
		/// name.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743812)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void Remove([System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object IndexOrName);
		/// <summary>
		/// Extern forward of Refresh with no arguments.
		/// </summary>
		[System.Runtime.InteropServices.DispId(1610743813)]
		[System.Runtime.InteropServices.TypeLibFunc((System.Int16)64)]
		[System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
		public virtual extern void Refresh();
		/// <summary>
		/// Extern read-only indexer keyed by object, returning the matching TagSet as an interface
		/// pointer.
		/// </summary>
		public virtual extern TagSet this[object IndexOrName] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
	}
}
