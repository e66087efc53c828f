/*
 * Declares the managed view of an existing COM dual interface, whose methods each adjust or query
 * element scan criteria held by a native object. No method has a managed body: every call is
 * routed by the runtime to the COM object behind a reference typed as this interface. Most members
 * take no arguments or take a single value; a few pass structs, strings, interfaces or dates that
 * need explicit marshaling.
 */
namespace Bentley.Interop.MicroStationDGN
{
  using System;
  using System.Runtime.InteropServices;
  using System.Runtime.CompilerServices;
  
  
  /// <summary>
  /// ComImport with this Guid binds the interface to an existing COM IID, so the GUID must match
  /// the native interface or casting a COM object to this type fails.
  /// </summary>
  [ComImport()]
  [Guid("51186D22-E7EE-11D4-A8DE-00508B4D8FED")]
  [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
  public interface _ElementScanCriteria
  {
    /// <summary>
    /// Restricted hides this member from scripting clients; pVal is marshaled in both directions,
    /// so any value the COM side writes comes back through the reference, while Size travels in
    /// only.
    /// </summary>
    [DispId(1610743808)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FRestricted)]
    void _GetScanCriteriaData([In(), Out()] ref int pVal, [In()] int Size);

    /// <summary>
    /// InternalCall with no body means the call goes straight through the COM runtime callable
    /// wrapper.
    /// </summary>
    [DispId(1610743809)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllClasses();

    [DispId(1610743810)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllColors();

    [DispId(1610743811)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllLevels();

    [DispId(1610743812)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllLineStyles();

    [DispId(1610743813)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllLineWeights();

    [DispId(1610743814)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllTypes();

    [DispId(1610743815)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeClass([In()] MsdElementClass ElemClass);

    [DispId(1610743816)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeColor([In()] int ColorIndex);

    /// <summary>
    /// The LineStyle argument crosses as a COM interface pointer, not as a copied value.
    /// </summary>
    [DispId(1610743818)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeLineStyle([MarshalAs(UnmanagedType.Interface), In()] LineStyle LineStyle);

    [DispId(1610743819)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeLineWeight([In()] int LineWeight);

    /// <summary>
    /// CellName is marshaled as a BSTR, so the native side receives a length-prefixed COM string.
    /// </summary>
    [DispId(1610743820)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyCell([MarshalAs(UnmanagedType.BStr), In()] string CellName);

    [DispId(1610743821)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyHole();

    [DispId(1610743822)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyInvisible();

    [DispId(1610743823)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyLocked();

    [DispId(1610743824)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyModified();

    [DispId(1610743825)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyNew();

    [DispId(1610743826)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyNonPlanar();

    [DispId(1610743827)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyNonSnappable();

    [DispId(1610743828)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyOld();

    [DispId(1610743829)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyPlanar();

    [DispId(1610743830)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlySnappable();

    [DispId(1610743831)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlySolid();

    [DispId(1610743832)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyUnlocked();

    [DispId(1610743833)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyUnmodified();

    [DispId(1610743834)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyVisible();

    /// <summary>
    /// Range is passed by reference in both directions, so changes the COM side makes to the struct
    /// are copied back into the caller's variable.
    /// </summary>
    [DispId(1610743835)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyWithinRange([In(), Out()] ref Range3d Range);

    [DispId(1610743836)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeType([In()] MsdElementType Type);

    [DispId(1610743837)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void Reset();

    [DispId(1610743838)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyGraphicGroup([In()] int GraphicGroupNumber);

    [DispId(1610743839)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeNonGraphical();

    [DispId(1610743840)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeGraphical();

    [DispId(1610743841)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void ExcludeAllSubtypes();

    [DispId(1610743842)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeSubtype([In()] int Long);

    /// <summary>
    /// Hidden keeps this member out of type-library browsers while still leaving it callable.
    /// </summary>
    [DispId(1610743843)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    [TypeLibFunc(TypeLibFuncFlags.FHidden)]
    int MdlScanCriteriaP();

    [DispId(1610743844)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyUserAttribute([In()] int UserAttributeID);

    [DispId(1610743845)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyFilePositionRange([In()] int Min, [In()] int Max);

    /// <summary>
    /// DateTime arguments are marshaled as COM DATE values; the Optional attribute marks Max as
    /// optional in the COM signature.
    /// </summary>
    [DispId(1610743846)]
    [MethodImpl(MethodImplOptions.InternalCall)]
    void IncludeOnlyModifiedRange([In()] DateTime Min, [In(), Optional()] DateTime Max);
  }
}
