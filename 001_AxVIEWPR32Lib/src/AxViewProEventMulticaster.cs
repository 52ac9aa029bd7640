/*
 * Receives callbacks from the ViewPro COM control through the _DViewProEvents interface and turns
 * each one into a .NET event on the owning AxViewPro wrapper. Each callback packs its arguments
 * into a matching event-argument object, or into a plain EventArgs when it has no arguments. It
 * then passes that object to the parent's matching RaiseOn method, with the parent as sender. The
 * class holds no state apart from the parent reference set in the constructor, and it does nothing
 * until the COM side calls one of its methods. The methods are virtual, so a subclass can override
 * one callback to change how it is dispatched.
 */
using System;
using System.Windows.Forms;
using VIEWPR32Lib;

namespace AxVIEWPR32Lib
{
    /// <summary>
    /// This is the implementation class that takes the COM events and dispatches the callbacks
    /// to the user provided event handlers.  It includes a method for each
    /// event in the original COM class.  The method names match the original COM class.
    /// </summary>
    public class AxViewProEventMulticaster : _DViewProEvents
    {
        /// <summary>
        /// The wrapper that owns the .NET events. Every callback forwards to it and also uses it as
        /// the sender, so handlers receive the wrapper rather than this multicaster.
        /// </summary>
        private AxViewPro parent;

        /// <summary>
        /// The parent is stored as given. If it is null, each callback throws a
        /// NullReferenceException at its first use of parent.
        /// </summary>
        public AxViewProEventMulticaster(AxViewPro parent)
        {
            this.parent = parent;
        }
        /// <summary>
        /// Values go into the event object by position in the same order the COM callback supplies
        /// them, so reordering parameters here would silently swap page, name and filename.
        /// </summary>
        public virtual void NewPicture(int page, string name, string filename)
        {
            _DViewProEvents_NewPictureEvent evt = new _DViewProEvents_NewPictureEvent(page, name, filename);
            parent.RaiseOnNewPicture(parent, evt);
        }
        /// <summary>
        /// Key data arrives as 16-bit shorts and is handed on unchanged; nothing here converts
        /// keyChar to a char or to a Keys value.
        /// </summary>
        public virtual void KeyEvent(short eventType, short keyChar, short flag, short repeatCount)
        {
            _DViewProEvents_KeyEventEvent evt = new _DViewProEvents_KeyEventEvent(eventType, keyChar, flag, repeatCount);
            parent.RaiseOnKeyEvent(parent, evt);
        }
        /// <summary>
        /// The eight values describe two rectangles: x1, y1, w1, h1 first, then x2, y2, w2, h2.
        /// They keep that order in the event object.
        /// </summary>
        public virtual void MouseSelect(int x1, int y1, int w1, int h1, int x2, int y2, int w2, int h2)
        {
            _DViewProEvents_MouseSelectEvent evt = new _DViewProEvents_MouseSelectEvent(x1, y1, w1, h1, x2, y2, w2, h2);
            parent.RaiseOnMouseSelect(parent, evt);
        }
        /// <summary>
        /// This callback and UpdateDocument, PrintAbort, NewPrintJobAfter and NewPrintJob carry no
        /// COM arguments, so each one creates a fresh empty EventArgs instead of a typed argument
        /// object.
        /// </summary>
        public virtual void ScrollChange()
        {
            EventArgs evt = new EventArgs();
            parent.RaiseOnScrollChange(parent, evt);
        }
        public virtual void NewFont(string fontName)
        {
            _DViewProEvents_NewFontEvent evt = new _DViewProEvents_NewFontEvent(fontName);
            parent.RaiseOnNewFont(parent, evt);
        }
        public virtual void DragAndDropMouseUp(short flag, int x, int y)
        {
            _DViewProEvents_DragAndDropMouseUpEvent evt = new _DViewProEvents_DragAndDropMouseUpEvent(flag, x, y);
            parent.RaiseOnDragAndDropMouseUp(parent, evt);
        }
        public virtual void UpdateDocument()
        {
            EventArgs evt = new EventArgs();
            parent.RaiseOnUpdateDocument(parent, evt);
        }
        /// <summary>
        /// NewObjectAfter and NewObject take identical parameter lists but raise separate events
        /// through separate RaiseOn methods, so a handler attached to one never sees calls to the
        /// other.
        /// </summary>
        public virtual void NewObjectAfter(string name, short objectType, int x, int y, int w, int h, string data, string fmt)
        {
            _DViewProEvents_NewObjectAfterEvent evt = new _DViewProEvents_NewObjectAfterEvent(name, objectType, x, y, w, h, data, fmt);
            parent.RaiseOnNewObjectAfter(parent, evt);
        }
        public virtual void NewObject(string name, short objectType, int x, int y, int w, int h, string data, string fmt)
        {
            _DViewProEvents_NewObjectEvent evt = new _DViewProEvents_NewObjectEvent(name, objectType, x, y, w, h, data, fmt);
            parent.RaiseOnNewObject(parent, evt);
        }
        public virtual void PrintDialogAfter(string device, string info)
        {
            _DViewProEvents_PrintDialogAfterEvent evt = new _DViewProEvents_PrintDialogAfterEvent(device, info);
            parent.RaiseOnPrintDialogAfter(parent, evt);
        }
        public virtual void PrintAbort()
        {
            EventArgs evt = new EventArgs();
            parent.RaiseOnPrintAbort(parent, evt);
        }
        public virtual void ObjectPositionAfter(string name, int x, int y, int w, int h)
        {
            _DViewProEvents_ObjectPositionAfterEvent evt = new _DViewProEvents_ObjectPositionAfterEvent(name, x, y, w, h);
            parent.RaiseOnObjectPositionAfter(parent, evt);
        }
        public virtual void ScriptMessage(int msgID, string msg)
        {
            _DViewProEvents_ScriptMessageEvent evt = new _DViewProEvents_ScriptMessageEvent(msgID, msg);
            parent.RaiseOnScriptMessage(parent, evt);
        }
        /// <summary>
        /// Unlike NewTableCell, this RTF variant also carries the cell's position and size, plus
        /// pageNumRTF, all passed through in call order.
        /// </summary>
        public virtual void NewTableCellRTF(short row, short col, string cellText, int cellX, int cellY, int cellWidth, int cellHeight, short pageNumRTF)
        {
            _DViewProEvents_NewTableCellRTFEvent evt = new _DViewProEvents_NewTableCellRTFEvent(row, col, cellText, cellX, cellY, cellWidth, cellHeight, pageNumRTF);
            parent.RaiseOnNewTableCellRTF(parent, evt);
        }
        /// <summary>
        /// Like the table-cell RTF callback, this adds width, height, y and pageNumRTF to the line
        /// number and text that NewParagraphLine carries.
        /// </summary>
        public virtual void NewLineRTF(short lineNum, string lineText, int lineWidth, int lineHeight, int y, short pageNumRTF)
        {
            _DViewProEvents_NewLineRTFEvent evt = new _DViewProEvents_NewLineRTFEvent(lineNum, lineText, lineWidth, lineHeight, y, pageNumRTF);
            parent.RaiseOnNewLineRTF(parent, evt);
        }
        /// <summary>
        /// The before and after page callbacks each build their own argument type even though both
        /// carry only pageNum. A handler must therefore subscribe to each event separately.
        /// </summary>
        public virtual void NewPageAfter(short pageNum)
        {
            _DViewProEvents_NewPageAfterEvent evt = new _DViewProEvents_NewPageAfterEvent(pageNum);
            parent.RaiseOnNewPageAfter(parent, evt);
        }
        public virtual void NewPageBefore(short pageNum)
        {
            _DViewProEvents_NewPageBeforeEvent evt = new _DViewProEvents_NewPageBeforeEvent(pageNum);
            parent.RaiseOnNewPageBefore(parent, evt);
        }
        public virtual void MouseEvent(short eventType, short flag, int x, int y)
        {
            _DViewProEvents_MouseEventEvent evt = new _DViewProEvents_MouseEventEvent(eventType, flag, x, y);
            parent.RaiseOnMouseEvent(parent, evt);
        }
        /// <summary>
        /// The print-page pair follows the same before and after split as the display-page pair,
        /// with its own event types.
        /// </summary>
        public virtual void NewPrintPageAfter(short pageNum)
        {
            _DViewProEvents_NewPrintPageAfterEvent evt = new _DViewProEvents_NewPrintPageAfterEvent(pageNum);
            parent.RaiseOnNewPrintPageAfter(parent, evt);
        }
        public virtual void NewPrintPage(short pageNum)
        {
            _DViewProEvents_NewPrintPageEvent evt = new _DViewProEvents_NewPrintPageEvent(pageNum);
            parent.RaiseOnNewPrintPage(parent, evt);
        }
        public virtual void NewPrintJobAfter()
        {
            EventArgs evt = new EventArgs();
            parent.RaiseOnNewPrintJobAfter(parent, evt);
        }
        public virtual void NewPrintJob()
        {
            EventArgs evt = new EventArgs();
            parent.RaiseOnNewPrintJob(parent, evt);
        }
        public virtual void NewPolyPoint(short pointNum, int x, int y)
        {
            _DViewProEvents_NewPolyPointEvent evt = new _DViewProEvents_NewPolyPointEvent(pointNum, x, y);
            parent.RaiseOnNewPolyPoint(parent, evt);
        }
        public virtual void NewTableCell(short row, short col, string cellText)
        {
            _DViewProEvents_NewTableCellEvent evt = new _DViewProEvents_NewTableCellEvent(row, col, cellText);
            parent.RaiseOnNewTableCell(parent, evt);
        }
        public virtual void NewTableCellAfter(short row, short col, string cellText)
        {
            _DViewProEvents_NewTableCellAfterEvent evt = new _DViewProEvents_NewTableCellAfterEvent(row, col, cellText);
            parent.RaiseOnNewTableCellAfter(parent, evt);
        }
        public virtual void NewParagraphLine(short lineNum, string lineText)
        {
            _DViewProEvents_NewParagraphLineEvent evt = new _DViewProEvents_NewParagraphLineEvent(lineNum, lineText);
            parent.RaiseOnNewParagraphLine(parent, evt);
        }
        /// <summary>
        /// COM errors reach .NET code only as this event; the number and description travel inside
        /// the argument object, and nothing here throws.
        /// </summary>
        public virtual void Error(short number, string description)
        {
            _DViewProEvents_ErrorEvent evt = new _DViewProEvents_ErrorEvent(number, description);
            parent.RaiseOnError(parent, evt);
        }
    
    }
}
