// Stand-in for MicroStation (the CAD host behind Bentley.Interop.MicroStationDGN), part 3 of 3:
// elements, their enumerators, text styles, patterns, cells of the attached library, and the
// output lines. An element line reads: kind, level, cell name, points, angle (degrees), scale,
// graphic group, line style, fill, pattern, text justification and height, and its text(s), e.g.
//   ustn add shape level=DRAFT_Text-1 points=(0,0) (0.8,-0.1333) (0.8,0.1333) (0,0) gg=3 filled
// "add" when it enters the model, "rewrite" when it is written again, "show" when an element
// not in the model is drawn. DrawToFile writes a blank PNG image of the given size.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.Linq;
using Bentley.Interop.MicroStationDGN;

namespace MicroStationStandIn
{
    public static class Out
    {
        public static void Line(string s) => Console.WriteLine("ustn " + s);
        public static string N(double v) => Math.Round(v, 4).ToString("0.####", CultureInfo.InvariantCulture);
        public static string P(Point3d p) => "(" + N(p.X) + "," + N(p.Y) + (p.Z != 0 ? "," + N(p.Z) : "") + ")";
        public static double AngleOf(Matrix3d m) => Math.Atan2(m.RowY.X, m.RowX.X);

        public static Matrix3d Rotation(MsdRotationAxis Axis, double Radians)
        {
            double c = Math.Cos(Radians), s = Math.Sin(Radians);
            Matrix3d m = new Matrix3d();
            m.RowX.X = m.RowY.Y = m.RowZ.Z = 1;
            if (Axis == MsdRotationAxis.msdRotationAxisX) { m.RowY.Y = m.RowZ.Z = c; m.RowY.Z = -s; m.RowZ.Y = s; }
            if (Axis == MsdRotationAxis.msdRotationAxisY) { m.RowX.X = m.RowZ.Z = c; m.RowX.Z = s; m.RowZ.X = -s; }
            if (Axis == MsdRotationAxis.msdRotationAxisZ) { m.RowX.X = m.RowY.Y = c; m.RowX.Y = -s; m.RowY.X = s; }
            return m;
        }
    }

    public class Elem : Part
    {
        public string Kind, Cell, Extra, PatternText;
        public List<Point3d> Points;
        public Lvl Lvl;
        public bool Filled;
        public double Angle, Scale = 1;
        public long Id;
        public Elem Parent;
        public readonly List<Elem> Children = new List<Elem>();
        TStyle style;

        public string Text { get; set; }
        public int GraphicGroup { get; set; }
        public LineStyle LineStyle { get; set; }
        public void let_Level(Level pVal) => Lvl = (Lvl)pVal;
        public long ID64 => Id;
        /// <summary>
        /// IsGraphical is always true in this stub, and IsTextNodeElement and IsTagElement are
        /// always false, whereas MicroStation reports each from the element's actual type.
        /// </summary>
        public bool IsGraphical => true;
        public bool IsTextElement => Kind == "text";
        public bool IsTextNodeElement => false;
        public bool IsTagElement => false;
        public bool IsCellElement => Kind == "cell";
        public TextElement AsTextElement => (TextElement)(object)this;
        public CellElement AsCellElement => (CellElement)(object)this;
        public Point3d Origin => Points[0];
        public TextStyle TextStyle => (style ?? (style = App.Make<TStyle>(typeof(TextStyle)))) as TextStyle;
        bool InModel => Id != 0 || Parent != null && Parent.InModel;

        public ElementEnumerator GetSubElements()
        {
            Enumr e = App.Make<Enumr>(typeof(ElementEnumerator));
            e.Items = Children.Cast<object>().ToList();
            return e as ElementEnumerator;
        }

        public void SetLevelRelative(Level Level)
        {
            let_Level(Level);
            Children.ForEach(c => c.let_Level(Level));
        }

        public void RotateAboutZ(ref Point3d Pivot, double Angle)
        {
            Point3d p = Pivot;
            double c = Math.Cos(Angle), s = Math.Sin(Angle);
            Points = Points.Select(q => new Point3d { X = p.X + (q.X - p.X) * c - (q.Y - p.Y) * s, Y = p.Y + (q.X - p.X) * s + (q.Y - p.Y) * c, Z = q.Z }).ToList();
            this.Angle += Angle;
            Children.ForEach(ch => ch.RotateAboutZ(ref p, Angle));
        }

        /// <summary>
        /// The Rotation argument is ignored here and only the pattern's text is kept, while
        /// MicroStation uses that matrix to orient the pattern.
        /// </summary>
        public void SetPattern(Pattern Pattern, ref Matrix3d Rotation) => PatternText = ((Pat)Pattern).Text;
        public void Rewrite() => Out.Line("rewrite " + Describe());

        public void Redraw(MsdDrawingMode DrawMode)
        {
            if (!InModel && DrawMode == MsdDrawingMode.msdDrawingModeNormal) Out.Line("show " + Describe());
        }

        /// <summary>
        /// Writes a plain white PNG of Width by Height whatever the element or DrawBackGround,
        /// unlike MicroStation, which renders the element into the image.
        /// </summary>
        public void DrawToFile(string FileName, int Width, int Height, bool DrawBackGround)
        {
            using (Bitmap b = new Bitmap(Width, Height))
            {
                using (Graphics g = Graphics.FromImage(b)) g.Clear(Color.White);
                b.Save(FileName, ImageFormat.Png);
            }
        }

        public string Describe()
        {
            string d = Kind + " level=" + Lvl.Name + (Cell != null ? " cell=" + Cell : "")
                + (Kind == "line" || Kind == "shape" ? " points=" : " at=") + string.Join(" ", Points.Select(Out.P)) + Extra;
            if (Math.Abs(Angle) > 1e-9) d += " angle=" + Out.N(Angle * 180 / Math.PI);
            if (Scale != 1) d += " scale=" + Out.N(Scale);
            if (GraphicGroup != 0) d += " gg=" + GraphicGroup;
            if (LineStyle != null) d += " style=" + ((Style)LineStyle).Name;
            if (Filled) d += " filled";
            if (PatternText != null) d += " pattern=" + PatternText;
            if (style != null) d += " just=" + style.Justification.ToString().Replace("msdTextJustification", "") + " height=" + Out.N(style.Height);
            foreach (string t in new[] { Text }.Concat(Children.Select(c => c.Text)).Where(t => t != null)) d += " text=\"" + t + "\"";
            return d;
        }
    }

    public class TStyle : Part
    {
        public MsdTextJustification Justification { get; set; } = MsdTextJustification.msdTextJustificationLeftBottom;
        public double Height { get; set; } = 1;
        public double Width { get; set; } = 1;
    }

    public class Pat : Part
    {
        public string Text;
    }

    /// <summary>Enumerates sub-elements or cells; Wrap casts Current to the type the interface names.</summary>
    public class Enumr : Part
    {
        public List<object> Items;
        int i = -1;
        public bool MoveNext() => ++i < Items.Count;
        public void Reset() => i = -1;
        public object Current => Items[i];
    }

    public class CellInfo : CellInformation
    {
        public string Name { get; set; }
        public bool IsShared => false;
    }
}
