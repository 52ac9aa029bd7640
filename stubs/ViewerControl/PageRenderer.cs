// Part of the viewer control stand-in: draws a document page with System.Drawing, in twips, each
// object as its kind (text in its font and colour, tables as a grid of cells, lines, rectangles,
// circles, ellipses, filled poly parts, pictures, erasers as blank areas) and the dotted grid.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using VIEWPR32Lib;

namespace ViewerStandIn
{
    public static class PageRenderer
    {
        /// <summary>The value of Key in an attribute string of "Key=Value" pairs split by ";", or null.</summary>
        private static string Attribute(string attrib, string key)
        {
            foreach (string pair in (attrib ?? "").Split(';'))
            {
                int eq = pair.IndexOf('=');
                if (eq > 0 && string.Equals(pair.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase))
                {
                    return pair.Substring(eq + 1).Trim().Trim('"');
                }
            }
            return null;
        }

        /// <summary>A colour written as RGB(r, g, b) or as an OLE colour number.</summary>
        private static Color ParseColor(string value, Color fallback)
        {
            if (value == null)
            {
                return fallback;
            }
            Match m = Regex.Match(value, @"RGB\s*\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)\s*\)", RegexOptions.IgnoreCase);
            if (m.Success)
            {
                return Color.FromArgb(int.Parse(m.Groups[1].Value) & 255, int.Parse(m.Groups[2].Value) & 255, int.Parse(m.Groups[3].Value) & 255);
            }
            int ole;
            return int.TryParse(value, out ole) ? ColorTranslator.FromOle(ole) : fallback;
        }

        /// <summary>The box an object covers; a table's is its rows and columns as drawn.</summary>
        public static Rectangle Bounds(PageObject o)
        {
            string[] rows = o.Type == 5 || o.Type == 6 ? TableRows(o) : new string[0];
            if (rows.Length > 0)
            {
                int[] widths = ColumnWidths(o);
                return new Rectangle(o.X, o.Y, rows.Max(row => row.Split('|').Select((cell, c) => ColumnWidth(widths, c)).Sum()), rows.Length * RowHeight(o, rows));
            }
            return Rectangle.FromLTRB(Math.Min(o.X, o.X + o.W), Math.Min(o.Y, o.Y + o.H), Math.Max(o.X, o.X + o.W), Math.Max(o.Y, o.Y + o.H));
        }

        private static Font TextFont(string attrib)
        {
            float points;
            if (!float.TryParse(Attribute(attrib, "FontSize"), NumberStyles.Float, CultureInfo.InvariantCulture, out points) || points <= 0)
            {
                points = 10;
            }
            FontStyle style = Attribute(attrib, "FontBold") is string b && b != "0" && b.Length > 0 ? FontStyle.Bold : FontStyle.Regular;
            string name = Attribute(attrib, "ObjectFontName") ?? FontFamily.GenericSansSerif.Name;
            // Twenty twips a point.
            return new Font(name, points * 20, style, GraphicsUnit.Pixel);
        }

        private static readonly Regex RtfCode = new Regex(@"\\([a-z]+)-?\d* ?", RegexOptions.IgnoreCase);

        /// <summary>Text in its font and colour; the RTF codes \qc (centred) and \ul (underlined) are applied, others dropped.</summary>
        private static void DrawText(Graphics g, PageObject o, string text, bool wrap)
        {
            string attrib = o.Attrib + ";" + o.AttribAfter;
            string[] codes = RtfCode.Matches(text).Cast<Match>().Select(m => m.Groups[1].Value).ToArray();
            text = RtfCode.Replace(text, "");
            StringFormat format = new StringFormat(wrap ? 0 : StringFormatFlags.NoWrap);
            if (codes.Contains("qc"))
            {
                format.Alignment = StringAlignment.Center;
            }
            Rectangle r = Bounds(o);
            using (Font font = TextFont(attrib))
            using (Brush brush = new SolidBrush(ParseColor(Attribute(attrib, "ForeColor"), Color.Black)))
            using (Pen pen = new Pen(brush, font.Size / 15))
            {
                g.DrawString(text, font, brush, r, format);
                if (codes.Contains("ul"))
                {
                    float width = Math.Min(r.Width, g.MeasureString(text, font).Width);
                    float x = format.Alignment == StringAlignment.Center ? r.X + (r.Width - width) / 2 : r.X;
                    g.DrawLine(pen, x, r.Y + font.Size * 1.1f, x + width, r.Y + font.Size * 1.1f);
                }
            }
        }

        private static string[] TableRows(PageObject o)
        {
            return o.Data.Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries);
        }

        private static int[] ColumnWidths(PageObject o)
        {
            return o.Fmt.Split('|').Select(w => int.TryParse(w.Trim(), out int n) ? n : 0).ToArray();
        }

        private static int ColumnWidth(int[] widths, int c)
        {
            return c < widths.Length && widths[c] > 0 ? widths[c] : Inch;
        }

        private static int RowHeight(PageObject o, string[] rows)
        {
            return Math.Max(o.H / rows.Length, 240);
        }

        private static void DrawTable(Graphics g, PageObject o, Pen pen)
        {
            string[] rows = TableRows(o);
            int[] widths = ColumnWidths(o);
            int rowHeight = rows.Length == 0 ? 0 : RowHeight(o, rows);
            bool border = Attribute(o.Attrib, "ObjectBorderStyle") != "0";
            for (int r = 0; r < rows.Length; r++)
            {
                string[] cells = rows[r].Split('|');
                int x = o.X;
                for (int c = 0; c < cells.Length; c++)
                {
                    int w = ColumnWidth(widths, c);
                    PageObject cell = new PageObject { X = x + 40, Y = o.Y + r * rowHeight + 20, W = w - 80, H = rowHeight - 40, Attrib = o.AttribAfter, AttribAfter = o.Attrib };
                    DrawText(g, cell, cells[c], false);
                    if (border)
                    {
                        g.DrawRectangle(pen, x, o.Y + r * rowHeight, w, rowHeight);
                    }
                    x += w;
                }
            }
        }

        private const int Inch = ViewPro.Inch;

        /// <summary>The points of a poly part: "x,y" pairs split by spaces, in thousandths of the object's box.</summary>
        private static PointF[] PolyPoints(PageObject o, string part)
        {
            return part.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries)
                .Select(p => p.Split(','))
                .Where(p => p.Length == 2)
                .Select(p => new PointF(o.X + o.W * float.Parse(p[0], CultureInfo.InvariantCulture) / 1000, o.Y + o.H * float.Parse(p[1], CultureInfo.InvariantCulture) / 1000))
                .ToArray();
        }

        private static Brush FillOf(string attrib)
        {
            string style = Attribute(attrib, "FillStyle");
            return style == null || style == "0" ? null : new SolidBrush(ParseColor(Attribute(attrib, "FillColor"), Color.Black));
        }

        private static void DrawObject(Graphics g, PageObject o)
        {
            string all = o.Attrib + ";" + o.AttribAfter;
            using (Pen pen = new Pen(ParseColor(Attribute(all, "ForeColor"), Color.Black), 0))
            using (Brush fill = FillOf(all))
            {
                Rectangle r = Bounds(o);
                switch (o.Type)
                {
                    case 1: case 4:
                        DrawText(g, o, o.Data, false);
                        break;
                    case 2:
                        DrawText(g, o, o.Data, true);
                        break;
                    case 5: case 6:
                        DrawTable(g, o, pen);
                        break;
                    case 7:
                        if (o.Picture != null)
                        {
                            g.DrawImage(o.Picture, r);
                        }
                        break;
                    case 8:
                        g.DrawLine(pen, o.X, o.Y, o.X + o.W, o.Y + o.H);
                        break;
                    case 9:
                        if (fill != null) g.FillRectangle(fill, r);
                        g.DrawRectangle(pen, r);
                        break;
                    case 10:
                        int d = Math.Min(r.Width, r.Height);
                        if (fill != null) g.FillEllipse(fill, r.X, r.Y, d, d);
                        g.DrawEllipse(pen, r.X, r.Y, d, d);
                        break;
                    case 11:
                        if (fill != null) g.FillEllipse(fill, r);
                        g.DrawEllipse(pen, r);
                        break;
                    case 15:
                        g.FillRectangle(Brushes.White, r);
                        break;
                    case 16:
                        string[] parts = o.Data.Split('|');
                        string[] attribs = o.Fmt.Split('|');
                        for (int i = 0; i < parts.Length; i++)
                        {
                            PointF[] points = PolyPoints(o, parts[i]);
                            if (points.Length < 3) continue;
                            using (Brush partFill = FillOf(i < attribs.Length ? attribs[i] : ""))
                            {
                                if (partFill != null) g.FillPolygon(partFill, points);
                            }
                            g.DrawPolygon(pen, points);
                        }
                        break;
                }
            }
        }

        private static DashStyle Dash(enumPenStyle style)
        {
            switch (style)
            {
                case enumPenStyle.Dash: return DashStyle.Dash;
                case enumPenStyle.Dot: return DashStyle.Dot;
                case enumPenStyle.DashDot: return DashStyle.DashDot;
                case enumPenStyle.DashDotDot: return DashStyle.DashDotDot;
                default: return DashStyle.Solid;
            }
        }

        private static void DrawGrid(Graphics g, GridMark grid)
        {
            using (Pen pen = new Pen(Color.Silver, 0) { DashStyle = Dash(grid.PenStyle) })
            {
                for (int c = 0; c <= grid.Columns; c++)
                {
                    g.DrawLine(pen, grid.Width * c / Math.Max(1, (int)grid.Columns), 0, grid.Width * c / Math.Max(1, (int)grid.Columns), grid.Height);
                }
                for (int r = 0; r <= grid.Rows; r++)
                {
                    g.DrawLine(pen, 0, grid.Height * r / Math.Max(1, (int)grid.Rows), grid.Width, grid.Height * r / Math.Max(1, (int)grid.Rows));
                }
            }
        }

        public static void Draw(Graphics g, IEnumerable<object> page)
        {
            foreach (object item in page)
            {
                if (item is GridMark grid)
                {
                    DrawGrid(g, grid);
                }
                else
                {
                    DrawObject(g, (PageObject)item);
                }
            }
        }
    }
}
