/*
 * Declares the COM collection interface for line styles. It offers foreach enumeration, a search
 * by name pattern, a hidden Refresh and a read-only indexer whose key is an object, so a caller
 * can pass either a position or a name. As with the other interop interfaces, the runtime forwards
 * every call to the native collection.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System;
using System.Collections;


namespace Bentley.Interop.MicroStationDGN
{
	[Guid("F5C8BA67-622D-4AFC-9C89-05ABC2358730")]
	[TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _LineStyles : IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard COM new-enum ID. The custom marshaler wraps the returned
		/// IEnumVARIANT as a .NET IEnumerator so foreach works, and the new modifier hides the
		/// inherited IEnumerable method.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-4), TypeLibFunc(TypeLibFuncFlags.FHidden | TypeLibFuncFlags.FNonBrowsable)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();

		/// <summary>
		/// NamePattern is marshaled as a BSTR. PreviouslyFoundLineStyle is Optional with no default
		/// value, so it may be omitted from a C# call.
		/// </summary>
		[DispId(0x60020003), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		LineStyle Find([In, MarshalAs(UnmanagedType.BStr)] string NamePattern, [In, Optional, MarshalAs(UnmanagedType.Interface)] LineStyle PreviouslyFoundLineStyle);

		[DispId(0x60020004), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Refresh();
		LineStyle this[object IndexOrName] { get; }
	}
}
