/*
 * Declares two COM interfaces through which managed code calls a native DGN object model;
 * ComImport with InternalCall members sends every call through the runtime's COM interop layer to
 * the native object. _DataBlock moves single values, strings and SAFEARRAYs of numbers or point
 * records between a caller's variable and a data block, with one typed method per kind of value.
 * _DesignFile exposes a design file: element lookup by 32- or 64-bit id, custom properties,
 * levels, line styles, color tables, and saving or closing. Declaration order inside each
 * interface fixes each member's vtable slot.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface is dual and dispatchable, so early-bound calls go through the vtable in
    /// declaration order while late-bound clients use the DispId values. Inserting or reordering
    /// members shifts slots and sends calls to the wrong native method.
    /// </summary>
    [Guid("E44F2ABB-A2B0-11D5-A989-00508B4D8FED")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    public interface _DataBlock
    {
        /// <summary>
        /// Each Copy method takes its value by ref with In and Out marshaling, so one call can read
        /// the caller's variable and also write back into it. CopyToDataBlock, as its name gives,
        /// picks which way the copy runs.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020000)]
        void CopyByte([In, Out] ref byte ByteReference, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        void CopyInteger([In, Out] ref short IntegerReference, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020002)]
        void CopyLong([In, Out] ref int LongReference, [In] bool CopyToDataBlock);
        [DispId(0x60020003)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopySingle([In, Out] ref float LongReference, [In] bool CopyToDataBlock);
        [DispId(0x60020004)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyDouble([In, Out] ref double DoubleReference, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020005)]
        void CopyPoint2d([In, Out] ref Point2d Point2dReference, [In] bool CopyToDataBlock);
        [DispId(0x60020006)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyPoint3d([In, Out] ref Point3d Point3dReference, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020007)]
        void CopyDLong([In, Out] ref DLong DLongReference, [In] bool CopyToDataBlock);
        /// <summary>
        /// The string crosses as a BSTR in both directions, so on return a new managed string may
        /// replace the caller's reference.
        /// </summary>
        [DispId(0x60020008)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyString([In, Out, MarshalAs(UnmanagedType.BStr)] ref string StringReference, [In] bool CopyToDataBlock);
        /// <summary>
        /// An untyped Array marshals as a SAFEARRAY whose element type comes from the managed
        /// array's element type. Pass an array whose elements match the method: byte here, then
        /// short, int, float and double in the methods below.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020009)]
        void CopyByteArray([In, Out] ref Array ByteArray, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000a)]
        void CopyIntegerArray([In, Out] ref Array IntegerArray, [In] bool CopyToDataBlock);
        [DispId(0x6002000b)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyLongArray([In, Out] ref Array LongArray, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000c)]
        void CopySingleArray([In, Out] ref Array SingleArray, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000d)]
        void CopyDoubleArray([In, Out] ref Array DoubleArray, [In] bool CopyToDataBlock);
        /// <summary>
        /// VT_RECORD with the struct type makes each element marshal as a Point2d record rather
        /// than as a variant, so the Array passed must hold Point2d values.
        /// </summary>
        [DispId(0x6002000e)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void CopyPoint2dArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point2d))] ref Array Point3dArray, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002000f)]
        void CopyPoint3dArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))] ref Array Point3dArray, [In] bool CopyToDataBlock);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020010)]
        void CopyDLongArray([In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(DLong))] ref Array DLongArray, [In] bool CopyToDataBlock);
    }

    /// <summary>
    /// FNonExtensible means late-bound callers cannot add members to this interface at run time
    /// through IDispatch.
    /// </summary>
    [Guid("7743AC1C-62A1-42F0-B42D-01B67A6F2E9C")]
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _DesignFile
    {
        /// <summary>
        /// TypeLibFunc 0x41 combines the restricted and hidden flags. pVal is passed by ref with In
        /// and Out, so the native side gets its address and may write back through it. Size comes
        /// alongside it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x41)]
        [DispId(0x60020000)]
        void _GetDesignFileData([In, Out] ref int pVal, [In] int Size);
        /// <summary>
        /// ElementID is a DLong record passed by ref. GetElementByID64 below takes the id as a
        /// plain long instead.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020001)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElementByID([In] ref DLong ElementID);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020003)]
        void RewriteLevels();
        /// <summary>
        /// The value crosses as a VARIANT, so the runtime type of the boxed result depends on what
        /// was stored. CustomPropertyExists lets a caller test the name first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020016)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object GetCustomProperty([In, MarshalAs(UnmanagedType.BStr)] string Name);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020017)]
        void SetCustomProperty([In, MarshalAs(UnmanagedType.BStr)] string Name, [In, MarshalAs(UnmanagedType.Struct)] object Value);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020022)]
        void Close();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020023)]
        void Save();
        /// <summary>
        /// When a C# caller leaves them out, Overwrite is false and NewFormat is
        /// msdDesignFileFormatCurrent.
        /// </summary>
        [DispId(0x60020024)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        void SaveAs([In, MarshalAs(UnmanagedType.BStr)] string NewFileName, [In, Optional, DefaultParameterValue(false)] bool Overwrite, [In, Optional, DefaultParameterValue(MsdDesignFileFormat.msdDesignFileFormatCurrent)] MsdDesignFileFormat NewFormat);
        /// <summary>
        /// TypeLibFunc 0x40 marks the member hidden: it can still be called, but type browsers do
        /// not list it.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020028)]
        [TypeLibFunc((short)0x40)]
        void Refresh();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002002d)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element GetElementByID64([In] long ElementID64);
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x40)]
        [DispId(0x6002002e)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string LineStyleNameFromNumber([In] int LineStyleNumber);
        [DispId(0x6002002f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        [TypeLibFunc((short)0x40)]
        int LineStyleNumberFromName([In, MarshalAs(UnmanagedType.BStr)] string LineStyleName);
        /// <summary>
        /// The native handle comes back as a 32-bit int, and MdlFileObjP below does the same.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020031)]
        int MdlModelRefP();
        /// <summary>
        /// ExtractColorTable returns a ColorTable interface and AttachColorTable below takes one,
        /// so their types match.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020032)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ColorTable ExtractColorTable();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x60020033)]
        void AttachColorTable([In, MarshalAs(UnmanagedType.Interface)] ColorTable ColorTable);
        [DispId(0x60020036)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        int MdlFileObjP();
        /// <summary>
        /// The result is a DLong record. GetLargestElementID64 gives the same kind of result as a
        /// long.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002003c)]
        DLong GetLargestElementID();
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(0x6002003d)]
        long GetLargestElementID64();
        [DispId(0x6002003f)]
        [MethodImpl(MethodImplOptions.InternalCall)]
        bool CustomPropertyExists([In, MarshalAs(UnmanagedType.BStr)] string Name);
        /// <summary>
        /// These members carry no DispId or InternalCall. In a ComImport interface each one still
        /// takes a vtable slot after the methods above, in this order.
        /// </summary>
        _Levels Levels { get; }
        LineStyles LineStyles { get; }
        Views Views { get; }
        TagSets TagSets { get; }
        Level AddNewLevel(string LevelName);
    }
}
