#pragma warning disable 1591

namespace Bentley.Interop.MicroStationDGN
{
    /// <summary>
    /// The Guid is the interface ID the runtime asks the COM object for, so casting a runtime
    /// callable wrapper to _ConeElement succeeds only if the object answers to that ID; otherwise
    /// the cast throws InvalidCastException. ComImport marks the type as defined in COM, not
    /// implemented in managed code. No InterfaceTypeAttribute is given, so the default dual layout
    /// applies and declaration order fixes the vtable slot each method calls. Members must
    /// therefore not be reordered, inserted or removed on their own.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("338C2366-0466-4C9A-A7ED-15006478DD58")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface _ConeElement
    {
        
        /// <summary>
        /// pVal is an int passed by reference with In and Out, alongside a separate Size, so the
        /// caller's variable is sent to the COM side and copied back after the call. The shown code
        /// does not fix what either value refers to.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _GetElementData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref  int pVal, 
                        [System.Runtime.InteropServices.In()]
                        int Size);
        
        /// <summary>
        /// This has the same parameter shape as _GetElementData. Because pVal is also marked Out,
        /// the caller's int can differ after the call even though the name reads as a write.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743809)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _SetElementData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref  int pVal, 
                        [System.Runtime.InteropServices.In()]
                        int Size);
        
        /// <summary>
        /// _Synchronize takes and returns nothing, so any effect it has stays inside the COM
        /// object's own state.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743810)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Synchronize();
        
        /// <summary>
        /// Clone returns the general _Element interface, marshaled as an interface pointer, not
        /// _ConeElement. A caller needing the cone members must cast the result, which queries the
        /// COM object for this interface's ID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743866)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._Element Clone();
        
        /// <summary>
        /// let_LineStyle is marked SpecialName, but no property wraps it, so C# callers invoke it
        /// directly as a method. The LineStyle object is marshaled as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743869)]
        void let_LineStyle(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.LineStyle pVal);
        
        /// <summary>
        /// Transform3d is passed by reference with only In requested; Move below also requests Out
        /// for its point.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743889)]
        void Transform(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Transform3d Transform3d);
        
        /// <summary>
        /// Offset is marked In and Out, so the marshaler copies the struct back after the call and
        /// the caller's Point3d holds whatever the COM side leaves in it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743890)]
        void Move(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref MicroStationDGN.Point3d Offset);
        
        /// <summary>
        /// No method here uses PreserveSig, so a failing HRESULT from the COM side is thrown as an
        /// exception rather than returned. Rewrite's void result therefore carries no status to
        /// check.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743894)]
        void Rewrite();
        
        /// <summary>
        /// DrawMode has a C# default, so Redraw() passes msdDrawingModeNormal. The default is
        /// compiled into each call site, not looked up at run time.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743895)]
        void Redraw(
                        [System.Runtime.InteropServices.In()]
                        MicroStationDGN.MsdDrawingMode DrawMode = MicroStationDGN.MsdDrawingMode.msdDrawingModeNormal);
        
        /// <summary>
        /// GetTags returns an untyped System.Array with no MarshalAs on the return. Its element
        /// type comes from the SAFEARRAY the COM side builds, so callers must cast the elements
        /// themselves.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743898)]
        System.Array GetTags();
        
        /// <summary>
        /// AddTags sends one TagSet as an interface pointer and likewise returns an untyped Array.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743900)]
        System.Array AddTags(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.TagSet TagSet);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743901)]
        void DeleteAllTags();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743903)]
        void DeleteTagSet(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.TagSet TagSet);
        
        /// <summary>
        /// The return is described as a SAFEARRAY of VT_RECORD elements typed XDatum, so the
        /// marshaler builds an array of XDatum values. The application name travels as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743906)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
        System.Array GetXData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
                        string ApplicationName);
        
        /// <summary>
        /// NewXData is passed by reference with In and Out and the same XDatum SAFEARRAY
        /// description. The array is marshaled to the COM side and back, so after the call the
        /// caller's variable may refer to a different array object than the one passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743907)]
        void SetXData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
                        string ApplicationName, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.XDatum))]
                        ref  System.Array NewXData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743908)]
        void DeleteXData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
                        string ApplicationName);
        
        /// <summary>
        /// HasXData has no MarshalAs on its bool return, so it is marshaled as the COM default for
        /// interface methods, a VARIANT_BOOL. The name again travels as a BSTR.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743909)]
        bool HasXData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
                        string ApplicationName);
        
        /// <summary>
        /// AddDatabaseLink sends one DatabaseLink as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743910)]
        void AddDatabaseLink(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.DatabaseLink LinkToAdd);
        
        /// <summary>
        /// DatabaseType is Optional with no DefaultParameterValue, so a C# caller that omits it
        /// passes default(MsdDatabaseLinkage), the enum's zero value. EntityNumber defaults to 0
        /// explicitly. For example, GetDatabaseLinks() sends (0, 0).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743911)]
        System.Array GetDatabaseLinks(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        MicroStationDGN.MsdDatabaseLinkage DatabaseType, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        [System.Runtime.InteropServices.DefaultParameterValue((int)(0))]
                        int EntityNumber);
        
        /// <summary>
        /// The optional-parameter rules match GetDatabaseLinks, so HasAnyDatabaseLinks() also sends
        /// the pair (0, 0).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743912)]
        bool HasAnyDatabaseLinks(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        MicroStationDGN.MsdDatabaseLinkage DatabaseType, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        [System.Runtime.InteropServices.DefaultParameterValue((int)(0))]
                        int EntityNumber);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743913)]
        void RemoveAllDatabaseLinks();
        
        /// <summary>
        /// This pairs an int ID with a DataBlock passed as an interface pointer.
        /// GetUserAttributeData and DeleteUserAttributeData take the same int ID.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743914)]
        void AddUserAttributeData(
                        [System.Runtime.InteropServices.In()]
                        int AttributeID, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.DataBlock AttributeData);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743915)]
        System.Array GetUserAttributeData(
                        [System.Runtime.InteropServices.In()]
                        int AttributeID);
        
        /// <summary>
        /// Index and the result are both 16-bit shorts, so an index above 32767 cannot be passed.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743916)]
        short DeleteUserAttributeData(
                        [System.Runtime.InteropServices.In()]
                        int AttributeID, 
                        [System.Runtime.InteropServices.In()]
                        short Index);
        
        /// <summary>
        /// get_BaseCenterPoint and set_BaseCenterPoint share one DispId, which is how COM pairs the
        /// getter and setter of one property. No C# property wraps them, so callers write
        /// get_BaseCenterPoint() and set_BaseCenterPoint(ref p).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        MicroStationDGN.Point3d get_BaseCenterPoint();
        
        /// <summary>
        /// The setter takes the point by reference with In and Out. It therefore needs a variable
        /// rather than an expression, and that variable may be updated on return.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743921)]
        void set_BaseCenterPoint(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref MicroStationDGN.Point3d pVal);
        
        /// <summary>
        /// TopCenterPoint follows the same get/set pairing under its own shared DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
        MicroStationDGN.Point3d get_TopCenterPoint();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743923)]
        void set_TopCenterPoint(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref MicroStationDGN.Point3d pVal);
        
        /// <summary>
        /// Rotation pairs the same way with Matrix3d. The getter returns the struct by value, so
        /// editing the returned copy changes nothing until it is passed back through set_Rotation.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
        MicroStationDGN.Matrix3d get_Rotation();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743925)]
        void set_Rotation(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref MicroStationDGN.Matrix3d pVal);
        
        /// <summary>
        /// _DetachElementData has the same int-by-reference plus Size shape as _GetElementData and
        /// _SetElementData.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743948)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _DetachElementData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref  int pVal, 
                        [System.Runtime.InteropServices.In()]
                        int Size);
        
        /// <summary>
        /// MdlElementDescrP returns an int. Detach is Optional with no default value, so omitting
        /// it passes false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743949)]
        int MdlElementDescrP(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        bool Detach);
        
        /// <summary>
        /// The method takes by value an int, the same type MdlElementDescrP returns.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743952)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void MdlSetElementDescrP(
                        [System.Runtime.InteropServices.In()]
                        int NewElementDescrP);
        
        /// <summary>
        /// Unlike HasXData and DeleteXData, this call and DeleteAllXData take no application name.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743953)]
        bool HasAnyXData();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743954)]
        void DeleteAllXData();
        
        /// <summary>
        /// The result is an untyped Array; unlike GetXData, no SAFEARRAY subtype is declared for
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743955)]
        System.Array GetXDataApplicationNames();
        
        /// <summary>
        /// Pivot is passed by reference with only In requested, so the caller must supply a
        /// variable. The three doubles go by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743958)]
        void Rotate(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Pivot, 
                        [System.Runtime.InteropServices.In()]
                        double AboutX, 
                        [System.Runtime.InteropServices.In()]
                        double AboutY, 
                        [System.Runtime.InteropServices.In()]
                        double AboutZ);
        
        /// <summary>
        /// Pivot is passed the same way as in Rotate, here with a single double.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743959)]
        void RotateAboutZ(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Pivot, 
                        [System.Runtime.InteropServices.In()]
                        double Angle);
        
        /// <summary>
        /// ScaleAll takes one double per axis, while ScaleUniform below takes one. In both, Origin
        /// is passed by reference with In only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743960)]
        void ScaleAll(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Origin, 
                        [System.Runtime.InteropServices.In()]
                        double XFactor, 
                        [System.Runtime.InteropServices.In()]
                        double YFactor, 
                        [System.Runtime.InteropServices.In()]
                        double ZFactor);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743961)]
        void ScaleUniform(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Origin, 
                        [System.Runtime.InteropServices.In()]
                        double ScaleFactor);
        
        /// <summary>
        /// Mirror3d takes three points and Mirror below takes two. All are passed by reference with
        /// In only.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743962)]
        void Mirror3d(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d PlanePoint1, 
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d PlanePoint2, 
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d PlanePoint3);
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743963)]
        void Mirror(
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Point1, 
                        [System.Runtime.InteropServices.In()]
                        ref MicroStationDGN.Point3d Point2);
        
        /// <summary>
        /// The result is marshaled as IUnknown, so the caller gets a raw COM object and must cast
        /// it to an interface it knows. DrawBackGround combines Optional with
        /// DefaultParameterValue(false), so GetPicture(w, h) sends false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743965)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IUnknown)]
        object GetPicture(
                        [System.Runtime.InteropServices.In()]
                        int Width, 
                        [System.Runtime.InteropServices.In()]
                        int Height, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        [System.Runtime.InteropServices.DefaultParameterValue(false)]
                        bool DrawBackGround);
        
        /// <summary>
        /// The _DisplayPath result comes back as an interface pointer.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743966)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN._DisplayPath GetDisplayPath();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743968)]
        System.Array GetContainingNamedGroups();
        
        /// <summary>
        /// Locked must be given. TraverseType defaults to msdMemberTraverseCopy and NewTraversal to
        /// true, so GetRelatedElements(false) sends (false, msdMemberTraverseCopy, true).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743969)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        MicroStationDGN.ElementEnumerator GetRelatedElements(
                        [System.Runtime.InteropServices.In()]
                        bool Locked, 
                        [System.Runtime.InteropServices.In()]
                        MicroStationDGN.MsdMemberTraverseType TraverseType = MicroStationDGN.MsdMemberTraverseType.msdMemberTraverseCopy, 
                        [System.Runtime.InteropServices.In()]
                        bool NewTraversal = true);
        
        /// <summary>
        /// FileName is sent as a BSTR. Width, Height and the optional DrawBackGround follow the
        /// same rules as in GetPicture, so omitting the flag sends false.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743974)]
        void DrawToFile(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
                        string FileName, 
                        [System.Runtime.InteropServices.In()]
                        int Width, 
                        [System.Runtime.InteropServices.In()]
                        int Height, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        [System.Runtime.InteropServices.DefaultParameterValue(false)]
                        bool DrawBackGround);
        
        /// <summary>
        /// ForWriting is a plain bool passed by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743983)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _Validate(
                        [System.Runtime.InteropServices.In()]
                        bool ForWriting);
        
        /// <summary>
        /// Unlike GetDatabaseLinks, DatabaseType is required here. MSLinkNumber and EntityNumber
        /// are Optional with no default value, so omitting them sends 0 for each. The result is an
        /// int.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743984)]
        int RemoveDatabaseLink(
                        [System.Runtime.InteropServices.In()]
                        MicroStationDGN.MsdDatabaseLinkage DatabaseType, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        int MSLinkNumber, 
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Optional()]
                        int EntityNumber);
        
        /// <summary>
        /// The result is described as a SAFEARRAY of VT_RECORD Point3d elements, so the marshaler
        /// yields an array of Point3d values. Tolerance goes by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743985)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.SafeArray, SafeArraySubType=System.Runtime.InteropServices.VarEnum.VT_RECORD, SafeArrayUserDefinedSubType=typeof(MicroStationDGN.Point3d))]
        System.Array ConstructVertexList(
                        [System.Runtime.InteropServices.In()]
                        double Tolerance);
        
        /// <summary>
        /// Partial1 and Partial2 are out interface results, assigned to the caller's variables when
        /// the call returns. The three points are passed by reference with In only. ViewSpecifier
        /// is marshaled as Struct, which for an object parameter means a VARIANT, so its runtime
        /// type must be one the marshaler can wrap in a variant.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743986)]
        void PartialDelete(
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial1, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] out MicroStationDGN._Element Partial2, 
            [System.Runtime.InteropServices.In()]
            ref MicroStationDGN.Point3d Point1, 
            [System.Runtime.InteropServices.In()]
            ref MicroStationDGN.Point3d Point2, 
            [System.Runtime.InteropServices.In()]
            ref MicroStationDGN.Point3d Selector, 
            [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
            object ViewSpecifier);
    }
    
    /// <summary>
    /// _CopyContext is a separate COM interface with its own Guid and the same ComImport and
    /// vtable-order rules. Its DispId repeats _ConeElement's first value without conflict, because
    /// dispatch IDs are scoped to each interface.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("C8107CA1-49A7-45FD-AF93-2390E7E3849B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface _CopyContext
    {
        
        /// <summary>
        /// The data call has the same ref int plus Size shape as _ConeElement's data calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(65)))]
        void _GetCopyContextData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref  int pVal, 
                        [System.Runtime.InteropServices.In()]
                        int Size);
    }
    
    /// <summary>
    /// _CrossHatchPattern is another separate COM interface with its own Guid, following the same
    /// ComImport and vtable-order rules.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("CE085EF9-F8C2-48E5-A4A7-4B4EF58118E5")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4288)))]
    [System.Runtime.InteropServices.ComImport()]
    public interface _CrossHatchPattern
    {
        
        /// <summary>
        /// _GetPatternData sends pVal both ways with a separate Size, like the other data calls.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610743808)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(((short)(64)))]
        void _GetPatternData(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.Out()]
                        ref  int pVal, 
                        [System.Runtime.InteropServices.In()]
                        int Size);
        
        /// <summary>
        /// This let_LineStyle has a different DispId from the one on _ConeElement, since dispatch
        /// IDs belong to each interface. It likewise takes a LineStyle interface pointer and is
        /// called as a plain method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialName()]
        [System.Runtime.InteropServices.DispIdAttribute(1610743817)]
        void let_LineStyle(
                        [System.Runtime.InteropServices.In()]
                        [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
                        MicroStationDGN.LineStyle pVal);
    }
}
#pragma warning restore 1591
