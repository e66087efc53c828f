namespace Bentley.Interop.MicroStationDGN
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The application object, the root of the object graph. "new Application()" makes an
    /// ApplicationClass. No GUID stands for it in the repository, so these are plain interfaces
    /// with the members the programs call.
    /// </summary>
    [CoClass(typeof(ApplicationClass))]
    public interface Application : _Application { }
    public interface _Application
    {
        _CadInputQueue CadInputQueue { get; }
        _CommandState CommandState { get; }
        _Settings ActiveSettings { get; }
        _ModelReference ActiveModelReference { get; }
        DesignFile ActiveDesignFile { get; }
        Workspace ActiveWorkspace { get; }
        bool IsCellLibraryAttached { get; }
        void ShowCommand(string Command);
        void ShowError(string Error);
        int UpdateGraphicGroupNumber();
        void AttachCellLibrary(string CellLibraryName, MsdConversionMode ConvertFromV7 = MsdConversionMode.msdConversionModeDefault);
        CellInformationEnumerator GetCellInformationEnumerator(bool IncludeShared, bool IncludeFromLibrary);
        LineElement CreateLineElement1(_Element Template, Point3d[] Vertices);
        LineElement CreateLineElement2(_Element Template, ref Point3d StartPoint, ref Point3d EndPoint);
        ArcElement CreateArcElement2(_Element Template, ref Point3d Center, double PrimaryRadius, double SecondaryRadius, ref Matrix3d Rotation, double StartAngle, double SweepAngle);
        ShapeElement CreateShapeElement1(_Element Template, Point3d[] Vertices, MsdFillMode FillMode = MsdFillMode.msdFillModeUseActive);
        TextElement CreateTextElement1(_Element Template, string Text, ref Point3d Origin, ref Matrix3d Rotation);
        CellElement CreateCellElement2(string CellName, ref Point3d Origin, ref Point3d Scale, bool TrueScale, ref Matrix3d Rotation);
        CellElement CreateCellElement3(string CellName, ref Point3d Origin, bool TrueScale);
        CrossHatchPattern CreateCrossHatchPattern(double Space1, double Space2, double Angle1, double Angle2);
        AreaPattern CreateAreaPattern(double RowSpacing, double ColumnSpacing, double Angle, string Cell, double Scale);
        Matrix3d Matrix3dIdentity();
        Matrix3d Matrix3dFromAxisAndRotationAngle(MsdRotationAxis Axis, double Radians);
        Point3d Point3dFromXY(double X, double Y);
    }

    /// <summary>
    /// Interfaces the programs name whose dual interface stands in 001 but not the interface
    /// itself.
    /// </summary>
    public interface Element : _Element { }
    public interface LineElement : _LineElement { }
    public interface ArcElement : _ArcElement { }
    public interface ShapeElement : _ShapeElement { }
    public interface TextElement : _TextElement { }
    public interface TextNodeElement : _TextNodeElement { }
    public interface CellElement : _CellElement { }
    public interface TagElement : _TagElement { }
    public interface DesignFile : _DesignFile { }
    public interface Level : _Level { }

    /// <summary>
    /// A view of the design file (its rotation) and a cell of the attached library.
    /// </summary>
    public interface View : _View { }
    public interface _View
    {
        Matrix3d Rotation { get; }
    }
    public interface CellInformation : _CellInformation { }
    public interface _CellInformation
    {
        string Name { get; }
        bool IsShared { get; }
    }

    public enum MsdRotationAxis
    {
        msdRotationAxisX,
        msdRotationAxisY,
        msdRotationAxisZ,
    }
}
