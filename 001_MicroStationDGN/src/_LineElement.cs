/*
 * Declares the managed view of a COM dual interface for a line element, so managed code can call
 * the native object's members either through its vtable or by dispatch ID. No member has a managed
 * body. Each is marked InternalCall with a runtime code type, so the runtime marshals the
 * arguments and forwards the call to the COM object. Geometry is passed as Point3d, Matrix3d and
 * Transform3d structs by reference. Point and record lists come back as SAFEARRAYs surfaced as
 * System.Array, and related objects come back as other COM interfaces such as _Element, TagSet or
 * ElementEnumerator.
 */
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System;


namespace Bentley.Interop.MicroStationDGN
{
	/// <summary>
	/// For a ComImport interface the CLR lays out the vtable in the order the members are declared
	/// below. Reordering, inserting or removing any member shifts every later slot and sends vtable
	/// calls to the wrong native method. The GUID must match the interface ID the COM object
	/// answers QueryInterface with, or the cast to this interface fails.
	/// </summary>
	[Guid("50B9B022-3825-432C-BF15-08FF295A09A1")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface _LineElement
	{
		/// <summary>
		/// Restricted and hidden means type browsers omit it and macro languages cannot call it. It
		/// still occupies a vtable slot, so it has to stay in place even if managed code never
		/// calls it. The int travels by reference in both directions, together with a separate Size
		/// count.
		/// </summary>
		[DispId(0x60020000), TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void _GetElementData([In, Out] ref int pVal, [In] int Size);

		[TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden), DispId(0x60020001), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void _SetElementData([In, Out] ref int pVal, [In] int Size);

		/// <summary>
		/// Only hidden, not restricted, unlike the two members above, so macro languages can still
		/// reach it by dispatch.
		/// </summary>
		[DispId(0x60020002), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void _Synchronize();

		/// <summary>
		/// The result is typed as the general _Element interface rather than _LineElement. A caller
		/// needs a cast, which is a QueryInterface, to reach the line-specific members on the copy.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002003a)]
		[return: MarshalAs(UnmanagedType.Interface)]
		_Element Clone();

		/// <summary>
		/// SpecialName with the let_ prefix marks this as a COM property-put accessor rather than
		/// an ordinary method. This interface declares no matching getter, so the line style can be
		/// assigned through it but not read back.
		/// </summary>
		[DispId(0x6002003d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

		/// <summary>
		/// The struct is passed by reference to avoid a copy but is marked In only, so nothing the
		/// native side does to it flows back. Contrast this with Move below, whose Offset is In and
		/// Out and may be written back into the caller's variable.
		/// </summary>
		[DispId(0x60020051), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Transform([In] ref Transform3d Transform3d);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020052)]
		void Move([In, Out] ref Point3d Offset);

		[DispId(0x60020056), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Rewrite();

		/// <summary>
		/// If the caller omits the argument, C# supplies msdDrawingModeNormal.
		/// </summary>
		[DispId(0x60020057), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);

		[DispId(0x6002005a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array GetTags();

		[DispId(0x6002005c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002005d)]
		void DeleteAllTags();

		[DispId(0x6002005f), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

		/// <summary>
		/// The name is marshaled as a BSTR. The result is a SAFEARRAY of VT_RECORD values whose
		/// record type is XDatum, so its elements unbox as XDatum.
		/// </summary>
		[DispId(0x60020062), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))]
		Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

		/// <summary>
		/// NewXData is a ref parameter marshaled In and Out, so after the call the caller's
		/// variable may refer to an array rebuilt from what the native side returned. Its declared
		/// record subtype is XDatum.
		/// </summary>
		[DispId(0x60020063), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(XDatum))] ref Array NewXData);

		[DispId(0x60020064), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

		[DispId(0x60020065), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

		[DispId(0x60020066), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);

		/// <summary>
		/// DatabaseType is Optional with no default value, so a C# caller that omits it passes the
		/// enum's zero value. EntityNumber defaults to 0. HasAnyDatabaseLinks below follows the
		/// same rule.
		/// </summary>
		[DispId(0x60020067), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020068)]
		bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);

		[DispId(0x60020069), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RemoveAllDatabaseLinks();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006a)]
		void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);

		[DispId(0x6002006b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array GetUserAttributeData([In] int AttributeID);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002006c)]
		short DeleteUserAttributeData([In] int AttributeID, [In] short Index);

		/// <summary>
		/// Rotation is In and Out here, so the native side can write the matrix back. In the
		/// OnIntersector variant below, the matrix is In only. Both return SAFEARRAYs of Point3d
		/// records.
		/// </summary>
		[DispId(0x60020070), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
		Array GetIntersectionPoints([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In, Out] ref Matrix3d Rotation);

		[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
		[DispId(0x60020071), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array GetIntersectionPointsOnIntersector([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In] ref Matrix3d Matrix);

		/// <summary>
		/// COM dispatch members cannot share a name, so the three perpendicular projections are
		/// told apart by the suffixes 1 and 2. They also differ in parameters: this one and the 2
		/// form take Point and Rotation In and Out, while the 1 form adds a BiasPoint and passes
		/// everything In only.
		/// </summary>
		[DispId(0x60020072), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Point3d ProjectPointOnPerpendicular([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020073)]
		Point3d ProjectPointOnTangent([In, Out] ref Point3d Point, [In, Out] ref Point3d ClosePoint, [In] ref Matrix3d Rotation);

		[DispId(0x60020075), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		bool IsPoint();

		[DispId(0x60020077), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		double DistanceAtPoint([In, Out] ref Point3d Point);

		[DispId(0x60020078), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Point3d PointAtDistance([In] double Distance);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002007a)]
		int GetClosestSegment([In, Out] ref Point3d Point);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002007b)]
		int GetClosestVertex([In, Out] ref Point3d Point);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
		[DispId(0x6002007c)]
		Array GetVertices();

		[DispId(0x6002007d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void InsertVertex([In] int Index, [In, Out] ref Point3d Point);

		[DispId(0x6002007e), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ModifyVertex([In] int Index, [In, Out] ref Point3d Point);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x6002007f)]
		void RemoveVertex([In] int Index);

		/// <summary>
		/// The getter and the setter below share DispId 0x60020080, which makes them one indexed
		/// property named Vertex. A late-bound caller reaches either one through that single ID.
		/// </summary>
		[DispId(0x60020080), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
		Point3d get_Vertex([In] int Index);

		/// <summary>
		/// The new point is passed by reference and marked In and Out, so the caller's variable may
		/// be updated on return.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020080), SpecialName]
		void set_Vertex([In] int Index, [In, Out] ref Point3d pVal);

		/// <summary>
		/// Hidden only, with the same ref-int-plus-Size shape as _GetElementData and
		/// _SetElementData.
		/// </summary>
		[DispId(0x60020096), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void _DetachElementData([In, Out] ref int pVal, [In] int Size);

		/// <summary>
		/// Detach is Optional with no default value, so omitting it from C# passes false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x60020097)]
		int MdlElementDescrP([In, Optional] bool Detach);

		[DispId(0x6002009a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), TypeLibFunc(TypeLibFuncFlags.FHidden)]
		void MdlSetElementDescrP([In] int NewElementDescrP);

		[DispId(0x6002009b), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		bool HasAnyXData();

		[DispId(0x6002009c), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DeleteAllXData();

		[DispId(0x6002009d), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Array GetXDataApplicationNames();

		[DispId(0x600200a0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);

		[DispId(0x600200a1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);

		[DispId(0x600200a2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a3)]
		void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a4)]
		void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200a5)]
		void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);

		/// <summary>
		/// The picture comes back as a raw IUnknown typed as object. The caller must cast it to
		/// whatever interface it expects. DrawBackGround defaults to false, as it does in
		/// DrawToFile.
		/// </summary>
		[DispId(0x600200a7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.IUnknown)]
		object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);

		[TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(0x600200a8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Interface)]
		_DisplayPath GetDisplayPath();

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200aa)]
		Array GetContainingNamedGroups();

		/// <summary>
		/// Locked has no default, so it must always be given. Omitting the last two arguments
		/// selects copy traversal and starts a new traversal.
		/// </summary>
		[return: MarshalAs(UnmanagedType.Interface)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200ab)]
		ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);

		[DispId(0x600200b0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);

		[DispId(0x600200bc), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Point3d ProjectPointOnPerpendicular1([In] ref Point3d Point, [In] ref Point3d BiasPoint, [In] ref Matrix3d Rotation);

		[DispId(0x600200bd), TypeLibFunc(TypeLibFuncFlags.FHidden), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void _Validate([In] bool ForWriting);

		/// <summary>
		/// MSLinkNumber and EntityNumber are Optional with no default value, so omitting them from
		/// C# passes 0 for each. DatabaseType is required.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x600200be)]
		int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);

		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		[DispId(0x600200bf)]
		[return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType=VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
		Array ConstructVertexList([In] double Tolerance);

		/// <summary>
		/// Partial1 and Partial2 are pure out parameters, so whatever the caller's variables held
		/// before the call is discarded. ViewSpecifier is marshaled as a VARIANT, has no Optional
		/// attribute and so must always be passed. The three points go In only.
		/// </summary>
		[DispId(0x600200c0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void PartialDelete([Out, MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [Out, MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);

		[DispId(0x600200c1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		void Reverse();

		[DispId(0x600200c2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
		Point3d ProjectPointOnPerpendicular2([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);
	}
}
