// Stand-in for MicroStation (the CAD host behind Bentley.Interop.MicroStationDGN), part 2 of 3:
// the application object and what hangs off it. "New Application" makes an ApplicationClass, a
// session held in memory: active settings, levels, the attached cell library and the elements
// added to the model. Each key-in received and each element added is written to standard output
// as one line starting "ustn ". GetInput reads points from standard input, one a line: "x y" for
// a data point, "reset" (or the end of input) for a reset. Configuration variables are answered
// from environment variables; USTN_LEVELS (names separated by ";") lists levels the design file
// starts with besides "Default". Cell libraries are text files: one cell a line, its name and
// then its text lines, separated by tabs; a library is looked for as named, then in the folders of
// MS_CELL (separated by ";") and beside the program. A cell is placed from the attached library,
// else from the libraries of MS_CELLLIST (files separated by ";", a name may hold wildcards).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using Bentley.Interop.MicroStationDGN;
using MicroStationStandIn;

namespace Bentley.Interop.MicroStationDGN
{
    public class ApplicationClass : Application
    {
        public readonly Settings Settings;
        public readonly List<Elem> Model = new List<Elem>();
        public readonly List<Lvl> LevelList = new List<Lvl>();
        public List<string[]> CellLibrary;
        int graphicGroup;
        long lastId;

        public ApplicationClass()
        {
            Settings = Make<Settings>(typeof(_Settings));
            foreach (string n in ("Default;" + Environment.GetEnvironmentVariable("USTN_LEVELS")).Split(';'))
                if (n.Trim() != "") NewLevel(n.Trim());
            Settings.Level = LevelList[0] as Level;
        }

        public T Make<T>(params Type[] interfaces) where T : Part, new()
        {
            T o = Wrap.New<T>(interfaces);
            o.App = this;
            return o;
        }

        public _CadInputQueue CadInputQueue => Make<Queue>(typeof(_CadInputQueue)) as _CadInputQueue;
        public _CommandState CommandState => (commandState ?? (commandState = Make<Commands>(typeof(_CommandState)))) as _CommandState;
        Commands commandState;
        public _Settings ActiveSettings => (_Settings)Settings;
        public _ModelReference ActiveModelReference => Make<ModelRef>(typeof(_ModelReference), typeof(_ElementCache)) as _ModelReference;
        public DesignFile ActiveDesignFile => Make<Design>(typeof(DesignFile)) as DesignFile;
        public Workspace ActiveWorkspace => Make<Config>(typeof(Workspace)) as Workspace;
        public bool IsCellLibraryAttached => CellLibrary != null;
        public void ShowCommand(string Command) { if (Command.Trim() != "") Out.Line("prompt: " + Command); }
        public void ShowError(string Error) { if (Error.Trim() != "") Out.Line("message: " + Error); }
        public int UpdateGraphicGroupNumber() => ++graphicGroup;
        public long NextId() => ++lastId;

        public Level NewLevel(string name)
        {
            Lvl l = Make<Lvl>(typeof(Level));
            l.Name = name;
            LevelList.Add(l);
            return l as Level;
        }

        public void AttachCellLibrary(string CellLibraryName, MsdConversionMode ConvertFromV7)
        {
            string name = Path.GetFileName(CellLibraryName.Replace('\\', Path.DirectorySeparatorChar));
            string path = new[] { CellLibraryName }
                .Concat((Environment.GetEnvironmentVariable("MS_CELL") ?? "").Split(';').Where(d => d != "").Select(d => Path.Combine(d, name)))
                .Concat(new[] { Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name) }).FirstOrDefault(File.Exists);
            if (path == null) throw new FileNotFoundException("Cell library not found: " + CellLibraryName);
            CellLibrary = Cells(path).ToList();
            Out.Line("attach cell library: " + path + " (" + CellLibrary.Count + " cells)");
        }

        static IEnumerable<string[]> Cells(string library) =>
            File.ReadAllLines(library).Where(l => l.Trim() != "").Select(l => l.Split('\t'));

        static IEnumerable<string[]> CellListCells() =>
            (Environment.GetEnvironmentVariable("MS_CELLLIST") ?? "").Split(';').Where(f => f.Trim() != "")
                .Select(f => Path.GetFullPath(f.Trim()))
                .SelectMany(f => Directory.Exists(Path.GetDirectoryName(f)) ? Directory.GetFiles(Path.GetDirectoryName(f), Path.GetFileName(f)) : new string[0])
                .SelectMany(Cells);

        /// <summary>
        /// IncludeShared and IncludeFromLibrary are ignored and only the cells of the attached
        /// library are listed, unlike MicroStation, which uses these flags to choose whether shared
        /// cells and library cells are included.
        /// </summary>
        public CellInformationEnumerator GetCellInformationEnumerator(bool IncludeShared, bool IncludeFromLibrary)
        {
            Enumr e = Make<Enumr>(typeof(CellInformationEnumerator));
            e.Items = (CellLibrary ?? new List<string[]>()).Select(c => (object)new CellInfo { Name = c[0] }).ToList();
            return e as CellInformationEnumerator;
        }

        Elem New(string kind, Point3d[] points, Type kindInterface, params Type[] more)
        {
            Elem e = Make<Elem>(new[] { typeof(Element), kindInterface }.Concat(more).ToArray());
            e.Kind = kind;
            e.Points = points.ToList();
            e.Lvl = (Lvl)Settings.Level;
            return e;
        }

        /// <summary>
        /// Template is ignored here and in the other Create methods of this stub, unlike
        /// MicroStation, where a template element supplies the symbology of the new element.
        /// </summary>
        public LineElement CreateLineElement1(_Element Template, Point3d[] Vertices) => New("line", Vertices, typeof(LineElement)) as LineElement;
        public LineElement CreateLineElement2(_Element Template, ref Point3d StartPoint, ref Point3d EndPoint) => New("line", new[] { StartPoint, EndPoint }, typeof(LineElement)) as LineElement;

        public ArcElement CreateArcElement2(_Element Template, ref Point3d Center, double PrimaryRadius, double SecondaryRadius, ref Matrix3d Rotation, double StartAngle, double SweepAngle)
        {
            Elem e = New("arc", new[] { Center }, typeof(ArcElement));
            e.Extra = " radii=" + Out.N(PrimaryRadius) + "," + Out.N(SecondaryRadius) + " start=" + Out.N(StartAngle) + " sweep=" + Out.N(SweepAngle);
            e.Angle = Out.AngleOf(Rotation);
            return e as ArcElement;
        }

        public ShapeElement CreateShapeElement1(_Element Template, Point3d[] Vertices, MsdFillMode FillMode)
        {
            Elem e = New("shape", Vertices, typeof(ShapeElement), typeof(ClosedElement));
            e.Filled = FillMode == MsdFillMode.msdFillModeFilled;
            return e as ShapeElement;
        }

        public TextElement CreateTextElement1(_Element Template, string Text, ref Point3d Origin, ref Matrix3d Rotation)
        {
            Elem e = New("text", new[] { Origin }, typeof(TextElement));
            e.Text = Text;
            e.Angle = Out.AngleOf(Rotation);
            return e as TextElement;
        }

        /// <summary>
        /// TrueScale is ignored and only the X part of Scale is kept, unlike MicroStation, which
        /// applies all three scale factors and uses TrueScale to adjust for differing units between
        /// library and model.
        /// </summary>
        public CellElement CreateCellElement2(string CellName, ref Point3d Origin, ref Point3d Scale, bool TrueScale, ref Matrix3d Rotation)
        {
            string[] cell = (CellLibrary ?? new List<string[]>()).Concat(CellListCells()).FirstOrDefault(c => c[0].Equals(CellName, StringComparison.OrdinalIgnoreCase));
            if (cell == null) throw new ArgumentException("Cell not found in the attached library or MS_CELLLIST: " + CellName);
            Elem e = New("cell", new[] { Origin }, typeof(CellElement));
            e.Cell = cell[0];
            e.Scale = Scale.X;
            e.Angle = Out.AngleOf(Rotation);
            foreach (string line in cell.Skip(1))
            {
                Elem t = New("text", new[] { Origin }, typeof(TextElement));
                t.Text = line;
                t.Parent = e;
                e.Children.Add(t);
            }
            return e as CellElement;
        }

        public CellElement CreateCellElement3(string CellName, ref Point3d Origin, bool TrueScale)
        {
            Point3d scale = Point3dFromXY(1, 1);
            scale.Z = 1;
            Matrix3d rotation = Matrix3dIdentity();
            return CreateCellElement2(CellName, ref Origin, ref scale, TrueScale, ref rotation);
        }

        public CrossHatchPattern CreateCrossHatchPattern(double Space1, double Space2, double Angle1, double Angle2)
        {
            Pat p = Make<Pat>(typeof(CrossHatchPattern), typeof(Pattern));
            p.Text = "crosshatch(" + string.Join(",", new[] { Space1, Space2, Angle1, Angle2 }.Select(Out.N)) + ")";
            return p as CrossHatchPattern;
        }

        public AreaPattern CreateAreaPattern(double RowSpacing, double ColumnSpacing, double Angle, string Cell, double Scale)
        {
            Pat p = Make<Pat>(typeof(AreaPattern), typeof(Pattern));
            p.Text = "area(" + Cell + "," + string.Join(",", new[] { RowSpacing, ColumnSpacing, Angle, Scale }.Select(Out.N)) + ")";
            return p as AreaPattern;
        }

        public Matrix3d Matrix3dIdentity() => Out.Rotation(MsdRotationAxis.msdRotationAxisZ, 0);
        public Matrix3d Matrix3dFromAxisAndRotationAngle(MsdRotationAxis Axis, double Radians) => Out.Rotation(Axis, Radians);

        public Point3d Point3dFromXY(double X, double Y) => new Point3d { X = X, Y = Y };
    }
}

namespace MicroStationStandIn
{
    /// <summary>A stand-in object of one session.</summary>
    public class Part
    {
        public ApplicationClass App;
    }

    public class Queue : Part
    {
        public void SendCommand(string Command, bool TreatLikeKeyboardInput) => Out.Line("command: " + Command);
        public void SendKeyin(string Keyin) => Out.Line("keyin: " + Keyin);
        /// <summary>
        /// ViewSpecifier and Qualifier are ignored in this stub, unlike MicroStation, which sends
        /// the point to the given view with the given qualifier.
        /// </summary>
        public void SendDataPoint(ref Point3d DataPoint, object ViewSpecifier, int Qualifier) => Out.Line("datapoint: " + Out.P(DataPoint));
        public void SendReset() => Out.Line("reset");

        /// <summary>
        /// The four input types are ignored and only data points or resets come back, unlike
        /// MicroStation, which waits for input of one of the requested types.
        /// </summary>
        public CadInputMessage GetInput(MsdCadInputType Type1, MsdCadInputType Type2, MsdCadInputType Type3, MsdCadInputType Type4)
        {
            for (string line; (line = Console.In.ReadLine()) != null; )
            {
                string[] w = line.Split(new[] { ' ', '\t', ',' }, StringSplitOptions.RemoveEmptyEntries);
                double[] v = w.Select(x => double.TryParse(x, NumberStyles.Float, CultureInfo.InvariantCulture, out double d) ? d : double.NaN).ToArray();
                if (w.Length == 1 && w[0].Equals("reset", StringComparison.OrdinalIgnoreCase)) break;
                if ((w.Length == 2 || w.Length == 3) && !v.Any(double.IsNaN))
                {
                    Input point = new Input { InputType = MsdCadInputType.msdCadInputTypeDataPoint, Point = new Point3d { X = v[0], Y = v[1], Z = w.Length == 3 ? v[2] : 0 } };
                    Out.Line("input: datapoint " + Out.P(point.Point));
                    return point;
                }
                if (w.Length > 0) Out.Line("input not understood (x y, or reset): " + line);
            }
            Out.Line("input: reset");
            return new Input { InputType = MsdCadInputType.msdCadInputTypeReset };
        }
    }

    public class Input : CadInputMessage
    {
        public MsdCadInputType InputType { get; set; }
        public Point3d Point { get; set; }
    }

    public class Commands : Part
    {
        public bool MessagesEnabled { get; set; } = true;
        public bool ErrorMessagesEnabled { get; set; } = true;
        /// <summary>
        /// The body is empty in this stub, unlike MicroStation, where this call starts the default
        /// command.
        /// </summary>
        public void StartDefaultCommand() { }
    }

    public class Settings : Part
    {
        public Point3d Scale { get; set; } = new Point3d { X = 1, Y = 1, Z = 1 };
        public double Angle { get; set; }
        public bool GraphicGroupLockEnabled { get; set; }
        public Level Level { get; set; }
        public int Color { get; set; }
    }

    public class ModelRef : Part
    {
        public bool IsActive => true;
        public _ElementCache GraphicalElementCache => this as _ElementCache;

        public void AddElement(_Element Element)
        {
            Elem e = (Elem)Element;
            e.Id = App.NextId();
            App.Model.Add(e);
            Out.Line("add " + e.Describe());
        }

        public _Element GetLastValidElement()
        {
            if (App.Model.Count == 0) throw new InvalidOperationException("The model holds no element.");
            return App.Model[App.Model.Count - 1] as _Element;
        }
    }

    public class Design : Part
    {
        public _Levels Levels => Make<LevelsList>(typeof(_Levels)) as _Levels;
        public LineStyles LineStyles => Make<StyleList>(typeof(LineStyles)) as LineStyles;
        public Views Views => Make<ViewList>(typeof(Views)) as Views;
        public TagSets TagSets => Make<TagSetList>(typeof(TagSets)) as TagSets;
        T Make<T>(Type i) where T : Part, new() => App.Make<T>(i);

        public Level AddNewLevel(string LevelName)
        {
            Out.Line("add level " + LevelName);
            return App.NewLevel(LevelName);
        }
    }

    public class Lvl : Part
    {
        public string Name;
        public int ElementColor { get; set; }
    }

    public class LevelsList : Part
    {
        public Level this[object IndexOrName] =>
            (App.LevelList.FirstOrDefault(l => l.Name.Equals(IndexOrName.ToString(), StringComparison.OrdinalIgnoreCase))
            ?? throw new ArgumentException("Level not found: " + IndexOrName)) as Level;
    }

    public class StyleList : Part
    {
        public LineStyle this[object IndexOrName]
        {
            get
            {
                Style s = App.Make<Style>(typeof(LineStyle));
                s.Name = IndexOrName.ToString();
                return s as LineStyle;
            }
        }
    }

    public class Style : Part
    {
        public string Name;
    }

    public class ViewList : Part
    {
        /// <summary>
        /// Index is ignored and every view comes back unrotated, unlike MicroStation, where each
        /// view reports its own rotation.
        /// </summary>
        public View this[int Index] => new ViewRotation();
    }

    public class ViewRotation : View
    {
        public Matrix3d Rotation => Out.Rotation(MsdRotationAxis.msdRotationAxisZ, 0);
    }

    public class TagSetList : Part
    {
        /// <summary>
        /// Every name throws, because this stub keeps no tag sets, unlike MicroStation, which
        /// returns a tag set defined in the design file.
        /// </summary>
        public TagSet this[object IndexOrName] => throw new ArgumentException("Tag set not found: " + IndexOrName);
    }

    public class Config : Part
    {
        /// <summary>
        /// Expand is ignored in this stub, unlike MicroStation, where true expands variable
        /// references inside the value.
        /// </summary>
        public string ConfigurationVariableValue(string ConfigurationVariableName, bool Expand) =>
            Environment.GetEnvironmentVariable(ConfigurationVariableName)
            ?? throw new ArgumentException("Configuration variable not defined: " + ConfigurationVariableName);
    }
}
