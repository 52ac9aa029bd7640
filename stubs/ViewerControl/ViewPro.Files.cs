// Part of the viewer control stand-in: the file dialog, the object document (.vpd), the object
// script, the drawing script, metafile export and printing.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using VIEWPR32Lib;

namespace ViewerStandIn
{
    /// <summary>The object script: readable text, one object a line, its fields split by tabs.</summary>
    public static class ObjectScript
    {
        public const string Header = "# name\ttype\tx\ty\tw\th\tdata\tfmt\tattrib\tattribAfter";

        private static string Escape(string s)
        {
            return (s ?? "").Replace("\\", "\\\\").Replace("\t", "\\t").Replace("\r", "\\r").Replace("\n", "\\n");
        }

        private static string Unescape(string s)
        {
            StringBuilder b = new StringBuilder();
            for (int i = 0; i < s.Length; i++)
            {
                char c = s[i];
                if (c == '\\' && i + 1 < s.Length)
                {
                    char n = s[++i];
                    c = n == 't' ? '\t' : n == 'r' ? '\r' : n == 'n' ? '\n' : n;
                }
                b.Append(c);
            }
            return b.ToString();
        }

        public static string Line(PageObject o)
        {
            return string.Join("\t", new object[] { o.Name, o.Type, o.X, o.Y, o.W, o.H, o.Data, o.Fmt, o.Attrib, o.AttribAfter }.Select(v => Escape(Convert.ToString(v))));
        }

        /// <summary>The object of a line, or null for a comment or a line of another kind.</summary>
        public static PageObject Parse(string line)
        {
            string[] f = line.Split('\t');
            short type;
            if (line.StartsWith("#") || f.Length != 10 || !short.TryParse(f[1], out type))
            {
                return null;
            }
            return new PageObject
            {
                Name = Unescape(f[0]), Type = type, X = int.Parse(f[2]), Y = int.Parse(f[3]), W = int.Parse(f[4]), H = int.Parse(f[5]),
                Data = Unescape(f[6]), Fmt = Unescape(f[7]), Attrib = Unescape(f[8]), AttribAfter = Unescape(f[9]),
            };
        }

        public static IEnumerable<PageObject> Read(string file)
        {
            return File.ReadAllLines(file).Select(Parse).Where(o => o != null);
        }
    }

    public partial class ViewPro
    {
        private const string DocumentHeader = "# VPA object document";

        /// <summary>Open (-1) or save (0) dialog; the filter is "desc | pattern;|...||"; a name saved without an extension gets ext.
        /// Nonzero when a file was chosen, its path in String.</summary>
        public short ShowFileDialog(int open, string ext, string fileName, string filter)
        {
            string[] parts = (filter ?? "").TrimEnd('|').Split('|').Select(p => p.Trim().TrimEnd(';')).ToArray();
            using (FileDialog dialog = open != 0 ? (FileDialog)new OpenFileDialog() : new SaveFileDialog())
            {
                dialog.Filter = string.Join("|", parts);
                dialog.AddExtension = false;
                dialog.FileName = fileName;
                if (!string.IsNullOrEmpty(FilePath))
                {
                    dialog.InitialDirectory = LocalPath(FilePath);
                }
                if (dialog.ShowDialog(window) != DialogResult.OK)
                {
                    return 0;
                }
                String = open == 0 && !Path.HasExtension(dialog.FileName) ? dialog.FileName + "." + ext : dialog.FileName;
                return 1;
            }
        }

        /// <summary>Writes every stored page and its objects; a picture keeps its file as Data.</summary>
        public short SaveObjectDocument(string fileName)
        {
            List<string> lines = new List<string> { DocumentHeader, ObjectScript.Header };
            for (int p = 0; p < pages.Count; p++)
            {
                lines.Add("Page\t" + (p + 1));
                lines.AddRange(pages[p].Select(ObjectScript.Line));
            }
            File.WriteAllLines(LocalPath(fileName), lines);
            return 1;
        }

        /// <summary>Restores the pages of a .vpd, raising NewPicture for each picture, and shows page 1.</summary>
        public short LoadObjectDocument(string fileName)
        {
            string[] lines = File.ReadAllLines(LocalPath(fileName));
            if (lines.Length == 0 || lines[0] != DocumentHeader)
            {
                return 0;
            }
            pages.Clear();
            current = new List<PageObject>();
            foreach (string line in lines.Skip(1))
            {
                if (line.StartsWith("Page\t"))
                {
                    pages.Add(new List<PageObject>());
                }
                else if (ObjectScript.Parse(line) is PageObject o && pages.Count > 0)
                {
                    pages[pages.Count - 1].Add(o);
                }
            }
            for (int p = 0; p < pages.Count; p++)
            {
                foreach (PageObject o in pages[p].Where(o => o.Type == 7))
                {
                    picture = null;
                    Raise(s => s.NewPicture(p + 1, o.Name, o.Data));
                    o.Picture = TakePicture() ?? LoadPicture(o.Data);
                }
            }
            ObjectPageIndex = 1;
            return 1;
        }

        /// <summary>The object script of every stored page.</summary>
        public short SaveScript2(string fileName)
        {
            File.WriteAllLines(LocalPath(fileName), new[] { ObjectScript.Header }.Concat(pages.SelectMany(p => p).Select(ObjectScript.Line)));
            return 1;
        }

        /// <summary>The drawing commands of the drawn document, one a line.</summary>
        public short SaveScript(string fileName)
        {
            List<string> lines = new List<string>();
            for (int p = 0; p < document.Count; p++)
            {
                lines.Add(p == 0 ? "StartDoc" : "NewPage");
                foreach (object item in document[p])
                {
                    GridMark grid = item as GridMark;
                    lines.Add(grid != null
                        ? string.Join("\t", "DrawBoundGrid", grid.Columns, grid.Rows, grid.PenStyle)
                        : "DrawObject\t" + ObjectScript.Line((PageObject)item));
                }
            }
            lines.Add("EndDoc");
            File.WriteAllLines(LocalPath(fileName), lines);
            return 1;
        }

        private Bitmap RenderPage(List<object> page, float dpi)
        {
            float scale = dpi / Inch;
            Bitmap bitmap = new Bitmap((int)Math.Ceiling(PageWidth * scale), (int)Math.Ceiling(PageHeight * scale), PixelFormat.Format24bppRgb);
            using (Graphics g = Graphics.FromImage(bitmap))
            {
                g.Clear(Color.White);
                g.ScaleTransform(scale, scale);
                PageRenderer.Draw(g, page);
            }
            return bitmap;
        }

        /// <summary>Writes a drawn page as an Enhanced Metafile: a header, the page as one bitmap record, the end.</summary>
        public short ExportPage(string filePath, short page)
        {
            List<object> drawn = DocumentPage(page);
            if (drawn == null)
            {
                return 0;
            }
            using (Bitmap bitmap = RenderPage(drawn, 96))
            {
                File.WriteAllBytes(LocalPath(filePath), Emf.FromBitmap(bitmap, PageWidth, PageHeight));
            }
            return 1;
        }

        /// <summary>Prints the drawn pages first to last on the system printer, after the print dialog when PrintDialog asks for it.</summary>
        public short PrintPages(short startPage, short endPage)
        {
            using (PrintDocument print = new PrintDocument())
            {
                int next = Math.Max(1, (int)startPage);
                int last = Math.Min(document.Count, (int)endPage);
                if (next > last)
                {
                    return 0;
                }
                print.PrintPage += (sender, e) =>
                {
                    // One Graphics may serve the whole job: each page starts from no transform, in points.
                    e.Graphics.ResetTransform();
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    e.Graphics.ScaleTransform(72f / Inch, 72f / Inch);
                    PageRenderer.Draw(e.Graphics, document[next - 1]);
                    e.HasMorePages = ++next <= last;
                };
                if (PrintDialog != enumPrintDialog.PrintDlgNone)
                {
                    using (System.Windows.Forms.PrintDialog dialog = new System.Windows.Forms.PrintDialog { Document = print, UseEXDialog = true })
                    {
                        if (dialog.ShowDialog(window) != DialogResult.OK)
                        {
                            return 0;
                        }
                    }
                }
                print.Print();
            }
            return 1;
        }
    }

    /// <summary>Writes Enhanced Metafile records: libgdiplus cannot record a metafile.</summary>
    internal static class Emf
    {
        private const int SrcCopy = 0x00CC0020;

        public static byte[] FromBitmap(Bitmap bitmap, int widthTwips, int heightTwips)
        {
            int w = bitmap.Width, h = bitmap.Height, stride = (w * 3 + 3) & ~3;
            byte[] bits = new byte[stride * h];
            BitmapData data = bitmap.LockBits(new Rectangle(0, 0, w, h), ImageLockMode.ReadOnly, PixelFormat.Format24bppRgb);
            for (int y = 0; y < h; y++)
            {
                // A DIB runs bottom up.
                System.Runtime.InteropServices.Marshal.Copy(data.Scan0 + y * data.Stride, bits, (h - 1 - y) * stride, w * 3);
            }
            bitmap.UnlockBits(data);

            MemoryStream records = new MemoryStream();
            BinaryWriter r = new BinaryWriter(records);
            // EMR_STRETCHDIBITS with its BITMAPINFOHEADER and bits.
            r.Write(81); r.Write(80 + 40 + bits.Length);
            r.Write(0); r.Write(0); r.Write(w - 1); r.Write(h - 1);
            r.Write(0); r.Write(0); r.Write(0); r.Write(0); r.Write(w); r.Write(h);
            r.Write(80); r.Write(40); r.Write(120); r.Write(bits.Length);
            r.Write(0); r.Write(SrcCopy); r.Write(w); r.Write(h);
            r.Write(40); r.Write(w); r.Write(h); r.Write((short)1); r.Write((short)24);
            r.Write(0); r.Write(bits.Length); r.Write(0); r.Write(0); r.Write(0); r.Write(0);
            r.Write(bits);
            // EMR_EOF.
            r.Write(14); r.Write(20); r.Write(0); r.Write(16); r.Write(20);

            MemoryStream file = new MemoryStream();
            BinaryWriter f = new BinaryWriter(file);
            const int headerSize = 108;
            int mmWidth = (int)Math.Round(widthTwips * 25.4 / 1440), mmHeight = (int)Math.Round(heightTwips * 25.4 / 1440);
            // EMR_HEADER: bounds in device pixels, frame in hundredths of a millimetre.
            f.Write(1); f.Write(headerSize);
            f.Write(0); f.Write(0); f.Write(w - 1); f.Write(h - 1);
            f.Write(0); f.Write(0); f.Write(widthTwips * 2540 / 1440); f.Write(heightTwips * 2540 / 1440);
            f.Write(0x464D4520); f.Write(0x10000); f.Write(headerSize + (int)records.Length); f.Write(3);
            f.Write((short)1); f.Write((short)0); f.Write(0); f.Write(0); f.Write(0);
            f.Write(w); f.Write(h); f.Write(mmWidth); f.Write(mmHeight);
            f.Write(0); f.Write(0); f.Write(0);
            f.Write(mmWidth * 1000); f.Write(mmHeight * 1000);
            f.Write(records.ToArray());
            return file.ToArray();
        }
    }
}
