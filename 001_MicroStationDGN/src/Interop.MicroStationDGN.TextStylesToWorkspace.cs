/*
 * Declares the .NET side of part of the MicroStation DGN COM object model. It holds classes marked
 * ComImport, whose extern InternalCall members the runtime forwards to the underlying COM object,
 * interfaces that describe dispatchable COM contracts, and value structs whose sequential Pack=8
 * layout is marshaled straight to and from native memory. No member has a managed body, so
 * behavior, validation and error reporting all come from the COM server, and failing HRESULTs
 * reach callers as exceptions raised by the interop layer. Collection classes expose the standard
 * new-enum member so foreach works over them. Get and set accessors that share a DispId form one
 * COM property. DispIds and struct field order must match the type library, or calls and
 * marshaling land on the wrong member or offset.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System;
    
    
    /// <summary>
    /// In-Place TextStyle Class
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("4874072F-9F3D-45AF-8FD6-5CE3DFC237C1")]
    public class TextStyleClass : _TextStyle, TextStyle {
        
        /// <summary>
        /// TypeLibFunc 65 combines the restricted and hidden flags, so object browsers leave this
        /// raw-data member out and some automation clients cannot call it. The caller passes a
        /// reference to the first int of a buffer it owns, together with a size. The two arguments
        /// must describe the same buffer, because the COM side receives only the pointer and the
        /// number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void _GetTextStyleData(ref int pVal, int Size);
        
        /// <summary>
        /// Shares its DispId with get_BorderMargins below, so the two are the put and get halves of
        /// one COM property, and SpecialName marks them as accessors. The Point2d travels by
        /// reference because structs cross the COM boundary by pointer, so callers must pass a
        /// variable rather than a computed temporary.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_BorderMargins(ref Point2d pVal);
        
        /// <summary>
        /// Returns the margins as a struct copy. Changing its fields has no effect on the style
        /// until that copy is handed back through set_BorderMargins.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Point2d get_BorderMargins();
        
        /// <summary>
        /// Property write for an object-valued setting. The LineStyle argument is marshaled as a
        /// COM interface pointer, so the object passed must be a COM-backed LineStyle. This class
        /// declares no matching getter for it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_BorderLineStyle([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Assigns the style's font through an interface-pointer argument, following the same
        /// object-property pattern as the border line style.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_Font([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] Font pVal);
        
        /// <summary>
        /// Put half of the Offset property, paired by DispId with get_Offset. Like BorderMargins,
        /// the Point2d is passed by reference, so it must be an assignable variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_Offset(ref Point2d pVal);
        
        /// <summary>
        /// Returns a copy of the offset. Write it back through set_Offset for a change to take
        /// effect.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743848)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Point2d get_Offset();
        
        /// <summary>
        /// Object-valued write for the overline's line style, marshaled as an interface pointer
        /// like the other line-style setters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743857)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_OverlineLineStyle([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Takes a TextStyle, the same interface this class implements, so another TextStyleClass
        /// instance or any COM object exposing TextStyle can be passed as the parent.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743863)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_ParentStyle([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TextStyle pVal);
        
        /// <summary>
        /// Sets the underline's line style, using the same interface-pointer marshaling as the
        /// border and overline setters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743877)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void let_UnderlineLineStyle([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] LineStyle pVal);
        
        /// <summary>
        /// Takes no arguments and returns nothing, so whether the delete succeeded shows only
        /// through an exception raised for a failing HRESULT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743897)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
        /// <summary>
        /// Unlike the members above, these three properties have no DispId attribute here. Each
        /// accessor is individually marked InternalCall, so the runtime routes both the get and the
        /// set to the COM object.
        /// </summary>
        public virtual extern MsdTextJustification Justification { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        public virtual extern double Height { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
        public virtual extern double Width { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set; }
    }

    /// <summary>
    /// TextStyles Collection
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("98AE19A3-4225-4A58-A1E2-C94F6F512584")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class TextStylesClass : _TextStyles, TextStyles, System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId -4 is the standard COM new-enum identifier. The custom marshaler wraps the
        /// server's IEnumVARIANT as a .NET IEnumerator, which is what lets foreach walk the
        /// collection. Items arrive as object and need a cast to TextStyle. TypeLibFunc 1088
        /// combines the hidden and nonbrowsable flags.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Flag 64 hides this member from type-library browsers. It takes and returns nothing, so
        /// any effect is visible only on later reads of the collection.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();
        
        /// <summary>
        /// The name pattern is marshaled as a BSTR. The second parameter is flagged optional for
        /// COM clients and is passed as an interface pointer. The result comes back as a TextStyle
        /// interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TextStyle Find([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string NamePattern, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.OptionalAttribute()] TextStyle PreviouslyFoundTextStyle);
        
        /// <summary>
        /// Takes an existing style as a template plus a BSTR name, and returns the new style as a
        /// TextStyle interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern TextStyle Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] TextStyle TextStyleTemplate, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string TextStyleName);
    }

    /// <summary>
    /// Represents a 3D transformation. Note that the matrix rotation part has to be
    ///             orthogonal (i.e. RowX, RowY and RowZ have to be orthogonal unit vectors) and the
    ///             transformation has to be right handed (RowX cross RowY has to be equal to RowZ)
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("A69B662F-CF05-4D8A-A50A-D46064C52ED6")]
    public struct Transform3d {
        
        /// <summary>
        /// The marshaler reads and writes these fields in declaration order. RowX followed by
        /// TranslationX forms the first row of the transform, and the same pattern repeats for Y
        /// and Z, so reordering any field changes the native layout.
        /// </summary>
        public MicroStationDGN.Point3d RowX;
        
        /// <summary>
        /// Translation component stored right after RowX in the first row.
        /// </summary>
        public double TranslationX;
        
        /// <summary>
        /// Second rotation row, which the summary requires to be a unit vector orthogonal to RowX.
        /// </summary>
        public MicroStationDGN.Point3d RowY;
        
        /// <summary>
        /// Translation component of the second row.
        /// </summary>
        public double TranslationY;
        
        /// <summary>
        /// Third rotation row. For the right-handed rule, the identity case traces as RowX (1,0,0)
        /// crossed with RowY (0,1,0) giving (0,0,1), which must equal RowZ. A RowZ of (0,0,-1)
        /// would make the transform left-handed. Nothing in the struct enforces this rule.
        /// </summary>
        public MicroStationDGN.Point3d RowZ;
        
        /// <summary>
        /// Last field of the sequential layout. With all three translation fields at zero the
        /// transform has no offset part.
        /// </summary>
        public double TranslationZ;
    }

    /// <summary>
    /// Traversable Element
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.GuidAttribute("5527F130-7191-4A03-AE3B-A4DAEF0F65EA")]
    public interface TraversableElement {
        
        /// <summary>
        /// Same hidden, restricted raw-data pattern as the text style's data accessor: a reference
        /// to the first int of a caller-owned buffer plus a size that must agree with it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData(ref int pVal, int Size);
        
        /// <summary>
        /// The point goes in by reference because of struct marshaling, and the result is a plain
        /// double.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double DistanceAtPoint(ref Point3d Point);
        
        /// <summary>
        /// Takes a double and returns the Point3d by value, so the caller receives its own copy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        Point3d PointAtDistance(double Distance);
        
        /// <summary>
        /// Takes and returns nothing. It operates on the element in place on the COM side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Reverse();
    }

    /// <summary>
    /// Represents a 3D direction vector. It is used mostly to represent the normal
    ///             vector of a plane or the direction of an arc element.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("AC638DE1-F655-491D-8EF7-345B89CE94D2")]
    public struct Vector3d {
        
        /// <summary>
        /// Plain sequential doubles in X, Y, Z order, marshaled by value with Pack=8.
        /// </summary>
        public double X;
        
        /// <summary>
        /// Second component. Nothing here enforces unit length, so a vector such as (0,0,2) can be
        /// stored even when it stands for a normal.
        /// </summary>
        public double Y;
        
        /// <summary>
        /// Last component of the layout. Its position after Y must stay fixed for native interop.
        /// </summary>
        public double Z;
    }

    /// <summary>
    /// Vertexed Element
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("17332126-F01D-4B79-B27E-4255ABFA31B4")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    public interface VertexList {
        
        /// <summary>
        /// Hidden, restricted raw-data accessor with the same buffer-and-size contract as
        /// TraversableElement's.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void _GetElementData(ref int pVal, int Size);
        
        /// <summary>
        /// Read-only here, with no setter declared. The DispId appears on both the property and its
        /// getter, so both resolve to the same COM member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        int VerticesCount {
            [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            get;
        }
        
        /// <summary>
        /// The point is passed by reference and the result is an int index. The index base is not
        /// fixed by this declaration, so read it from results the server returns before reusing it
        /// in InsertVertex or RemoveVertex.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetClosestSegment(ref Point3d Point);
        
        /// <summary>
        /// Same signature shape as GetClosestSegment, but returns a vertex index rather than a
        /// segment index.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetClosestVertex(ref Point3d Point);
        
        /// <summary>
        /// The SAFEARRAY of VT_RECORD Point3d arrives as a System.Array whose elements are Point3d
        /// values. Callers cast it, for example to Point3d[], before indexing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(Point3d))]
        System.Array GetVertices();
        
        /// <summary>
        /// Takes the position and the point. The point is passed by reference only for struct
        /// marshaling, so pass a variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void InsertVertex(int Index, ref Point3d Point);
        
        /// <summary>
        /// Replaces the vertex at Index. The Point3d is passed by pointer like the other vertex
        /// methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ModifyVertex(int Index, ref Point3d Point);
        
        /// <summary>
        /// Takes only an index. After a removal, indices obtained earlier may refer to different
        /// vertices.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void RemoveVertex(int Index);
    }

    /// <summary>
    /// View Camera Parameters
    ///         CameraPosition          Location of camera (in ACS) for Perspective views
    ///         CameraTarget            Focal Point for view
    ///         CameraUpVector          Rotational angle about the line-of-sight of the camera
    ///         CameraScreenWindow      Defines view-clipping planes
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2)))]
    [System.Runtime.InteropServices.GuidAttribute("457E99FF-20A3-4C48-9A19-0263571DCADE")]
    public class ViewCameraParametersClass : _ViewCameraParameters, ViewCameraParameters {
        
        /// <summary>
        /// Get half of CameraPosition, paired by DispId with the setter below. It returns a struct
        /// copy, so changes need a call to set_CameraPosition.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Point3d get_CameraPosition();
        
        /// <summary>
        /// Setter paired with get_CameraPosition. The ref parameter requires an assignable Point3d
        /// variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_CameraPosition(ref Point3d pVal);
        
        /// <summary>
        /// Returns a copy of the target point. It shares its DispId with set_CameraTarget.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Point3d get_CameraTarget();
        
        /// <summary>
        /// Writes the target. Like the other setters, it passes the struct by pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_CameraTarget(ref Point3d pVal);
        
        /// <summary>
        /// The up vector is typed as Point3d rather than Vector3d, so callers hold it in a Point3d
        /// variable.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern Point3d get_CameraUpVector();
        
        /// <summary>
        /// Put half of CameraUpVector, taking the Point3d by reference.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        public virtual extern void set_CameraUpVector(ref Point3d pVal);
        
        /// <summary>
        /// Both corners are passed by reference as one call, so lower-left and upper-right are
        /// always supplied together.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetCameraScreenWindow(ref Point2d LowerLeft, ref Point2d UpperRight);
        
        /// <summary>
        /// Same ref signature as SetCameraScreenWindow. Callers pass two Point2d variables that the
        /// COM side can write through.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetCameraScreenWindow(ref Point2d LowerLeft, ref Point2d UpperRight);
    }

    /// <summary>
    /// Indirect ViewGroup Class
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("792A338E-7796-11D5-A965-00508B4D8FED")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ViewGroupClass : _ViewGroup, ViewGroup {
        
        /// <summary>
        /// Takes no arguments. Its effect is carried out entirely by the server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Activate();
        
        /// <summary>
        /// Takes and returns nothing, so failure shows only as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Delete();
    }

    /// <summary>
    /// Indirect ViewGroups Collection
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.GuidAttribute("F9AD1517-77C0-11D5-A965-00508B4D8FED")]
    public class ViewGroupsClass : _ViewGroups, ViewGroups, System.Collections.IEnumerable {
        
        /// <summary>
        /// Standard new-enum member (DispId -4), wrapped by the custom marshaler so foreach yields
        /// the groups as object values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Returns nothing, so callers that need the new group must find it afterwards, for example
        /// by enumerating the collection. Both strings are marshaled as BSTRs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Add([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Name, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description);
        
        /// <summary>
        /// Hidden (flag 64) member that takes no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();
    }

    /// <summary>
    /// Indirect Views Collection
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("MicroStationDGN.__ViewsEvents\0\0")]
    [System.Runtime.InteropServices.GuidAttribute("D783112D-F1F3-11D4-A8EA-00508B4D8FED")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class ViewsClass : _Views, Views, __ViewsEvents_Event, System.Collections.IEnumerable {
        
        /// <summary>
        /// New-enum member that lets foreach iterate over the views through the marshaled
        /// IEnumerator.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(1088)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
        public virtual extern System.Collections.IEnumerator GetEnumerator();
        
        /// <summary>
        /// Hidden member that refreshes the collection's state on the server.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Refresh();
        /// <summary>
        /// Read-only indexer whose getter is forwarded to COM. The valid index range is defined by
        /// the server, not here.
        /// </summary>
        public virtual extern View this[int Index] { [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get; }
    }

    /// <summary>
    /// Workspace Class
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("56348F69-C7ED-4586-AAAC-18C12B109434")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class WorkspaceClass : _Workspace, Workspace {
        
        /// <summary>
        /// The name is passed as a BSTR and the answer comes back as a bool, which lets callers
        /// test for a variable before reading its value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern bool IsConfigurationVariableDefined([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConfigurationVariableName);
        
        /// <summary>
        /// Expand defaults to true, so C# callers that omit it get the expanded form. Passing false
        /// returns the value as stored.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string ConfigurationVariableValue([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConfigurationVariableName, [System.Runtime.InteropServices.InAttribute()] bool Expand = true);
        
        /// <summary>
        /// Takes a whole expression rather than a single variable name and returns the expanded
        /// result as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string ExpandConfigurationVariable([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Expression);
        
        /// <summary>
        /// The third parameter is flagged optional for COM clients. The value is passed as a BSTR
        /// alongside the name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743811)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddConfigurationVariable([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConfigurationVariableName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConfigurationVariableValue, [System.Runtime.InteropServices.OptionalAttribute()] bool AlsoAddToUserConfigurationFile);
        
        /// <summary>
        /// Takes only the name and returns nothing, so a missing variable or other failure shows
        /// only as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveConfigurationVariable([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ConfigurationVariableName);
    }

    /// <summary>
    /// Represents an XDatum and its type. Only values of type msdXDatumTypeString can
    ///             be added to an element.
    /// </summary>
    [System.Runtime.InteropServices.StructLayoutAttribute(System.Runtime.InteropServices.LayoutKind.Sequential, Pack=8)]
    [System.Runtime.InteropServices.GuidAttribute("6C191199-6B29-4D8A-A830-BBFE3C0C9861")]
    public struct XDatum {
        
        /// <summary>
        /// Says which kind of value Value holds. Per the summary, only the string type can be added
        /// to an element.
        /// </summary>
        public MicroStationDGN.MsdXDatumType Type;
        
        /// <summary>
        /// UnmanagedType.Struct on an object field marshals it as a COM VARIANT, so Value holds
        /// whichever boxed type the datum carries. Type should agree with it.
        /// </summary>
        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        public object Value;
    }

    /// <summary>
    /// TypeLibType 4288 combines the dispatchable, nonextensible and dual flags. Each member is
    /// reachable through both vtable and IDispatch calls.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.GuidAttribute("D3EFF050-3F50-447B-9D31-5AFA3E941813")]
    public interface _ACSManager {
        
        /// <summary>
        /// The two flags are passed separately, so a caller can take either the named system's
        /// rotation or its origin, both, or neither.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AttachNamed([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ACSName, bool UseRotation, bool UseOrigin);
        
        /// <summary>
        /// Takes only the BSTR name and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DeleteNamed([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ACSName);
        
        /// <summary>
        /// The Overwrite flag decides whether an existing name may be replaced. The name and
        /// description are marshaled as BSTRs.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveActive([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ACSName, [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Description, bool Overwrite);
        
        /// <summary>
        /// The origin and rotation are passed by reference for struct marshaling. The ACSType enum
        /// is passed by value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DefineACS(ref Point3d Origin, ref Matrix3d Rotation, MicroStationDGN.MsdACSType ACSType);
        
        /// <summary>
        /// Returns an ElementEnumerator interface that the caller steps through.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator ScanForACSElements();
    }

    /// <summary>
    /// The MicroStationDGN.AccuDrawHints object enables the setting of hints to the
    ///             AccuDraw component which affects its behavior while drawing.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("5EAF312F-96EF-11D5-A97E-00508B4D8FED")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    public interface _AccuDrawHints {
        
        /// <summary>
        /// TypeLibType 4160 combines the dispatchable and dual flags. Each hint is a separate call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Deactivate();
        
        /// <summary>
        /// Takes no arguments. It is the fixed-origin counterpart to SetOrigin below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void FixOrigin();

        /// <summary>
        /// The angle is a plain double, and this declaration does not fix its unit.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743812)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockAngle(double Angle);
        
        /// <summary>
        /// Takes the distance as a double. The parameter is named Length, while SetDistance below
        /// names its parameter Distance.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743813)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockDistance(double Length);
        
        /// <summary>
        /// LockX, LockY and LockZ share one shape, each taking a single double offset for its own
        /// axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743814)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockX(double Offset);
        
        /// <summary>
        /// Y-axis counterpart of LockX.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743815)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockY(double Offset);
        
        /// <summary>
        /// Z-axis counterpart of LockX.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743816)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LockZ(double Offset);
        
        /// <summary>
        /// Passes the distance as a double, like LockDistance, but without a lock in its name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetDistance(double Distance);
        
        /// <summary>
        /// Takes no arguments. It is the reset counterpart to the three SetOrientationBy methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743818)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOrientationToDefault();
        
        /// <summary>
        /// The axis is passed as a Point3d by reference. Its type is Point3d rather than Vector3d.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743819)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOrientationByXAxis(ref Point3d XVector);
        
        /// <summary>
        /// Z-axis version of SetOrientationByXAxis, with the same by-reference Point3d parameter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743820)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOrientationByZAxis(ref Point3d Vector);
        
        /// <summary>
        /// Takes a full Matrix3d by reference instead of a single axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743821)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOrientationByRotation(ref Matrix3d Rotation);
        
        /// <summary>
        /// Passes the origin point by reference for struct marshaling.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743822)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetOrigin(ref Point3d Point);
        
        /// <summary>
        /// SetToPolar and SetToRectangular form a pair that takes no arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743823)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetToPolar();
        
        /// <summary>
        /// Rectangular counterpart of SetToPolar.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1610743824)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetToRectangular();
    }
} // end of namespace MicroStationDGN
