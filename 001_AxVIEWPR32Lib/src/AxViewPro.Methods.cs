/*
 * Makes the methods of a hosted ActiveX control available to .NET code as members of the AxHost
 * subclass AxViewPro. Every method follows the same two steps. First it checks the shared ocx
 * field and, if it is null, throws AxHost.InvalidActiveXStateException with its own name and the
 * MethodInvoke kind. Otherwise it calls the member of the same name on ocx, passing its arguments
 * in the same order. Return values come back unchanged, and no argument is checked, converted or
 * cached here, so ranges, null strings and call order are left to the control.
 */
namespace AxVIEWPR32Lib
{
    using System.Drawing.Design;
    using System.Windows.Forms;
    using VIEWPR32Lib;

    public partial class AxViewPro : AxHost
    {
        /// <summary>
        /// Passes the four margins and flag to the control exactly as given. Nothing here checks
        /// that margins are non-negative or that flag is in any range, and the short result is
        /// returned unchanged.
        /// </summary>
        public virtual short ClipPage(int marginL, int marginR, int marginT, int marginB, short flag)
        {
            // The field is null whenever no control instance is attached. Checking first turns
            // what would be a NullReferenceException into an InvalidActiveXStateException that
            // names the failing method.
            if (this.ocx == null)
            {
                // The string passed to the exception matches the method name so the error points
                // at the right call. Every wrapper in this class follows that pattern, so keep the
                // string in step if a method is renamed.
                throw new AxHost.InvalidActiveXStateException("ClipPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ClipPage(marginL, marginR, marginT, marginB, flag);
        }

        /// <summary>
        /// Passes the script text straight through. A null or empty string reaches the control as
        /// is, and the control's short status is returned.
        /// </summary>
        public virtual short RunScript(string data)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RunScript", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RunScript(data);
        }

        /// <summary>
        /// Forwards a single file name, the same shape as SaveScript further down. The wrapper
        /// treats the two calls alike; any difference between them lies inside the control.
        /// </summary>
        public virtual short SaveScript2(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveScript2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveScript2(filename);
        }

        /// <summary>
        /// The replacing happens inside the control, not in .NET. The three strings go over in the
        /// order sIn, sFind, sReplace and the control's string comes back, so swapping two
        /// arguments at a call site is not caught here.
        /// </summary>
        public virtual string ReplaceStr(string sIn, string sFind, string sReplace)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ReplaceStr", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReplaceStr(sIn, sFind, sReplace);
        }

        /// <summary>
        /// The style value is passed as an int with no meaning given to it here. The short the
        /// control returns is returned as is.
        /// </summary>
        public virtual short EnumerateFonts(int style)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EnumerateFonts", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EnumerateFonts(style);
        }

        /// <summary>
        /// Returns whatever string the control produces for filename. Any file access happens
        /// inside the control, since this wrapper contains no .NET file code of its own.
        /// </summary>
        public virtual string LoadString(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadString(filename);
        }

        /// <summary>
        /// Forwards the file name unchanged and returns the control's short result. See SaveScript2
        /// above for the call with the same shape.
        /// </summary>
        public virtual short SaveScript(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveScript", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveScript(filename);
        }

        /// <summary>
        /// A void call, so the only failure this wrapper itself can report is the null-control
        /// exception. Any other outcome stays inside the control.
        /// </summary>
        public virtual void StoreCurrentPageObjects()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StoreCurrentPageObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StoreCurrentPageObjects();
        }

        /// <summary>
        /// Because index is a short, the compiler already limits it to −32768 through 32767. No
        /// further bounds check is made before forwarding it.
        /// </summary>
        public virtual short RemoveObjectPage(short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveObjectPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveObjectPage(index);
        }

        /// <summary>
        /// No pairing with StartAppend is tracked in this class. Calling EndAppend without a prior
        /// StartAppend is forwarded like any other call.
        /// </summary>
        public virtual short EndAppend()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EndAppend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EndAppend();
        }

        /// <summary>
        /// Starts nothing on the .NET side and records no state. The pairing with EndAppend, if the
        /// control needs one, is enforced only by the control.
        /// </summary>
        public virtual short StartAppend()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StartAppend", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartAppend();
        }

        /// <summary>
        /// Returns the int the control gives for the named object. This wrapper neither wraps it in
        /// a .NET type nor takes ownership of it.
        /// </summary>
        public virtual int GetObjectPictureHandle(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectPictureHandle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectPictureHandle(name);
        }

        /// <summary>
        /// Takes no arguments, so which objects count as "current" is decided by state inside the
        /// control, for example a page chosen earlier with SetCurrentPageObjects.
        /// </summary>
        public virtual short RemoveCurrentPageObjects()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveCurrentPageObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveCurrentPageObjects();
        }

        /// <summary>
        /// Forwards with no arguments and no confirmation step; the control's short result is the
        /// only feedback.
        /// </summary>
        public virtual short RemoveAllPageObjects()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllPageObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveAllPageObjects();
        }

        /// <summary>
        /// No arguments are passed, so what gets drawn depends entirely on state the control
        /// already holds.
        /// </summary>
        public virtual short DrawCurrentPageObjects()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawCurrentPageObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawCurrentPageObjects();
        }

        /// <summary>
        /// Returns the control's count or status as a short, so a value above 32767 cannot be
        /// represented in this signature.
        /// </summary>
        public virtual short GetObjectPageCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectPageCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectPageCount();
        }

        /// <summary>
        /// The page number goes over as a short without a range check, and the control's short
        /// result is returned.
        /// </summary>
        public virtual short SetCurrentPageObjects(short page)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetCurrentPageObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCurrentPageObjects(page);
        }

        /// <summary>
        /// The object is identified by name and the new position by index. Neither is checked
        /// against GetObjectCount or GetObjectIndex here.
        /// </summary>
        public virtual short SetObjectOrder(string name, short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetObjectOrder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetObjectOrder(name, index);
        }

        /// <summary>
        /// Forwards the object name unchanged. A name the control does not know is reported only
        /// through the returned short, not by an exception from this wrapper.
        /// </summary>
        public virtual short SelectObject(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SelectObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SelectObject(name);
        }

        /// <summary>
        /// The parsing happens in the control; str, token1 and token2 are passed in that order and
        /// the resulting string is returned without post-processing.
        /// </summary>
        public virtual string ParseStr(string str, string token1, string token2)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ParseStr", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ParseStr(str, token1, token2);
        }

        /// <summary>
        /// No undo history is kept in .NET. Whatever the control can undo is its own state, and its
        /// short result is returned.
        /// </summary>
        public virtual short Undo()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Undo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Undo();
        }

        /// <summary>
        /// Has the same parameters as AddObject below, with insertIndex placed first. All eleven
        /// values are forwarded positionally, so argument order at call sites matters, for example
        /// passing w and h swapped goes through unnoticed.
        /// </summary>
        public virtual short InsertObject(short insertIndex, string name, short objectType, int x, int y, int w, int h, string data, string fmt, string attrib, string attribAfter)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InsertObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.InsertObject(insertIndex, name, objectType, x, y, w, h, data, fmt, attrib, attribAfter);
        }

        /// <summary>
        /// The int open flag, extension, file name and filter are forwarded as given. The dialog,
        /// if one appears, is shown by the control, not by a .NET FileDialog.
        /// </summary>
        public virtual short ShowFileDialog(int open, string ext, string filename, string filter)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowFileDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowFileDialog(open, ext, filename, filter);
        }

        /// <summary>
        /// A void call taking a single short flag whose meaning is left to the control.
        /// </summary>
        public virtual void DrawBoundGrid(short flag)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawBoundGrid", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawBoundGrid(flag);
        }

        /// <summary>
        /// Takes explicit horizontal and vertical cell counts instead of DrawBoundGrid's single
        /// flag. Zero or negative counts are not rejected here.
        /// </summary>
        public virtual void DrawBoundGrid2(short cellNumHorz, short cellNumVert)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawBoundGrid2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawBoundGrid2(cellNumHorz, cellNumVert);
        }

        /// <summary>
        /// Passes hInst as an int and cursorName as a string, and returns the control's int result
        /// unchanged.
        /// </summary>
        public virtual int StartDragAndDrop(int hInst, string cursorName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StartDragAndDrop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartDragAndDrop(hInst, cursorName);
        }

        /// <summary>
        /// Like InsertObject and AddObject, but the object is found by name and two extra ints,
        /// modify and replace, are forwarded after the attribute strings. Eleven positional
        /// arguments, none validated here.
        /// </summary>
        public virtual short ModifyObject(string name, int x, int y, int w, int h, string data, string fmt, string attrib, string attribAfter, int modify, int replace)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ModifyObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ModifyObject(name, x, y, w, h, data, fmt, attrib, attribAfter, modify, replace);
        }

        /// <summary>
        /// Void, so a load the control cannot complete produces no return code through this
        /// wrapper.
        /// </summary>
        public virtual void LoadObjects(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LoadObjects(filename);
        }

        /// <summary>
        /// Void, so nothing here reports whether the control actually wrote the file.
        /// </summary>
        public virtual void SaveObjects(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SaveObjects(filename);
        }

        /// <summary>
        /// Ten values are forwarded positionally and the control's short result is returned. The
        /// same parameter list reappears in InsertObject, which adds insertIndex in front.
        /// </summary>
        public virtual short AddObject(string name, short objectType, int x, int y, int w, int h, string data, string fmt, string attrib, string attribAfter)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddObject(name, objectType, x, y, w, h, data, fmt, attrib, attribAfter);
        }

        /// <summary>
        /// A void call with no arguments, forwarded directly with no state change on the .NET side.
        /// </summary>
        public virtual void UpdateDoc()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("UpdateDoc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.UpdateDoc();
        }

        /// <summary>
        /// Returns the control's string as is; what it returns when nothing is selected is decided
        /// by the control.
        /// </summary>
        public virtual string GetSelectedObject()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetSelectedObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetSelectedObject();
        }

        /// <summary>
        /// The x and y values go straight to the control with no conversion, so the caller must
        /// already supply them in whatever coordinate space the control expects.
        /// </summary>
        public virtual string GetObjectFromPosition(int x, int y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectFromPosition", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectFromPosition(x, y);
        }

        /// <summary>
        /// Looks up by name inside the control. The returned short can be fed to GetObjectName,
        /// which takes a short index.
        /// </summary>
        public virtual short GetObjectIndex(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectIndex(name);
        }

        /// <summary>
        /// Returns a short, so any richer information about the object must be read through other
        /// calls on the control.
        /// </summary>
        public virtual short GetObjectInfo(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectInfo(name);
        }

        /// <summary>
        /// Removes by name and returns the control's short result. Nothing in .NET is updated, so
        /// cached indexes from GetObjectIndex may no longer match.
        /// </summary>
        public virtual short RemoveObject(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveObject(name);
        }

        /// <summary>
        /// The reverse direction of GetObjectIndex: a short index in, a name string out. No range
        /// check against GetObjectCount is made first.
        /// </summary>
        public virtual string GetObjectName(short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectName(index);
        }

        /// <summary>
        /// Returned as a short, and meant to be read together with GetObjectName, whose index is
        /// also a short.
        /// </summary>
        public virtual short GetObjectCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetObjectCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetObjectCount();
        }

        /// <summary>
        /// Void and argument-free; it forwards the request and gives no indication whether any
        /// dialog was open.
        /// </summary>
        public virtual void AbortPrintDialog()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AbortPrintDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AbortPrintDialog();
        }

        /// <summary>
        /// device, capability and port are forwarded in that order. The int result is the
        /// control's, with no mapping to .NET printer settings types.
        /// </summary>
        public virtual int GetPrinterCapabilities(string device, short capability, string port)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetPrinterCapabilities", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPrinterCapabilities(device, capability, port);
        }

        /// <summary>
        /// Removes by short index, unlike RemoveObject, which removes by name.
        /// </summary>
        public virtual short RemoveHotspot(short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveHotspot", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RemoveHotspot(index);
        }

        /// <summary>
        /// Count or status as a short, for use with the short index taken by GetHotspot and
        /// RemoveHotspot.
        /// </summary>
        public virtual short GetHotspotCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetHotspotCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetHotspotCount();
        }

        /// <summary>
        /// Takes an index plus x and y, and returns a string. How the three inputs combine is
        /// decided by the control.
        /// </summary>
        public virtual string GetHotspot(short index, int x, int y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetHotspot", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetHotspot(index, x, y);
        }

        /// <summary>
        /// Forwards a name, a rectangle given as x, y, w, h, and a data string. No check is made
        /// that w or h is positive.
        /// </summary>
        public virtual short AddHotspot(string name, int x, int y, int w, int h, string data)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddHotspot", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AddHotspot(name, x, y, w, h, data);
        }

        /// <summary>
        /// Same signature as LPrint further down; the wrapper treats both alike.
        /// </summary>
        public virtual short LPrint2(string dataString)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LPrint2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LPrint2(dataString);
        }

        /// <summary>
        /// Same parameter shape as StartDragAndDrop, an int hInst and a cursor name, and returns
        /// the control's int result.
        /// </summary>
        public virtual int SetCursor(int hInst, string cursorName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetCursor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCursor(hInst, cursorName);
        }

        /// <summary>
        /// A void call with no arguments; the control works out the centering from its own state.
        /// </summary>
        public virtual void CenterPage()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CenterPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CenterPage();
        }

        /// <summary>
        /// msgID and msg are forwarded unchanged; the wrapper does not wait for or return any
        /// reply.
        /// </summary>
        public virtual void SendScriptMessage(int msgID, string msg)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SendScriptMessage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SendScriptMessage(msgID, msg);
        }

        /// <summary>
        /// Both the target file name and the line text go to the control, which does any file
        /// writing. The short result is returned.
        /// </summary>
        public virtual short AppendScriptLine(string filename, string scriptLine)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AppendScriptLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.AppendScriptLine(filename, scriptLine);
        }

        /// <summary>
        /// The which selector is a short passed without validation, and the control's string is
        /// returned.
        /// </summary>
        public virtual string GetControlInfo(short which)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetControlInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetControlInfo(which);
        }

        /// <summary>
        /// The setter counterpart of GetControlInfo, using the same short selector, with the info
        /// string forwarded unchanged.
        /// </summary>
        public virtual void SetControlInfo(short which, string info)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetControlInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetControlInfo(which, info);
        }

        /// <summary>
        /// Takes a page width as a short and returns the control's computed short. No arithmetic is
        /// done in .NET.
        /// </summary>
        public virtual short GetCalcZoom(short pageWidth)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetCalcZoom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCalcZoom(pageWidth);
        }

        /// <summary>
        /// The caption, message and cancel caption are forwarded in that order; swapping them at a
        /// call site is not detected here.
        /// </summary>
        public virtual void SetAbortText(string dlgCaption, string message, string cancelCaption)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetAbortText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetAbortText(dlgCaption, message, cancelCaption);
        }

        /// <summary>
        /// Void; the name is forwarded as given, including null or empty.
        /// </summary>
        public virtual void SetDocName(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetDocName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetDocName(name);
        }

        /// <summary>
        /// Same signature as PrintPages further down. startPage and endPage are not checked for
        /// order, so a start after the end is forwarded as is.
        /// </summary>
        public virtual short PrintPages2(short startPage, short endPage)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintPages2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintPages2(startPage, endPage);
        }

        /// <summary>
        /// Two shorts, orient then pos, are forwarded unchanged; their meaning is left to the
        /// control.
        /// </summary>
        public virtual void SetPagePosition(short orient, short pos)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPagePosition", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPagePosition(orient, pos);
        }

        /// <summary>
        /// bar selects the scroll bar and hide is a short rather than a bool, so any nonzero value
        /// is passed on as given.
        /// </summary>
        public virtual void HideScrollBar(short bar, short hide)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("HideScrollBar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HideScrollBar(bar, hide);
        }

        /// <summary>
        /// The page number is forwarded without a range check, and the control's short status is
        /// returned.
        /// </summary>
        public virtual short ShowPage(short page)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ShowPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ShowPage(page);
        }

        /// <summary>
        /// Loads from the given path inside the control and returns its short result. Compare
        /// RunScript, which takes the script text directly.
        /// </summary>
        public virtual short LoadScript(string path)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadScript", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadScript(path);
        }

        /// <summary>
        /// Forwards the data string unchanged. See LPrint2 above for the call with the identical
        /// signature.
        /// </summary>
        public virtual short LPrint(string dataString)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LPrint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LPrint(dataString);
        }

        /// <summary>
        /// One of the few wrappers returning bool, passed back directly from the control.
        /// </summary>
        public virtual bool SetPrinter(string deviceName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPrinter", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetPrinter(deviceName);
        }

        /// <summary>
        /// A short index in, a printer name out. Pair it with GetPrinterCount, since no bounds
        /// check is made here.
        /// </summary>
        public virtual string GetPrinter(short index)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetPrinter", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPrinter(index);
        }

        /// <summary>
        /// Returned as a short and meant to bound the index passed to GetPrinter.
        /// </summary>
        public virtual short GetPrinterCount()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetPrinterCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPrinterCount();
        }

        /// <summary>
        /// The value is forwarded as a short, so DPI values above 32767 cannot be expressed through
        /// this signature.
        /// </summary>
        public virtual short SetWmfRenderDPI(short dPI)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetWmfRenderDPI", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetWmfRenderDPI(dPI);
        }

        /// <summary>
        /// Returns the control's int result for the given file name, unchanged.
        /// </summary>
        public virtual int GetMetaFileInfo(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetMetaFileInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetMetaFileInfo(filename);
        }

        /// <summary>
        /// The unit is passed as a short code whose meaning is left to the control.
        /// </summary>
        public virtual short SetCustomUnit(short unit)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetCustomUnit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCustomUnit(unit);
        }

        /// <summary>
        /// No arguments; the control reads the clipboard itself, so nothing on the .NET side
        /// touches it.
        /// </summary>
        public virtual short PrintClipboard()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintClipboard();
        }

        /// <summary>
        /// hWnd is forwarded as an int, exactly as typed in this signature.
        /// </summary>
        public virtual short PrintForm(int hWnd)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintForm", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintForm(hWnd);
        }

        /// <summary>
        /// Takes the same int hWnd as PrintForm and returns a short, so any size details must be
        /// read through other calls.
        /// </summary>
        public virtual short GetFormSize(int hWnd)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetFormSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetFormSize(hWnd);
        }

        /// <summary>
        /// No arguments and a short result. Like GetBitmapSize, the size itself is not returned as
        /// a .NET Size.
        /// </summary>
        public virtual short GetClipboardBitmapSize()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetClipboardBitmapSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetClipboardBitmapSize();
        }

        /// <summary>
        /// The file name is forwarded and the control's short result is returned unchanged.
        /// </summary>
        public virtual short GetBitmapSize(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetBitmapSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetBitmapSize(filename);
        }

        /// <summary>
        /// A single short flag is forwarded; whatever is captured stays inside the control.
        /// </summary>
        public virtual short CaptureScreen(short flag)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CaptureScreen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CaptureScreen(flag);
        }

        /// <summary>
        /// No pairing with StartOverlay is tracked here; the call is forwarded whether or not an
        /// overlay was started.
        /// </summary>
        public virtual short EndOverlay()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("EndOverlay", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EndOverlay();
        }

        /// <summary>
        /// Takes the target page as a short. Nothing in this class records that an overlay is open,
        /// so the matching EndOverlay must be called by the user of the class.
        /// </summary>
        public virtual short StartOverlay(short page)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("StartOverlay", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.StartOverlay(page);
        }

        /// <summary>
        /// x and y are ints passed by value and the method is void, so this wrapper hands nothing
        /// back to the caller.
        /// </summary>
        public virtual void ClientToPage(int x, int y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClientToPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ClientToPage(x, y);
        }

        /// <summary>
        /// The reverse of ClientToPage with the same shape, void with two int values passed by
        /// value.
        /// </summary>
        public virtual void PageToClient(int x, int y)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PageToClient", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PageToClient(x, y);
        }

        /// <summary>
        /// Void; the font name is forwarded without checking that such a font exists.
        /// </summary>
        public virtual void SetCustomFontName(string fontName)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetCustomFontName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCustomFontName(fontName);
        }

        /// <summary>
        /// Converts entirely inside the control. w, h and colorBits are shorts passed as given, and
        /// no result or status is returned here.
        /// </summary>
        public virtual void ConvertWmfToBmp(string inputFile, string outputFile, short w, short h, short colorBits)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertWmfToBmp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ConvertWmfToBmp(inputFile, outputFile, w, h, colorBits);
        }

        /// <summary>
        /// Void; the file name is forwarded and no outcome is reported.
        /// </summary>
        public virtual void SetPalettePicture(string filename)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetPalettePicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetPalettePicture(filename);
        }

        /// <summary>
        /// Argument-free, returning the control's short status.
        /// </summary>
        public virtual short KillPrintJob()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("KillPrintJob", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.KillPrintJob();
        }

        /// <summary>
        /// Like DrawRectangle2 plus w2 and h2 for the corners; all six ints are forwarded
        /// positionally.
        /// </summary>
        public virtual short DrawRoundRect2(int x, int y, int w, int h, int w2, int h2)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawRoundRect2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawRoundRect2(x, y, w, h, w2, h2);
        }

        /// <summary>
        /// Forwards x, y, w and h as given; no check is made for negative width or height.
        /// </summary>
        public virtual short DrawRectangle2(int x, int y, int w, int h)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawRectangle2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawRectangle2(x, y, w, h);
        }

        /// <summary>
        /// Same four-int rectangle shape as DrawRectangle2.
        /// </summary>
        public virtual short DrawEllipse2(int x, int y, int w, int h)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawEllipse2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawEllipse2(x, y, w, h);
        }

        /// <summary>
        /// Unlike DrawCircle further down, this takes an explicit centre position along with the
        /// radius.
        /// </summary>
        public virtual short DrawCircle2(int x, int y, int radius)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawCircle2", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawCircle2(x, y, radius);
        }

        /// <summary>
        /// The file path is forwarded and the control's short result is returned; any file I/O is
        /// the control's.
        /// </summary>
        public virtual short ImportPage(string filePath)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImportPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ImportPage(filePath);
        }

        /// <summary>
        /// Takes a file path and a short page number, in that order.
        /// </summary>
        public virtual short ExportPage(string filePath, short page)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ExportPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ExportPage(filePath, page);
        }

        /// <summary>
        /// Returns a short status, whereas SaveDocument below returns a bool.
        /// </summary>
        public virtual short LoadDocument(string filePath)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadDocument(filePath);
        }

        /// <summary>
        /// Returns the control's bool directly, so success and failure come back as true or false
        /// rather than a short code.
        /// </summary>
        public virtual bool SaveDocument(string filePath)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveDocument(filePath);
        }

        /// <summary>
        /// Reads the position of the scroll bar chosen by bar, returned as a short.
        /// </summary>
        public virtual short GetScrollPosition(short bar)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetScrollPosition", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetScrollPosition(bar);
        }

        /// <summary>
        /// The setter matching GetScrollPosition; pos is a short forwarded without clamping.
        /// </summary>
        public virtual void SetScrollPosition(short bar, short pos)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetScrollPosition", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetScrollPosition(bar, pos);
        }

        /// <summary>
        /// Same signature as PrintPages2; neither wrapper checks page order or range.
        /// </summary>
        public virtual short PrintPages(short startPage, short endPage)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintPages", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PrintPages(startPage, endPage);
        }

        /// <summary>
        /// The file name comes first, then the x, y, w, h rectangle, all forwarded unchanged.
        /// </summary>
        public virtual short DrawPicture(string filename, int x, int y, int w, int h)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawPicture(filename, x, y, w, h);
        }

        /// <summary>
        /// Position comes before the text. The text is forwarded as given, including empty or null.
        /// </summary>
        public virtual short DrawText(int x, int y, string text)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawText(x, y, text);
        }

        /// <summary>
        /// Takes only a radius, so the centre used is decided inside the control. DrawCircle2 takes
        /// it explicitly.
        /// </summary>
        public virtual short DrawCircle(int radius)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawCircle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawCircle(radius);
        }

        /// <summary>
        /// Takes three coordinate pairs numbered 2 to 4. The first point is not a parameter here,
        /// so the control supplies it.
        /// </summary>
        public virtual short DrawPie(int x2, int y2, int x3, int y3, int x4, int y4)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawPie", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawPie(x2, y2, x3, y3, x4, y4);
        }

        /// <summary>
        /// Same six-int shape and numbering as DrawPie and DrawArc.
        /// </summary>
        public virtual short DrawChord(int x2, int y2, int x3, int y3, int x4, int y4)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawChord", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawChord(x2, y2, x3, y3, x4, y4);
        }

        /// <summary>
        /// Same three coordinate pairs as DrawPie and DrawChord, forwarded in the order x2, y2, x3,
        /// y3, x4, y4.
        /// </summary>
        public virtual short DrawArc(int x2, int y2, int x3, int y3, int x4, int y4)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawArc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.DrawArc(x2, y2, x3, y3, x4, y4);
        }
    }
}
