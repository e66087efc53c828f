/*
 * Lets .NET code call a native COM object for a complex string element through a runtime-callable
 * wrapper, rather than implement the type itself. Each member maps to a native entry point with a
 * fixed DispId. The marshalling attributes convert the arguments: strings become BSTRs, point and
 * XDatum arrays become SAFEARRAYs of records, and interfaces are passed as COM pointers. The
 * interface is imported and dual, so the order in which members are declared fixes their vtable
 * slots. Reordering, inserting or removing a member sends early-bound calls to the wrong slot. No
 * state is kept here, and every call goes straight to the native object.
 */
using System;
using System.Runtime.InteropServices;

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// The Guid must equal the interface's IID in the native type library, because casting the
    /// wrapper to this interface queries for it; any other value makes those casts fail.
    /// </summary>
    [ComImport]
    [Guid("CE7A935C-0EFA-4086-8446-94926E55ACAA")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _ComplexStringElement
    {
        /// <summary>
        /// Flagged restricted and hidden in the type library. The int is passed by reference in
        /// both directions, and Size is a separate count argument.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(1610743808)]
        void _GetElementData([In, Out] ref int pVal, [In] int Size);

        [TypeLibFunc(TypeLibFuncFlags.FRestricted | TypeLibFuncFlags.FHidden)]
        [DispId(1610743809)]
        void _SetElementData([In, Out] ref int pVal, [In] int Size);

        /// <summary>
        /// Hidden in the type library but not restricted, unlike the two data accessors above it.
        /// </summary>
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743810)]
        void _Synchronize();

        /// <summary>
        /// Returns the base _Element interface, not this one, so callers must cast the result back
        /// to _ComplexStringElement to reach these members.
        /// </summary>
        [DispId(1610743866)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _Element Clone();

        /// <summary>
        /// Property-put style setter declared as a plain method, so C# callers call it with a
        /// LineStyle instead of assigning a property.
        /// </summary>
        [DispId(1610743869)]
        void let_LineStyle([In, MarshalAs(UnmanagedType.Interface)] LineStyle pVal);

        [DispId(1610743889)]
        void Transform([In] ref Transform3d Transform3d);

        /// <summary>
        /// Offset is [In, Out], so any value the callee writes is copied back into the caller's
        /// Point3d.
        /// </summary>
        [DispId(1610743890)]
        void Move([In, Out] ref Point3d Offset);

        [DispId(1610743894)]
        void Rewrite();

        /// <summary>
        /// The default is stored in metadata and substituted at each C# call site, so omitting
        /// DrawMode passes msdDrawingModeNormal.
        /// </summary>
        [DispId(1610743895)]
        void Redraw([In] MsdDrawingMode DrawMode = MsdDrawingMode.msdDrawingModeNormal);

        [DispId(1610743898)]
        Array GetTags();

        [DispId(1610743900)]
        Array AddTags([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

        [DispId(1610743901)]
        void DeleteAllTags();

        [DispId(1610743903)]
        void DeleteTagSet([In, MarshalAs(UnmanagedType.Interface)] TagSet TagSet);

        /// <summary>
        /// The result arrives as a SAFEARRAY of XDatum records; the marshaller needs the record
        /// type named here to build the managed Array of XDatum values.
        /// </summary>
        [DispId(1610743906)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(XDatum))]
        Array GetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        /// <summary>
        /// NewXData is passed by reference in both directions, so the callee may replace the array
        /// the caller supplied; it uses the same record marshalling as GetXData.
        /// </summary>
        [DispId(1610743907)]
        void SetXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName, [In, Out, MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(XDatum))] ref Array NewXData);

        [DispId(1610743908)]
        void DeleteXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        [DispId(1610743909)]
        bool HasXData([In, MarshalAs(UnmanagedType.BStr)] string ApplicationName);

        [DispId(1610743910)]
        void AddDatabaseLink([In, MarshalAs(UnmanagedType.Interface)] DatabaseLink LinkToAdd);

        /// <summary>
        /// DatabaseType is [Optional] with no default value, so a C# caller that omits it passes
        /// the enum's zero value; EntityNumber falls back to 0.
        /// </summary>
        [DispId(1610743911)]
        Array GetDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);

        [DispId(1610743912)]
        bool HasAnyDatabaseLinks([In, Optional] MsdDatabaseLinkage DatabaseType, [In] int EntityNumber = 0);

        [DispId(1610743913)]
        void RemoveAllDatabaseLinks();

        [DispId(1610743914)]
        void AddUserAttributeData([In] int AttributeID, [In, MarshalAs(UnmanagedType.Interface)] DataBlock AttributeData);

        [DispId(1610743915)]
        Array GetUserAttributeData([In] int AttributeID);

        [DispId(1610743916)]
        short DeleteUserAttributeData([In] int AttributeID, [In] short Index);

        [DispId(1610743917)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetSubElements();

        [DispId(1610743921)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator Drop();

        /// <summary>
        /// Rotation is [In, Out] here but only [In] in GetIntersectionPointsOnIntersector, so only
        /// this variant can write the matrix back.
        /// </summary>
        [DispId(1610743922)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        Array GetIntersectionPoints([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In, Out] ref Matrix3d Rotation);

        [DispId(1610743923)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        Array GetIntersectionPointsOnIntersector([In, MarshalAs(UnmanagedType.Interface)] _Element Intersector, [In] ref Matrix3d Matrix);

        [DispId(1610743924)]
        Point3d ProjectPointOnPerpendicular([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);

        [DispId(1610743925)]
        Point3d ProjectPointOnTangent([In, Out] ref Point3d Point, [In, Out] ref Point3d ClosePoint, [In] ref Matrix3d Rotation);

        [DispId(1610743927)]
        double DistanceAtPoint([In, Out] ref Point3d Point);

        [DispId(1610743928)]
        Point3d PointAtDistance([In] double Distance);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743949)]
        void _DetachElementData([In, Out] ref int pVal, [In] int Size);

        /// <summary>
        /// Detach is optional without a default, so omitting it passes false.
        /// </summary>
        [DispId(1610743950)]
        int MdlElementDescrP([In, Optional] bool Detach);

        [DispId(1610743953)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        void MdlSetElementDescrP([In] int NewElementDescrP);

        [DispId(1610743954)]
        bool HasAnyXData();

        [DispId(1610743955)]
        void DeleteAllXData();

        [DispId(1610743956)]
        Array GetXDataApplicationNames();

        [DispId(1610743959)]
        void Rotate([In] ref Point3d Pivot, [In] double AboutX, [In] double AboutY, [In] double AboutZ);

        [DispId(1610743960)]
        void RotateAboutZ([In] ref Point3d Pivot, [In] double Angle);

        [DispId(1610743961)]
        void ScaleAll([In] ref Point3d Origin, [In] double XFactor, [In] double YFactor, [In] double ZFactor);

        [DispId(1610743962)]
        void ScaleUniform([In] ref Point3d Origin, [In] double ScaleFactor);

        [DispId(1610743963)]
        void Mirror3d([In] ref Point3d PlanePoint1, [In] ref Point3d PlanePoint2, [In] ref Point3d PlanePoint3);

        [DispId(1610743964)]
        void Mirror([In] ref Point3d Point1, [In] ref Point3d Point2);

        /// <summary>
        /// Returned as a bare IUnknown, so callers must cast it to a concrete interface before
        /// using the picture.
        /// </summary>
        [DispId(1610743966)]
        [return: MarshalAs(UnmanagedType.IUnknown)]
        object GetPicture([In] int Width, [In] int Height, [In] bool DrawBackGround = false);

        [DispId(1610743967)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        _DisplayPath GetDisplayPath();

        [DispId(1610743969)]
        Array GetContainingNamedGroups();

        [DispId(1610743970)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ElementEnumerator GetRelatedElements([In] bool Locked, [In] MsdMemberTraverseType TraverseType = MsdMemberTraverseType.msdMemberTraverseCopy, [In] bool NewTraversal = true);

        [DispId(1610743975)]
        void DrawToFile([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] int Width, [In] int Height, [In] bool DrawBackGround = false);

        [DispId(1610743985)]
        Point3d ProjectPointOnPerpendicular1([In] ref Point3d Point, [In] ref Point3d BiasPoint, [In] ref Matrix3d Rotation);

        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610743986)]
        void _Validate([In] bool ForWriting);

        /// <summary>
        /// Both optional ints are passed as 0 when a C# caller omits them.
        /// </summary>
        [DispId(1610743987)]
        int RemoveDatabaseLink([In] MsdDatabaseLinkage DatabaseType, [In, Optional] int MSLinkNumber, [In, Optional] int EntityNumber);

        [DispId(1610743988)]
        [return: MarshalAs(UnmanagedType.SafeArray, SafeArraySubType = VarEnum.VT_RECORD, SafeArrayUserDefinedSubType = typeof(Point3d))]
        Array ConstructVertexList([In] double Tolerance);

        /// <summary>
        /// Partial1 and Partial2 are out-only, so nothing the caller held in them is sent.
        /// ViewSpecifier is marshalled as a VARIANT, so it can carry any automation-compatible
        /// value.
        /// </summary>
        [DispId(1610743989)]
        void PartialDelete([MarshalAs(UnmanagedType.Interface)] out _Element Partial1, [MarshalAs(UnmanagedType.Interface)] out _Element Partial2, [In] ref Point3d Point1, [In] ref Point3d Point2, [In] ref Point3d Selector, [MarshalAs(UnmanagedType.Struct)] object ViewSpecifier);

        [DispId(1610743990)]
        void Reverse();

        /// <summary>
        /// Unlike ProjectPointOnPerpendicular1, Point and Rotation are [In, Out] here, so whatever
        /// the callee writes to them is copied back after the call.
        /// </summary>
        [DispId(1610743991)]
        Point3d ProjectPointOnPerpendicular2([In, Out] ref Point3d Point, [In, Out] ref Matrix3d Rotation);
    }
}
