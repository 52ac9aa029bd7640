// Part of the viewer control stand-in: its window. It shows the drawn document page on a grey
// ground at the control's Zoom, marks the selection, and turns mouse and keys on the page into the
// control's events.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace ViewerStandIn
{
    public class PageWindow : Panel
    {
        private const int PageMargin = 20;
        private readonly ViewPro viewer;

        public PageWindow(ViewPro viewer)
        {
            this.viewer = viewer;
            BackColor = Color.Gray;
            AutoScroll = true;
            DoubleBuffered = true;
            TabStop = true;
            AllowDrop = true;
        }

        private float dpi;

        /// <summary>Pixels a twip at 100%, read from the screen once.</summary>
        private float PixelsPerTwipAtFullSize
        {
            get
            {
                if (dpi == 0)
                {
                    using (Graphics g = CreateGraphics())
                    {
                        dpi = g.DpiX;
                    }
                }
                return dpi / ViewPro.Inch;
            }
        }

        /// <summary>Pixels a twip at the control's Zoom.</summary>
        internal float PixelsPerTwip
        {
            get { return PixelsPerTwipAtFullSize * viewer.Zoom / 100f; }
        }

        internal short FitZoom()
        {
            float perTwip = PixelsPerTwipAtFullSize;
            float fit = Math.Min((ClientSize.Width - 2 * PageMargin) / (viewer.PageWidth * perTwip),
                (ClientSize.Height - 2 * PageMargin) / (viewer.PageHeight * perTwip));
            return (short)Math.Max(1, Math.Floor(fit * 100));
        }

        internal void UpdateScrollSize()
        {
            float scale = PixelsPerTwip;
            AutoScrollMinSize = new Size((int)(viewer.PageWidth * scale) + 2 * PageMargin, (int)(viewer.PageHeight * scale) + 2 * PageMargin);
        }

        /// <summary>The page's top left corner in window pixels: centred when it fits, else scrolled.</summary>
        private PointF Origin(float scale)
        {
            float w = viewer.PageWidth * scale, h = viewer.PageHeight * scale;
            return new PointF(w + 2 * PageMargin < ClientSize.Width ? (ClientSize.Width - w) / 2 : PageMargin + AutoScrollPosition.X,
                h + 2 * PageMargin < ClientSize.Height ? (ClientSize.Height - h) / 2 : PageMargin + AutoScrollPosition.Y);
        }

        /// <summary>A window point in page twips.</summary>
        private Point ToPage(Point p)
        {
            float scale = PixelsPerTwip;
            PointF o = Origin(scale);
            return new Point((int)Math.Round((p.X - o.X) / scale), (int)Math.Round((p.Y - o.Y) / scale));
        }

        private Point pressedAt;
        private bool dragging;

        /// <summary>The control that has the mouse (the one pressed), or null.</summary>
        private static Control Pressed(Control parent)
        {
            return parent.Controls.Cast<Control>().Select(c => c.Capture ? c : Pressed(c)).FirstOrDefault(c => c != null);
        }

        /// <summary>Drags from the pressed control, as a control's drag does, until the release. Dropped on this
        /// window, DragAndDropMouseUp follows from OnDragDrop; dropped elsewhere, it follows here with flag 0.</summary>
        internal void StartDrop()
        {
            if ((Pressed(FindForm()) ?? this).DoDragDrop(viewer, DragDropEffects.Copy) == DragDropEffects.None)
            {
                viewer.Raise(s => s.DragAndDropMouseUp(0, 0, 0));
            }
        }

        protected override void OnDragEnter(DragEventArgs e)
        {
            e.Effect = DragDropEffects.Copy;
        }

        /// <summary>Raises DragAndDropMouseUp: flag 1 with page twips over the page, else 0.</summary>
        protected override void OnDragDrop(DragEventArgs e)
        {
            Point at = ToPage(PointToClient(new Point(e.X, e.Y)));
            bool over = at.X >= 0 && at.Y >= 0 && at.X <= viewer.PageWidth && at.Y <= viewer.PageHeight;
            viewer.Raise(s => s.DragAndDropMouseUp((short)(over ? 1 : 0), over ? at.X : 0, over ? at.Y : 0));
        }

        /// <summary>The topmost object under a page point, or null.</summary>
        private PageObject HitTest(Point page)
        {
            int slack = (int)(4 / PixelsPerTwip);
            return viewer.Objects.Reverse().FirstOrDefault(o =>
            {
                Rectangle r = PageRenderer.Bounds(o);
                r.Inflate(slack, slack);
                return r.Contains(page);
            });
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            Focus();
            base.OnMouseDown(e);
            Point page = ToPage(e.Location);
            PageObject hit = viewer.ObjectEdit ? HitTest(page) : null;
            if (viewer.ObjectEdit && e.Button == MouseButtons.Left)
            {
                if (hit == null || (ModifierKeys & Keys.Control) == 0 && !viewer.Selection.Contains(hit.Name))
                {
                    viewer.SelectObject("");
                }
                if (hit != null)
                {
                    viewer.SelectObject(hit.Name);
                }
                pressedAt = e.Location;
                dragging = hit != null;
            }
            viewer.Raise(s => s.MouseEvent(1, (short)(hit != null ? 1 : 0), page.X, page.Y));
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (!dragging)
            {
                return;
            }
            dragging = false;
            Point from = ToPage(pressedAt), to = ToPage(e.Location);
            if (Math.Abs(e.X - pressedAt.X) + Math.Abs(e.Y - pressedAt.Y) < 3)
            {
                return;
            }
            viewer.SaveUndo();
            foreach (PageObject o in viewer.Selection.Select(viewer.Find).ToList())
            {
                o.X += to.X - from.X;
                o.Y += to.Y - from.Y;
                viewer.Raise(s => s.ObjectPositionAfter(o.Name, o.X, o.Y, o.W, o.H));
            }
            viewer.UpdateDoc();
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            Point page = ToPage(e.Location);
            PageObject hit = viewer.ObjectEdit ? HitTest(page) : null;
            viewer.Raise(s => s.MouseEvent(5, (short)(hit != null ? 1 : 0), page.X, page.Y));
        }

        protected override bool IsInputKey(Keys keyData)
        {
            return true;
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            viewer.Raise(s => s.KeyEvent(0, (short)e.KeyCode, (short)((int)e.Modifiers >> 16), 1));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            float scale = PixelsPerTwip;
            PointF o = Origin(scale);
            Graphics g = e.Graphics;
            g.FillRectangle(Brushes.DimGray, o.X + 4, o.Y + 4, viewer.PageWidth * scale, viewer.PageHeight * scale);
            g.FillRectangle(Brushes.White, o.X, o.Y, viewer.PageWidth * scale, viewer.PageHeight * scale);
            g.TranslateTransform(o.X, o.Y);
            g.ScaleTransform(scale, scale);
            List<object> page = viewer.DocumentPage(1);
            if (page != null)
            {
                PageRenderer.Draw(g, page);
            }
            using (Pen pen = new Pen(ColorTranslator.FromOle((int)viewer.EditBoxColor), 2 / scale))
            {
                pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash;
                foreach (PageObject s in viewer.Selection.Select(viewer.Find).Where(s => s != null))
                {
                    Rectangle r = PageRenderer.Bounds(s);
                    r.Inflate((int)(3 / scale), (int)(3 / scale));
                    g.DrawRectangle(pen, r);
                }
            }
        }
    }
}
