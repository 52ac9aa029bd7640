// Stand-in for the viewer control (an ActiveX OCX that cannot be had), compiled into
// AxInterop.VIEWPR32Lib and created by the ActiveX host stand-in from its CLSID. It keeps the
// document the Designer edits for real (pages of objects, selection, copy buffer, undo), raises the
// control's events on its sinks and draws plainly on its window (PageWindow). Only the members that
// the Designer calls are here.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using VIEWPR32Lib;

namespace ViewerStandIn
{
    /// <summary>One object of a page, as the Designer adds and reads it.</summary>
    public class PageObject
    {
        public string Name, Data = "", Fmt = "", Attrib = "", AttribAfter = "";
        public short Type;
        public int X, Y, W, H;
        public Image Picture;

        public PageObject Clone()
        {
            return (PageObject)MemberwiseClone();
        }
    }

    /// <summary>The bound grid as drawn into a document page.</summary>
    public class GridMark
    {
        public int Width, Height;
        public short Columns, Rows;
        public enumPenStyle PenStyle;
    }

    [Guid("aa70c0c3-2d16-11d4-99dd-aad8c1f45126")]
    public partial class ViewPro
    {
        public const int Inch = 1440;

        private readonly PageWindow window;
        private readonly List<_DViewProEvents> sinks = new List<_DViewProEvents>();

        // The object pages as stored, the current page's objects and its 1-based index.
        private readonly List<List<PageObject>> pages = new List<List<PageObject>>();
        private List<PageObject> current = new List<PageObject>();
        private short pageIndex = 1;
        private readonly Stack<List<PageObject>> undo = new Stack<List<PageObject>>();
        private readonly List<string> selection = new List<string>();
        private string[] selectedArray = new string[0];
        private readonly List<KeyValuePair<string, PageObject>> memObjects = new List<KeyValuePair<string, PageObject>>();

        // The drawn document: each page a list of PageObject and GridMark entries.
        private readonly List<List<object>> document = new List<List<object>>();

        private enumPageSize pageSize = enumPageSize.PaperLetter;
        private int customWidth = 12240, customHeight = 15840;

        public ViewPro()
        {
            window = new PageWindow(this);
            Zoom = 100;
            GridHorz = 15;
            GridVert = 20;
            EditBoxColor = 0x808080;
        }

        public Control Window { get { return window; } }

        // The connection point: the host's ConnectionPointCookie advises its sink here.
        public int Advise(object sink)
        {
            sinks.Add((_DViewProEvents)sink);
            return sinks.Count;
        }

        public void Unadvise(object cookie)
        {
            sinks[(int)cookie - 1] = null;
        }

        internal void Raise(Action<_DViewProEvents> raise)
        {
            foreach (_DViewProEvents sink in sinks.ToArray())
            {
                if (sink != null)
                {
                    raise(sink);
                }
            }
        }

        // Settings kept for the callers that read them back or that drawing uses.
        public bool ObjectEdit { get; set; }
        public short PageAdvance { get; set; }
        public bool KeepAspect { get; set; }
        public bool MouseZoom { get; set; }
        public bool MouseScroll { get; set; }
        public uint EditBoxColor { get; set; }
        public enumObjectBorderStyle ObjectBorderStyle { get; set; }
        public uint ObjectBorderColor { get; set; }
        public uint ObjectBKColor { get; set; }
        public enumBackgroundMode BackgroundMode { get; set; }
        public enumPenStyle PenStyle { get; set; }
        public enumFillStyle FillStyle { get; set; }
        public string FilePath { get; set; }
        public short GridHorz { get; set; }
        public short GridVert { get; set; }
        public uint ForeColor { get; set; }
        public uint BackColor { get; set; }
        public enumObjectSelect ObjectSelect { get; set; }
        public enumPrintDialog PrintDialog { get; set; }

        // What GetObjectInfo, GetMemObjectInfo, GetMetaFileInfo and the file dialog hand back.
        public int X { get; set; }
        public int Y { get; set; }
        public int ObjectWidth { get; set; }
        public int ObjectHeight { get; set; }
        public string String { get; set; }
        public string TableFormat { get; set; }
        public string String2 { get; set; }
        public string String3 { get; set; }

        public short SetEditBoxInfo(string info)
        {
            return 1;
        }

        public short SetShiftDistance(int dx, int dy)
        {
            return 1;
        }

        public short Zoom
        {
            get { return zoom; }
            set
            {
                zoom = Math.Max((short)1, value);
                window.UpdateScrollSize();
            }
        }
        private short zoom;

        // Page size in twips: PageSize 1 to 13 as frmOptions lists them, 14 the custom size;
        // Landscape swaps width and height.
        private static readonly double[,] PaperInches =
        {
            { 8.5, 11 }, { 8.5, 14 }, { 7.5, 10.5 }, { 11, 17 }, { 17, 11 }, { 5.5, 8.5 }, { 8.5, 13 },
            { 297 / 25.4, 420 / 25.4 }, { 210 / 25.4, 297 / 25.4 }, { 148 / 25.4, 210 / 25.4 },
            { 250 / 25.4, 354 / 25.4 }, { 182 / 25.4, 257 / 25.4 }, { 215 / 25.4, 275 / 25.4 },
        };

        public enumPageSize PageSize
        {
            get { return pageSize; }
            set
            {
                pageSize = value;
                window.UpdateScrollSize();
            }
        }

        public enumOrientation Orientation { get; set; }

        private bool Landscape { get { return Orientation == enumOrientation.Landscape; } }

        private int PortraitSize(int i)
        {
            int n = (int)pageSize;
            if (n < 1 || n > 13)
            {
                return i == 0 ? customWidth : customHeight;
            }
            return (int)Math.Round(PaperInches[n - 1, i] * Inch);
        }

        public int PageWidth
        {
            get { return PortraitSize(Landscape ? 1 : 0); }
            set { if (Landscape) customHeight = value; else customWidth = value; }
        }

        public int PageHeight
        {
            get { return PortraitSize(Landscape ? 0 : 1); }
            set { if (Landscape) customWidth = value; else customHeight = value; }
        }

        /// <summary>A path as the Designer writes it (Windows separators, any case) for this machine: a part that
        /// is not there as written is the existing folder or file whose name matches it ignoring case, as on Windows.</summary>
        internal static string LocalPath(string path)
        {
            path = (path ?? "").Replace('\\', Path.DirectorySeparatorChar);
            if (path == "" || File.Exists(path) || Directory.Exists(path))
            {
                return path;
            }
            string folder = LocalPath(Path.GetDirectoryName(path)), name = Path.GetFileName(path);
            string look = folder == "" ? "." : folder;
            string match = Directory.Exists(look)
                ? Directory.EnumerateFileSystemEntries(look).Select(Path.GetFileName).FirstOrDefault(n => string.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                : null;
            return Path.Combine(folder, match ?? name);
        }

        // Object pages.
        public short ObjectPageIndex
        {
            get { return pageIndex; }
            set
            {
                pageIndex = value;
                current = pageIndex >= 1 && pageIndex <= pages.Count ? Copy(pages[pageIndex - 1]) : new List<PageObject>();
                selection.Clear();
                undo.Clear();
            }
        }

        private static List<PageObject> Copy(List<PageObject> objects)
        {
            return objects.Select(o => o.Clone()).ToList();
        }

        public void StoreCurrentPageObjects()
        {
            while (pages.Count < pageIndex)
            {
                pages.Add(new List<PageObject>());
            }
            pages[pageIndex - 1] = Copy(current);
        }

        public short GetObjectPageCount()
        {
            return (short)pages.Count;
        }

        /// <summary>Removes a stored page; when it is the current one, the page that now has its number is shown.</summary>
        public short RemoveObjectPage(short index)
        {
            if (index < 1 || index > pages.Count)
            {
                return 0;
            }
            pages.RemoveAt(index - 1);
            if (index == pageIndex)
            {
                ObjectPageIndex = (short)Math.Max(1, Math.Min(index, pages.Count));
            }
            else if (index < pageIndex)
            {
                pageIndex--;
            }
            return 1;
        }

        public short RemoveAllPageObjects()
        {
            pages.Clear();
            ObjectPageIndex = 1;
            return 1;
        }

        // Objects of the current page.
        internal IList<PageObject> Objects { get { return current; } }

        internal PageObject Find(string name)
        {
            return current.FirstOrDefault(o => string.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase));
        }

        internal void SaveUndo()
        {
            undo.Push(Copy(current));
        }

        public short GetObjectCount()
        {
            return (short)current.Count;
        }

        public short GetObjectIndex(string name)
        {
            return (short)(current.IndexOf(Find(name)) + 1);
        }

        public short SetObjectX(string name, int x)
        {
            PageObject o = Find(name);
            if (o == null)
            {
                return 0;
            }
            o.X = x;
            return 1;
        }

        public short SetObjectY(string name, int y)
        {
            PageObject o = Find(name);
            if (o == null)
            {
                return 0;
            }
            o.Y = y;
            return 1;
        }

        // Selection.
        internal IList<string> Selection { get { return selection; } }

        public short SelectObject(string name)
        {
            PageObject o = Find(name);
            if (string.IsNullOrEmpty(name))
            {
                selection.Clear();
            }
            else if (o != null && !selection.Contains(o.Name))
            {
                selection.Add(o.Name);
            }
            window.Invalidate();
            return 1;
        }

        // Drawing the document.
        public short TotalPages { get { return (short)document.Count; } }

        public short StartDoc()
        {
            document.Clear();
            document.Add(new List<object>());
            return 1;
        }

        public short NewPage()
        {
            document.Add(new List<object>());
            return 1;
        }

        public short EndDoc()
        {
            return 1;
        }

        internal List<object> DocumentPage(int page)
        {
            return page >= 1 && page <= document.Count ? document[page - 1] : null;
        }

        public short DrawCurrentPageObjects()
        {
            document[document.Count - 1].AddRange(current.Select(o => (object)o.Clone()));
            return 1;
        }

        public void DrawBoundGrid(short flag)
        {
            document[document.Count - 1].Add(new GridMark { Width = PageWidth, Height = PageHeight, Columns = GridHorz, Rows = GridVert, PenStyle = PenStyle });
        }

        public void UpdateDoc()
        {
            Raise(s => s.UpdateDocument());
        }

        public void Preview()
        {
            window.UpdateScrollSize();
            window.Invalidate();
        }

        /// <summary>Fits the whole page into the view and sets Zoom to the fit.</summary>
        public void CenterPage()
        {
            Zoom = window.FitZoom();
            window.AutoScrollPosition = Point.Empty;
        }
    }
}
