/*
 * Wraps an ActiveX control in a Windows Forms AxHost so managed code can call the control's
 * drawing and document methods and receive its events. Outgoing calls go through the ocx field.
 * AttachInterfaces fills that field from GetOcx, and each forwarding method throws
 * InvalidActiveXStateException while it is still null; otherwise it returns the control's short
 * result unchanged. Incoming events go the other way: CreateSink connects an
 * AxViewProEventMulticaster to the control's _DViewProEvents connection point, and the internal
 * RaiseOn methods hand a sender and an argument object to the handler stored in the matching
 * field. The argument classes and delegates below only carry that data.
 */
#pragma warning disable 1591

namespace AxVIEWPR32Lib {
    
    
    public partial class AxViewPro : System.Windows.Forms.AxHost {

        /// <summary>
        /// Passes the four coordinates through in the order given and returns the control's short
        /// status. The null check turns a call made before attachment, or after AttachInterfaces
        /// failed, into InvalidActiveXStateException naming this method as a MethodInvoke, rather
        /// than a NullReferenceException.
        /// </summary>
        public virtual short DrawRoundRect(int x2, int y2, int x3, int y3) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawRoundRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawRoundRect(x2, y2, x3, y3);
        }
        
        /// <summary>
        /// Takes a single point pair and adds no validation, scaling or clamping of its own, so any
        /// range rules for x and y belong to the control.
        /// </summary>
        public virtual short DrawEllipse(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawEllipse", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawEllipse(x, y);
        }
        
        /// <summary>
        /// Uses the same forwarding pattern as DrawEllipse. The string given to the exception is
        /// this method's own name, so a failure can be traced to the call that caused it.
        /// </summary>
        public virtual short DrawRectangle(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawRectangle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawRectangle(x, y);
        }
        
        /// <summary>
        /// Unlike DrawLine, both end points go in one call. The four values pass through as x1, y1,
        /// x2, y2, with no swapping to put the smaller coordinate first.
        /// </summary>
        public virtual short DrawLine2(int x1, int y1, int x2, int y2) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawLine2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawLine2(x1, y1, x2, y2);
        }
        
        /// <summary>
        /// Takes one point, like DrawRectangle and DrawEllipse. The exception names DrawLine, so a
        /// failure here can be told apart from one in DrawLine2.
        /// </summary>
        public virtual short DrawLine(int x, int y) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawLine", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawLine(x, y);
        }
        
        /// <summary>
        /// Has no parameters, so the wrapper contributes only the attachment check and relays the
        /// control's return value.
        /// </summary>
        public virtual short DrawPixel() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawPixel", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawPixel();
        }
        
        /// <summary>
        /// StartDoc, NewPage and EndDoc are independent forwarders. Nothing in this class tracks or
        /// enforces an order between them, so any sequencing rule is left to the control and its
        /// caller.
        /// </summary>
        public virtual short NewPage() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("NewPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.NewPage();
        }
        
        /// <summary>
        /// Relays the control's short result without interpreting it. A caller that needs to know
        /// whether the document closed must inspect that value itself.
        /// </summary>
        public virtual short EndDoc() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EndDoc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EndDoc();
        }
        
        /// <summary>
        /// Checks ocx like the drawing methods, so starting a document before the control is
        /// attached fails with InvalidActiveXStateException.
        /// </summary>
        public virtual short StartDoc() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartDoc", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartDoc();
        }
        
        /// <summary>
        /// Creates the multicaster with a reference to this host, then registers it on the
        /// control's event interface; the cookie is kept so DetachSink can undo the connection. The
        /// catch swallows any exception, for example a null ocx. In that case method calls can
        /// still work once ocx is set, but no events are delivered.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxViewProEventMulticaster(this);
                // ConnectionPointCookie needs the sink to implement the interface named by this
                // type. If it does not, the constructor throws and the empty catch absorbs the
                // failure.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(VIEWPR32Lib._DViewProEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Disconnects the connection made in CreateSink, so the control stops calling the
        /// multicaster. If CreateSink never stored a cookie, the exception from calling Disconnect
        /// on null is swallowed like any other.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts the object returned by GetOcx to the _DViewPro interface and stores it in ocx, the
        /// field each forwarding method checks. A failed cast is swallowed and ocx keeps its
        /// earlier value. From a null start, later calls therefore fail with
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((VIEWPR32Lib._DViewPro)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Each RaiseOn method follows one pattern: if no handler is subscribed to the matching
        /// field, it does nothing; otherwise it invokes the handler with the sender and argument
        /// object unchanged. Handlers run synchronously inside this call, so an exception thrown by
        /// a handler propagates back to whoever called RaiseOn.
        /// </summary>
        internal void RaiseOnNewPicture(object sender, _DViewProEvents_NewPictureEvent e) {
            if ((this._DViewProEvents_NewPictureEvent != null)) {
                this._DViewProEvents_NewPictureEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Key data arrives as the control's short values. No conversion to Windows Forms key types
        /// happens here or in the argument class.
        /// </summary>
        internal void RaiseOnKeyEvent(object sender, _DViewProEvents_KeyEventEvent e) {
            if ((this._DViewProEvents_KeyEventEvent != null)) {
                this._DViewProEvents_KeyEventEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards both coordinate groups of the selection in one argument object. The handler
        /// receives eight separate ints rather than Rectangle values.
        /// </summary>
        internal void RaiseOnMouseSelect(object sender, _DViewProEvents_MouseSelectEvent e) {
            if ((this._DViewProEvents_MouseSelectEvent != null)) {
                this._DViewProEvents_MouseSelectEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Uses plain System.EventArgs, so handlers get nothing beyond the sender. The same holds
        /// for UpdateDocument, PrintAbort, NewPrintJob and NewPrintJobAfter.
        /// </summary>
        internal void RaiseOnScrollChange(object sender, System.EventArgs e) {
            if ((this._DViewProEvents_ScrollChangeEvent != null)) {
                this._DViewProEvents_ScrollChangeEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewFont(object sender, _DViewProEvents_NewFontEvent e) {
            if ((this._DViewProEvents_NewFontEvent != null)) {
                this._DViewProEvents_NewFontEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The flag and position are forwarded as received; nothing here checks that x and y fall
        /// inside the control's client area.
        /// </summary>
        internal void RaiseOnDragAndDropMouseUp(object sender, _DViewProEvents_DragAndDropMouseUpEvent e) {
            if ((this._DViewProEvents_DragAndDropMouseUpEvent != null)) {
                this._DViewProEvents_DragAndDropMouseUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnUpdateDocument(object sender, System.EventArgs e) {
            if ((this._DViewProEvents_UpdateDocumentEvent != null)) {
                this._DViewProEvents_UpdateDocumentEvent(sender, e);
            }
        }
        
        /// <summary>
        /// NewObjectAfter and NewObject have separate handler fields and argument types. A
        /// subscriber to one receives nothing from the other, even though the two payloads have
        /// identical fields.
        /// </summary>
        internal void RaiseOnNewObjectAfter(object sender, _DViewProEvents_NewObjectAfterEvent e) {
            if ((this._DViewProEvents_NewObjectAfterEvent != null)) {
                this._DViewProEvents_NewObjectAfterEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewObject(object sender, _DViewProEvents_NewObjectEvent e) {
            if ((this._DViewProEvents_NewObjectEvent != null)) {
                this._DViewProEvents_NewObjectEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the device and info strings to the handler as they are. Any parsing of info is
        /// the handler's job.
        /// </summary>
        internal void RaiseOnPrintDialogAfter(object sender, _DViewProEvents_PrintDialogAfterEvent e) {
            if ((this._DViewProEvents_PrintDialogAfterEvent != null)) {
                this._DViewProEvents_PrintDialogAfterEvent(sender, e);
            }
        }
        
        internal void RaiseOnPrintAbort(object sender, System.EventArgs e) {
            if ((this._DViewProEvents_PrintAbortEvent != null)) {
                this._DViewProEvents_PrintAbortEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Carries the object's name and new bounds. Like the other RaiseOn methods, this one is a
        /// no-op when nothing is subscribed.
        /// </summary>
        internal void RaiseOnObjectPositionAfter(object sender, _DViewProEvents_ObjectPositionAfterEvent e) {
            if ((this._DViewProEvents_ObjectPositionAfterEvent != null)) {
                this._DViewProEvents_ObjectPositionAfterEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The message id and text reach the handler unchanged; this class attaches no meaning to
        /// msgID.
        /// </summary>
        internal void RaiseOnScriptMessage(object sender, _DViewProEvents_ScriptMessageEvent e) {
            if ((this._DViewProEvents_ScriptMessageEvent != null)) {
                this._DViewProEvents_ScriptMessageEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The RTF table-cell event carries position and size as well as text, unlike NewTableCell,
        /// which carries only row, column and text.
        /// </summary>
        internal void RaiseOnNewTableCellRTF(object sender, _DViewProEvents_NewTableCellRTFEvent e) {
            if ((this._DViewProEvents_NewTableCellRTFEvent != null)) {
                this._DViewProEvents_NewTableCellRTFEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewLineRTF(object sender, _DViewProEvents_NewLineRTFEvent e) {
            if ((this._DViewProEvents_NewLineRTFEvent != null)) {
                this._DViewProEvents_NewLineRTFEvent(sender, e);
            }
        }
        
        /// <summary>
        /// NewPageBefore and NewPageAfter use separate fields. A handler on one does not observe
        /// the other, so code needing both must subscribe twice.
        /// </summary>
        internal void RaiseOnNewPageAfter(object sender, _DViewProEvents_NewPageAfterEvent e) {
            if ((this._DViewProEvents_NewPageAfterEvent != null)) {
                this._DViewProEvents_NewPageAfterEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewPageBefore(object sender, _DViewProEvents_NewPageBeforeEvent e) {
            if ((this._DViewProEvents_NewPageBeforeEvent != null)) {
                this._DViewProEvents_NewPageBeforeEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Mouse events keep the control's eventType and flag codes as shorts. No mapping to
        /// MouseEventArgs or MouseButtons is made here.
        /// </summary>
        internal void RaiseOnMouseEvent(object sender, _DViewProEvents_MouseEventEvent e) {
            if ((this._DViewProEvents_MouseEventEvent != null)) {
                this._DViewProEvents_MouseEventEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewPrintPageAfter(object sender, _DViewProEvents_NewPrintPageAfterEvent e) {
            if ((this._DViewProEvents_NewPrintPageAfterEvent != null)) {
                this._DViewProEvents_NewPrintPageAfterEvent(sender, e);
            }
        }
        
        /// <summary>
        /// NewPrintPage and NewPrintPageAfter each pass only a page number and are raised
        /// independently of NewPage and NewPageAfter.
        /// </summary>
        internal void RaiseOnNewPrintPage(object sender, _DViewProEvents_NewPrintPageEvent e) {
            if ((this._DViewProEvents_NewPrintPageEvent != null)) {
                this._DViewProEvents_NewPrintPageEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewPrintJobAfter(object sender, System.EventArgs e) {
            if ((this._DViewProEvents_NewPrintJobAfterEvent != null)) {
                this._DViewProEvents_NewPrintJobAfterEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewPrintJob(object sender, System.EventArgs e) {
            if ((this._DViewProEvents_NewPrintJobEvent != null)) {
                this._DViewProEvents_NewPrintJobEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards one point at a time with its index. A handler that needs the whole polyline
        /// must collect the points itself.
        /// </summary>
        internal void RaiseOnNewPolyPoint(object sender, _DViewProEvents_NewPolyPointEvent e) {
            if ((this._DViewProEvents_NewPolyPointEvent != null)) {
                this._DViewProEvents_NewPolyPointEvent(sender, e);
            }
        }
        
        internal void RaiseOnNewTableCell(object sender, _DViewProEvents_NewTableCellEvent e) {
            if ((this._DViewProEvents_NewTableCellEvent != null)) {
                this._DViewProEvents_NewTableCellEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The cell event and its After counterpart share a payload shape but use distinct types,
        /// so their handlers are not interchangeable.
        /// </summary>
        internal void RaiseOnNewTableCellAfter(object sender, _DViewProEvents_NewTableCellAfterEvent e) {
            if ((this._DViewProEvents_NewTableCellAfterEvent != null)) {
                this._DViewProEvents_NewTableCellAfterEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raised with a line number and its text only; no geometry accompanies paragraph lines,
        /// unlike NewLineRTF.
        /// </summary>
        internal void RaiseOnNewParagraphLine(object sender, _DViewProEvents_NewParagraphLineEvent e) {
            if ((this._DViewProEvents_NewParagraphLineEvent != null)) {
                this._DViewProEvents_NewParagraphLineEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Errors from the control reach managed code only through this handler. With no subscriber
        /// the call does nothing, so the error is neither thrown nor logged here.
        /// </summary>
        internal void RaiseOnError(object sender, _DViewProEvents_ErrorEvent e) {
            if ((this._DViewProEvents_ErrorEvent != null)) {
                this._DViewProEvents_ErrorEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPictureEvent
    ///</summary>
    public class _DViewProEvents_NewPictureEvent {
        
        /// <summary>
        /// The argument classes expose public mutable fields rather than properties and do not
        /// derive from EventArgs. A handler can read or overwrite them directly.
        /// </summary>
        public int page;

        public string name;

        public string filename;
        
        /// <summary>
        /// Copies each argument into the field of the same name with no checks, so a null name or
        /// filename stays null.
        /// </summary>
        public _DViewProEvents_NewPictureEvent(int page, string name, string filename) {
            this.page = page;
            this.name = name;
            this.filename = filename;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_KeyEventEvent
    ///</summary>
    public class _DViewProEvents_KeyEventEvent {
        
        public short eventType;

        /// <summary>
        /// keyChar is a short, not a char, so a handler must cast it. For example, 65 cast to char
        /// gives 'A'; negative values have no such char.
        /// </summary>
        public short keyChar;

        public short flag;

        public short repeatCount;
        
        /// <summary>
        /// Stores all four shorts without range checks; each is limited to -32768 through 32767 by
        /// its type.
        /// </summary>
        public _DViewProEvents_KeyEventEvent(short eventType, short keyChar, short flag, short repeatCount) {
            this.eventType = eventType;
            this.keyChar = keyChar;
            this.flag = flag;
            this.repeatCount = repeatCount;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_MouseSelectEvent
    ///</summary>
    public class _DViewProEvents_MouseSelectEvent {
        
        /// <summary>
        /// The first of two x, y, w, h groups; x2, y2, w2 and h2 form the second group, in the same
        /// order.
        /// </summary>
        public int x1;

        public int y1;

        public int w1;

        public int h1;

        public int x2;

        public int y2;

        public int w2;

        public int h2;
        
        /// <summary>
        /// Assigns all eight ints in parameter order. A caller that swaps w and h, or the two
        /// groups, gets no error, only wrong data.
        /// </summary>
        public _DViewProEvents_MouseSelectEvent(int x1, int y1, int w1, int h1, int x2, int y2, int w2, int h2) {
            this.x1 = x1;
            this.y1 = y1;
            this.w1 = w1;
            this.h1 = h1;
            this.x2 = x2;
            this.y2 = y2;
            this.w2 = w2;
            this.h2 = h2;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewFontEvent
    ///</summary>
    public class _DViewProEvents_NewFontEvent {
        
        public string fontName;
        
        /// <summary>
        /// Stores fontName as given; an empty or null name is kept as is.
        /// </summary>
        public _DViewProEvents_NewFontEvent(string fontName) {
            this.fontName = fontName;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_DragAndDropMouseUpEvent
    ///</summary>
    public class _DViewProEvents_DragAndDropMouseUpEvent {
        
        public short flag;

        public int x;

        public int y;
        
        /// <summary>
        /// flag is a short while x and y are ints, matching the order of the constructor
        /// parameters.
        /// </summary>
        public _DViewProEvents_DragAndDropMouseUpEvent(short flag, int x, int y) {
            this.flag = flag;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewObjectAfterEvent
    ///</summary>
    public class _DViewProEvents_NewObjectAfterEvent {
        
        public string name;

        /// <summary>
        /// objectType is a short code passed through from the control; this class defines no
        /// constants for its values.
        /// </summary>
        public short objectType;

        public int x;

        public int y;

        public int w;

        public int h;

        public string data;

        public string fmt;
        
        /// <summary>
        /// Copies all eight values without validation, so w and h may be zero or negative if the
        /// control reports them that way.
        /// </summary>
        public _DViewProEvents_NewObjectAfterEvent(string name, short objectType, int x, int y, int w, int h, string data, string fmt) {
            this.name = name;
            this.objectType = objectType;
            this.x = x;
            this.y = y;
            this.w = w;
            this.h = h;
            this.data = data;
            this.fmt = fmt;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewObjectEvent
    ///</summary>
    public class _DViewProEvents_NewObjectEvent {
        
        public string name;

        public short objectType;

        public int x;

        public int y;

        public int w;

        public int h;

        public string data;

        public string fmt;
        
        /// <summary>
        /// Same layout as the After variant, but a separate type, so one handler delegate cannot
        /// accept both.
        /// </summary>
        public _DViewProEvents_NewObjectEvent(string name, short objectType, int x, int y, int w, int h, string data, string fmt) {
            this.name = name;
            this.objectType = objectType;
            this.x = x;
            this.y = y;
            this.w = w;
            this.h = h;
            this.data = data;
            this.fmt = fmt;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_PrintDialogAfterEvent
    ///</summary>
    public class _DViewProEvents_PrintDialogAfterEvent {
        
        public string device;

        public string info;
        
        /// <summary>
        /// Both strings are stored unchecked and may be null.
        /// </summary>
        public _DViewProEvents_PrintDialogAfterEvent(string device, string info) {
            this.device = device;
            this.info = info;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_ObjectPositionAfterEvent
    ///</summary>
    public class _DViewProEvents_ObjectPositionAfterEvent {
        
        public string name;

        public int x;

        public int y;

        public int w;

        public int h;
        
        /// <summary>
        /// Stores the name with the new bounds; no earlier position is kept for comparison.
        /// </summary>
        public _DViewProEvents_ObjectPositionAfterEvent(string name, int x, int y, int w, int h) {
            this.name = name;
            this.x = x;
            this.y = y;
            this.w = w;
            this.h = h;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_ScriptMessageEvent
    ///</summary>
    public class _DViewProEvents_ScriptMessageEvent {
        
        public int msgID;

        public string msg;
        
        /// <summary>
        /// msgID and msg are independent fields; nothing ties a given id to a particular text.
        /// </summary>
        public _DViewProEvents_ScriptMessageEvent(int msgID, string msg) {
            this.msgID = msgID;
            this.msg = msg;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewTableCellRTFEvent
    ///</summary>
    public class _DViewProEvents_NewTableCellRTFEvent {
        
        /// <summary>
        /// Row and column are shorts, so they are limited to 32767, while cell geometry uses ints.
        /// </summary>
        public short row;

        public short col;

        public string cellText;

        public int cellX;

        public int cellY;

        public int cellWidth;

        public int cellHeight;

        /// <summary>
        /// pageNumRTF is also a short, so the page count it can express tops out at 32767.
        /// </summary>
        public short pageNumRTF;
        
        /// <summary>
        /// Copies all eight arguments in order with no checks on cell bounds or page number.
        /// </summary>
        public _DViewProEvents_NewTableCellRTFEvent(short row, short col, string cellText, int cellX, int cellY, int cellWidth, int cellHeight, short pageNumRTF) {
            this.row = row;
            this.col = col;
            this.cellText = cellText;
            this.cellX = cellX;
            this.cellY = cellY;
            this.cellWidth = cellWidth;
            this.cellHeight = cellHeight;
            this.pageNumRTF = pageNumRTF;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewLineRTFEvent
    ///</summary>
    public class _DViewProEvents_NewLineRTFEvent {
        
        public short lineNum;

        public string lineText;

        public int lineWidth;

        public int lineHeight;

        public int y;

        public short pageNumRTF;
        
        /// <summary>
        /// lineNum and pageNumRTF are shorts, while lineWidth, lineHeight and y are ints; a value
        /// past 32767 cannot be carried in the short fields.
        /// </summary>
        public _DViewProEvents_NewLineRTFEvent(short lineNum, string lineText, int lineWidth, int lineHeight, int y, short pageNumRTF) {
            this.lineNum = lineNum;
            this.lineText = lineText;
            this.lineWidth = lineWidth;
            this.lineHeight = lineHeight;
            this.y = y;
            this.pageNumRTF = pageNumRTF;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPageAfterEvent
    ///</summary>
    public class _DViewProEvents_NewPageAfterEvent {
        
        public short pageNum;
        
        /// <summary>
        /// Holds only the page number, so any other page state has to be read from the control.
        /// </summary>
        public _DViewProEvents_NewPageAfterEvent(short pageNum) {
            this.pageNum = pageNum;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPageBeforeEvent
    ///</summary>
    public class _DViewProEvents_NewPageBeforeEvent {
        
        public short pageNum;
        
        /// <summary>
        /// Same single-field payload as NewPageAfterEvent, kept as a distinct type.
        /// </summary>
        public _DViewProEvents_NewPageBeforeEvent(short pageNum) {
            this.pageNum = pageNum;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_MouseEventEvent
    ///</summary>
    public class _DViewProEvents_MouseEventEvent {
        
        public short eventType;

        public short flag;

        public int x;

        public int y;
        
        /// <summary>
        /// eventType and flag are stored as raw shorts and the position as ints, all without
        /// checks.
        /// </summary>
        public _DViewProEvents_MouseEventEvent(short eventType, short flag, int x, int y) {
            this.eventType = eventType;
            this.flag = flag;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPrintPageAfterEvent
    ///</summary>
    public class _DViewProEvents_NewPrintPageAfterEvent {
        
        public short pageNum;
        
        /// <summary>
        /// Stores just the page number for the print-page event that follows a page.
        /// </summary>
        public _DViewProEvents_NewPrintPageAfterEvent(short pageNum) {
            this.pageNum = pageNum;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPrintPageEvent
    ///</summary>
    public class _DViewProEvents_NewPrintPageEvent {
        
        public short pageNum;
        
        /// <summary>
        /// The before-print-page payload mirrors the After type but is a separate class.
        /// </summary>
        public _DViewProEvents_NewPrintPageEvent(short pageNum) {
            this.pageNum = pageNum;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewPolyPointEvent
    ///</summary>
    public class _DViewProEvents_NewPolyPointEvent {
        
        public short pointNum;

        public int x;

        public int y;
        
        /// <summary>
        /// pointNum is a short, so a single polyline can index at most 32767 points through this
        /// field.
        /// </summary>
        public _DViewProEvents_NewPolyPointEvent(short pointNum, int x, int y) {
            this.pointNum = pointNum;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewTableCellEvent
    ///</summary>
    public class _DViewProEvents_NewTableCellEvent {
        
        public short row;

        public short col;

        public string cellText;
        
        /// <summary>
        /// Carries row, column and text only; NewTableCellRTFEvent adds cell geometry and a page
        /// number.
        /// </summary>
        public _DViewProEvents_NewTableCellEvent(short row, short col, string cellText) {
            this.row = row;
            this.col = col;
            this.cellText = cellText;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewTableCellAfterEvent
    ///</summary>
    public class _DViewProEvents_NewTableCellAfterEvent {
        
        public short row;

        public short col;

        public string cellText;
        
        /// <summary>
        /// Stores the same three values as NewTableCellEvent for the After notification.
        /// </summary>
        public _DViewProEvents_NewTableCellAfterEvent(short row, short col, string cellText) {
            this.row = row;
            this.col = col;
            this.cellText = cellText;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_NewParagraphLineEvent
    ///</summary>
    public class _DViewProEvents_NewParagraphLineEvent {
        
        public short lineNum;

        public string lineText;
        
        /// <summary>
        /// lineNum and lineText are copied unchanged; lineText may be null or empty.
        /// </summary>
        public _DViewProEvents_NewParagraphLineEvent(short lineNum, string lineText) {
            this.lineNum = lineNum;
            this.lineText = lineText;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_ErrorEvent
    ///</summary>
    public class _DViewProEvents_ErrorEvent {
        
        public short number;

        public string description;
        
        /// <summary>
        /// number is a short error code and description a free-form string; both are stored exactly
        /// as the control reports them.
        /// </summary>
        public _DViewProEvents_ErrorEvent(short number, string description) {
            this.number = number;
            this.description = description;
        }
    }
    
    /// <summary>
    ///_DViewProEvents_DragAndDropMouseUpEventHandler
    ///</summary>
    public delegate void _DViewProEvents_DragAndDropMouseUpEventHandler(object sender, _DViewProEvents_DragAndDropMouseUpEvent e);
    
    /// <summary>
    ///_DViewProEvents_ErrorEventHandler
    ///</summary>
    public delegate void _DViewProEvents_ErrorEventHandler(object sender, _DViewProEvents_ErrorEvent e);
    
    /// <summary>
    ///_DViewProEvents_KeyEventEventHandler
    ///</summary>
    public delegate void _DViewProEvents_KeyEventEventHandler(object sender, _DViewProEvents_KeyEventEvent e);
    
    /// <summary>
    ///_DViewProEvents_MouseEventEventHandler
    ///</summary>
    public delegate void _DViewProEvents_MouseEventEventHandler(object sender, _DViewProEvents_MouseEventEvent e);
    
    /// <summary>
    ///_DViewProEvents_MouseSelectEventHandler
    ///</summary>
    public delegate void _DViewProEvents_MouseSelectEventHandler(object sender, _DViewProEvents_MouseSelectEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewFontEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewFontEventHandler(object sender, _DViewProEvents_NewFontEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewLineRTFEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewLineRTFEventHandler(object sender, _DViewProEvents_NewLineRTFEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewObjectAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewObjectAfterEventHandler(object sender, _DViewProEvents_NewObjectAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewObjectEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewObjectEventHandler(object sender, _DViewProEvents_NewObjectEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPageAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPageAfterEventHandler(object sender, _DViewProEvents_NewPageAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPageBeforeEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPageBeforeEventHandler(object sender, _DViewProEvents_NewPageBeforeEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewParagraphLineEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewParagraphLineEventHandler(object sender, _DViewProEvents_NewParagraphLineEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPictureEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPictureEventHandler(object sender, _DViewProEvents_NewPictureEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPolyPointEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPolyPointEventHandler(object sender, _DViewProEvents_NewPolyPointEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPrintPageAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPrintPageAfterEventHandler(object sender, _DViewProEvents_NewPrintPageAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewPrintPageEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewPrintPageEventHandler(object sender, _DViewProEvents_NewPrintPageEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewTableCellAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewTableCellAfterEventHandler(object sender, _DViewProEvents_NewTableCellAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewTableCellEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewTableCellEventHandler(object sender, _DViewProEvents_NewTableCellEvent e);
    
    /// <summary>
    ///_DViewProEvents_NewTableCellRTFEventHandler
    ///</summary>
    public delegate void _DViewProEvents_NewTableCellRTFEventHandler(object sender, _DViewProEvents_NewTableCellRTFEvent e);
    
    /// <summary>
    ///_DViewProEvents_ObjectPositionAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_ObjectPositionAfterEventHandler(object sender, _DViewProEvents_ObjectPositionAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_PrintDialogAfterEventHandler
    ///</summary>
    public delegate void _DViewProEvents_PrintDialogAfterEventHandler(object sender, _DViewProEvents_PrintDialogAfterEvent e);
    
    /// <summary>
    ///_DViewProEvents_ScriptMessageEventHandler
    ///</summary>
    public delegate void _DViewProEvents_ScriptMessageEventHandler(object sender, _DViewProEvents_ScriptMessageEvent e);
}

#pragma warning restore 1591
