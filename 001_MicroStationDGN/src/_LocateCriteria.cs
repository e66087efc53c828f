/*
 * Declares a COM interface that is imported rather than implemented in managed code. Its calls
 * adjust a criteria object by element class, level and type, and by state filters that come in
 * pairs, such as locked or unlocked. Managed code keeps no state of its own, and each method
 * forwards straight to the native object.
 */
namespace Bentley.Interop.MicroStationDGN {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// TypeLibType 0x1040 combines the dual and dispatchable flags, so callers can reach the
    /// interface through its vtable or through IDispatch using the DispId values below.
    /// </summary>
    [Guid("86EF29D9-84E2-11D5-A970-00508B4D8FED")]
    [ComImport()]
    [TypeLibType(((short)0x1040))]
    public interface _LocateCriteria {
        /// <summary>
        /// With ComImport, vtable slots follow declaration order, so reordering, inserting or
        /// removing members would route calls to the wrong native method. The DispIds start at
        /// 0x60020000, the usual first id after the IDispatch methods.
        /// </summary>
        [DispId(1610743808)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExcludeAllClasses();
        
        [DispId(1610743809)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExcludeAllLevels();
        
        [DispId(1610743810)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExcludeAllTypes();
        
        /// <summary>
        /// [In] marks the enum argument as copied to the native side only; nothing is marshaled
        /// back.
        /// </summary>
        [DispId(1610743811)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExcludeClass([In()] MsdElementClass ElemClass);
        
        [DispId(1610743813)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void ExcludeType([In()] MsdElementType Type);
        
        [DispId(1610743814)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeClass([In()] MsdElementClass ElemClass);
        
        /// <summary>
        /// Each IncludeOnly method takes no arguments and returns nothing, so any effect exists
        /// only inside the native object.
        /// </summary>
        [DispId(1610743816)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyHole();
        
        [DispId(1610743817)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyLocked();
        
        [DispId(1610743818)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyModified();
        
        [DispId(1610743819)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyNew();
        
        [DispId(1610743820)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyNonPlanar();
        
        [DispId(1610743821)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyNonSnappable();
        
        [DispId(1610743822)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyOld();
        
        [DispId(1610743823)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyPlanar();
        
        [DispId(1610743824)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlySnappable();
        
        [DispId(1610743825)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlySolid();
        
        [DispId(1610743826)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyUnlocked();
        
        [DispId(1610743827)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeOnlyUnmodified();
        
        [DispId(1610743828)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void IncludeType([In()] MsdElementType Type);
        
        /// <summary>
        /// TypeLibFunc 0x41 marks this member restricted and hidden. pVal is marshaled in and out
        /// as a single int by reference, while Size is passed by value.
        /// </summary>
        [TypeLibFunc(((short)0x41))]
        [DispId(1610743829)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void _GetLocateCriteriaData([In(), Out()] ref int pVal, [In()] int Size);
    }
}
