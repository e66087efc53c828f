/*
 * Declares the COM-facing interfaces behind the MicroStation objects that the programs create or
 * receive. Each coclass interface carries ComImport, a Guid and a CoClass attribute, and together
 * these let "new X()" build the matching XClass. Each one inherits an underscore-prefixed dual
 * interface that holds the callable members. Those dual interfaces, and the two leaf types at the
 * end, carry no GUID and are ordinary C# interfaces. Views also inherits an events interface.
 */
namespace Bentley.Interop.MicroStationDGN
{
    using System.Collections;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interfaces: "new X()" makes an XClass. Each carries the GUID of its class.
    /// </summary>
    [ComImport, Guid("BAEFD3CC-3654-4DE2-BAE9-E3048551C293"), CoClass(typeof(ACSManagerClass))]
    public interface ACSManager : _ACSManager { }
    /// <summary>
    /// Application.CreateAreaPattern returns this type, just as Application.CreateCrossHatchPattern
    /// returns CrossHatchPattern below.
    /// </summary>
    [ComImport, Guid("1E752262-75F8-11D5-827E-005056DAAC84"), CoClass(typeof(AreaPatternClass))]
    public interface AreaPattern : _AreaPattern { }
    [ComImport, Guid("DADE2FE5-4563-41AE-B3F7-4D5D15FC8501"), CoClass(typeof(BsplineClass))]
    public interface Bspline : _Bspline { }
    [ComImport, Guid("D4F73CCD-200D-4B05-97D2-429F2C98B30A"), CoClass(typeof(BsplineCurveClass))]
    public interface BsplineCurve : _BsplineCurve { }
    [ComImport, Guid("D44F309B-FEFA-4A13-9B51-51AE390BB8BE"), CoClass(typeof(BsplineSurfaceClass))]
    public interface BsplineSurface : _BsplineSurface { }
    /// <summary>
    /// Application.GetCellInformationEnumerator returns this type; its two bool arguments choose
    /// whether shared cells and library cells are included.
    /// </summary>
    [ComImport, Guid("8D4CF626-6FA3-11D5-A960-00508B4D8FED"), CoClass(typeof(CellInformationEnumeratorClass))]
    public interface CellInformationEnumerator : _CellInformationEnumerator { }
    [ComImport, Guid("D882647C-6A81-4A2B-8A5D-807485BD6E86"), CoClass(typeof(ColorTableClass))]
    public interface ColorTable : _ColorTable { }
    [ComImport, Guid("8A74EAF6-3127-4BCD-800C-0899F7316B9D"), CoClass(typeof(CopyContextClass))]
    public interface CopyContext : _CopyContext { }
    [ComImport, Guid("1A7F432D-9911-45A7-B590-A3A429A26E90"), CoClass(typeof(CrossHatchPatternClass))]
    public interface CrossHatchPattern : _CrossHatchPattern { }
    [ComImport, Guid("E44F2ABC-A2B0-11D5-A989-00508B4D8FED"), CoClass(typeof(DataBlockClass))]
    public interface DataBlock : _DataBlock { }
    [ComImport, Guid("8F530327-FED6-4C27-B692-96C86AAD9E80"), CoClass(typeof(ElementEnumeratorClass))]
    public interface ElementEnumerator : _ElementEnumerator { }
    [ComImport, Guid("DFAD7BAD-F0AA-4088-971D-AA866D927210"), CoClass(typeof(FontClass))]
    public interface Font : _Font { }
    [ComImport, Guid("81E0736A-C5A7-4B03-A0AB-49F7232EBDBD"), CoClass(typeof(FontsClass))]
    public interface Fonts : _Fonts { }
    [ComImport, Guid("05515BE2-76C3-11D5-827F-0050DA59EDB6"), CoClass(typeof(HatchPatternClass))]
    public interface HatchPattern : _HatchPattern { }
    [ComImport, Guid("D45EE2FB-CBCD-49E8-9596-A1D9F58C2A30"), CoClass(typeof(InterpolationCurveClass))]
    public interface InterpolationCurve : _InterpolationCurve { }
    [ComImport, Guid("AD9AE526-0E25-4037-A0D8-8A931261449E"), CoClass(typeof(LineStyleClass))]
    public interface LineStyle : _LineStyle { }
    [ComImport, Guid("734FD5DE-559C-43E1-BE58-F213DD184A08"), CoClass(typeof(LineStylesClass))]
    public interface LineStyles : _LineStyles { }
    [ComImport, Guid("4874072F-9F3D-45AF-8FD6-5CE3DFC237C1"), CoClass(typeof(TextStyleClass))]
    public interface TextStyle : _TextStyle { }
    [ComImport, Guid("98AE19A3-4225-4A58-A1E2-C94F6F512584"), CoClass(typeof(TextStylesClass))]
    public interface TextStyles : _TextStyles { }
    [ComImport, Guid("457E99FF-20A3-4C48-9A19-0263571DCADE"), CoClass(typeof(ViewCameraParametersClass))]
    public interface ViewCameraParameters : _ViewCameraParameters { }
    [ComImport, Guid("792A338E-7796-11D5-A965-00508B4D8FED"), CoClass(typeof(ViewGroupClass))]
    public interface ViewGroup : _ViewGroup { }
    [ComImport, Guid("F9AD1517-77C0-11D5-A965-00508B4D8FED"), CoClass(typeof(ViewGroupsClass))]
    public interface ViewGroups : _ViewGroups { }
    /// <summary>
    /// __ViewsEvents_Event declares no members, so this extra base adds no callable member; the
    /// indexer of _Views yields View, whose only member is Rotation.
    /// </summary>
    [ComImport, Guid("D783112D-F1F3-11D4-A8EA-00508B4D8FED"), CoClass(typeof(ViewsClass))]
    public interface Views : _Views, __ViewsEvents_Event { }
    /// <summary>
    /// Application.ActiveWorkspace returns this type, which gives access to the
    /// configuration-variable members of _Workspace.
    /// </summary>
    [ComImport, Guid("56348F69-C7ED-4586-AAAC-18C12B109434"), CoClass(typeof(WorkspaceClass))]
    public interface Workspace : _Workspace { }

    /// <summary>
    /// Dual interfaces of the classes above whose own declarations are missing; no GUID stands
    /// for them, so they are plain interfaces with the members their classes show.
    /// </summary>
    public interface _ViewCameraParameters
    {
        /// <summary>
        /// Camera values are exposed as get_/set_ method pairs rather than C# properties. Each
        /// setter takes its Point3d by ref, so the caller must pass a variable, not a literal or a
        /// property.
        /// </summary>
        Point3d get_CameraPosition();
        void set_CameraPosition(ref Point3d pVal);
        Point3d get_CameraTarget();
        void set_CameraTarget(ref Point3d pVal);
        Point3d get_CameraUpVector();
        void set_CameraUpVector(ref Point3d pVal);
        void SetCameraScreenWindow(ref Point2d LowerLeft, ref Point2d UpperRight);
        /// <summary>
        /// This method returns void, so any result it produces can only come back through its two
        /// ref Point2d arguments.
        /// </summary>
        void GetCameraScreenWindow(ref Point2d LowerLeft, ref Point2d UpperRight);
    }
    public interface _ViewGroup
    {
        void Activate();
        void Delete();
    }
    public interface _ViewGroups : IEnumerable
    {
        /// <summary>
        /// The new modifier hides IEnumerable.GetEnumerator with the same signature, so foreach
        /// over a _ViewGroups reference binds to this declaration.
        /// </summary>
        new IEnumerator GetEnumerator();
        void Add(string Name, string Description);
        void Refresh();
    }
    public interface _Views : IEnumerable
    {
        new IEnumerator GetEnumerator();
        void Refresh();
        /// <summary>
        /// Read-only integer indexer; the collection declares no setter, so views cannot be
        /// replaced through it.
        /// </summary>
        View this[int Index] { get; }
    }
    /// <summary>
    /// The events of the Views collection (ComSourceInterfaces __ViewsEvents); none is used.
    /// </summary>
    public interface __ViewsEvents_Event { }
    public interface _Workspace
    {
        bool IsConfigurationVariableDefined(string ConfigurationVariableName);
        /// <summary>
        /// Expand defaults to true, so a call that passes only the name asks for the expanded
        /// value. ExpandConfigurationVariable below takes a whole expression instead of a variable
        /// name.
        /// </summary>
        string ConfigurationVariableValue(string ConfigurationVariableName, bool Expand = true);
        string ExpandConfigurationVariable(string Expression);
        /// <summary>
        /// The parameter is [Optional] with no default value given, so a C# caller that omits it
        /// passes default(bool), which is false.
        /// </summary>
        void AddConfigurationVariable(string ConfigurationVariableName, string ConfigurationVariableValue, [Optional] bool AlsoAddToUserConfigurationFile);
        void RemoveConfigurationVariable(string ConfigurationVariableName);
    }

    /// <summary>
    /// Types that 001 names with no declaration: a database linkage (a parameter of
    /// AddDatabaseLink) and the input that CadInputQueue.GetInput returns.
    /// </summary>
    public interface DatabaseLink { }
    public interface CadInputMessage
    {
        /// <summary>
        /// MsdCadInputType is numbered from 1, so a zero InputType matches none of its named
        /// members.
        /// </summary>
        MsdCadInputType InputType { get; }
        Point3d Point { get; }
    }
}
