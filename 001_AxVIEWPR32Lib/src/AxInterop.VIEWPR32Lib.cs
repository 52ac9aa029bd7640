/*
 * Exposes methods on the AxViewPro Windows Forms host control, and each one forwards its call to
 * the wrapped control held in the ocx member. Every method works in two steps. First it checks
 * that ocx is set, and if it is not, it throws AxHost.InvalidActiveXStateException naming itself
 * with ActiveXInvokeKind.MethodInvoke. Otherwise it passes its arguments through in the same order
 * and returns whatever the wrapped control returns. The only state the methods share is that ocx
 * reference, so any call made before it is assigned fails at once instead of reaching the control.
 * No method validates, converts or caches values, and none catches exceptions, so errors raised by
 * the wrapped control reach the caller unchanged.
 */
namespace AxVIEWPR32Lib {
    using System.Windows.Forms;
    using Microsoft.Win32;
    
    
    public partial class AxViewPro : AxHost {
        
            /// <summary>
            /// Returns nothing, so the only failure this wrapper itself can report is the exception
            /// raised when ocx is null. Being virtual, this method and every one below can be
            /// overridden in a subclass to add behaviour around the forwarded call.
            /// </summary>
            public virtual void AboutBox() {
                // The null test comes before any use of ocx, so an unattached control gives an
                // InvalidActiveXStateException instead of a NullReferenceException. The same guard
                // opens every method that follows.
                if ((ocx == null)) {
                    // The string passed here is the method's own name, and it is what identifies
                    // the failing call in the exception. Keep it in step with the method name if
                    // either is renamed, since nothing ties the two together.
                    throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.AboutBox();
            }
            
            /// <summary>
            /// The page argument is a short, so a caller holding an int must cast it. An unchecked
            /// cast of 40000 gives 40000 - 65536 = -25536, and that negative value is what the
            /// control receives. The int result is handed back as is.
            /// </summary>
            public virtual int GetMetaPageByIndex(short page) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMetaPageByIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMetaPageByIndex(page);
            }
            
            /// <summary>
            /// Takes the handle as a 32-bit int and returns a plain object, so the caller must cast
            /// the result to whatever type the control actually supplies. The wrapper never
            /// inspects or converts it.
            /// </summary>
            public virtual object MetaHandleToEmfPicture(int metaHandle) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MetaHandleToEmfPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.MetaHandleToEmfPicture(metaHandle);
            }
            
            /// <summary>
            /// w, h and colorBits are shorts, so each is limited to -32768..32767. They reach the
            /// control in this order after metaHandle, and the returned object comes back uncast,
            /// as with the EMF variant above.
            /// </summary>
            public virtual object MetaHandleToBmpPicture(int metaHandle, short w, short h, short colorBits) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MetaHandleToBmpPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.MetaHandleToBmpPicture(metaHandle, w, h, colorBits);
            }
            
            /// <summary>
            /// fullPage is an int rather than a bool, so whatever value the caller gives is
            /// forwarded, not only 0 or 1. The short result is the control's own return value,
            /// which nothing here interprets.
            /// </summary>
            public virtual short DrawMetaPage(int hMetaHandle, int x, int y, int w, int h, int fullPage) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawMetaPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawMetaPage(hMetaHandle, x, y, w, h, fullPage);
            }
            
            /// <summary>
            /// Unlike GetMetaPageByIndex and ExportMetaPage, which take shorts, this method takes
            /// the page as an int. A value such as 70000 can therefore be passed here without
            /// narrowing.
            /// </summary>
            public virtual short LoadMetaPage(int page, string name, string metaname) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LoadMetaPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.LoadMetaPage(page, name, metaname);
            }
            
            /// <summary>
            /// Takes no arguments. Its short return value is passed back without any check, so a
            /// caller that needs to know the outcome must test that value itself.
            /// </summary>
            public virtual short RemoveAllMetaPages() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveAllMetaPages", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveAllMetaPages();
            }
            
            /// <summary>
            /// The index is a short, matching the short returned by GetMetaPageCount, so a counter
            /// compared against that count can be passed without a cast. Which index values are
            /// accepted is decided by the control, not by this wrapper.
            /// </summary>
            public virtual string GetMetaPageName(short index) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMetaPageName", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMetaPageName(index);
            }
            
            /// <summary>
            /// The count is returned as a short, so it can never exceed 32767 on this side,
            /// whatever the control holds internally.
            /// </summary>
            public virtual short GetMetaPageCount() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMetaPageCount", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMetaPageCount();
            }
            
            /// <summary>
            /// Returns a bool, unlike the short results of most neighbouring methods, so it can be
            /// used directly in a condition. A null name is forwarded unchanged because nothing
            /// here checks it.
            /// </summary>
            public virtual bool MetaPageExists(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MetaPageExists", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.MetaPageExists(name);
            }
            
            /// <summary>
            /// Takes the same string name used by MetaPageExists and GetMetaPage, so one name value
            /// can be checked, fetched and removed through these three calls.
            /// </summary>
            public virtual short RemoveMetaPage(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveMetaPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveMetaPage(name);
            }
            
            /// <summary>
            /// Returns an int, the same type that MetaHandleToEmfPicture, MetaHandleToBmpPicture
            /// and DrawMetaPage accept for their handle argument, so its result can be fed straight
            /// to them without conversion.
            /// </summary>
            public virtual int GetMetaPage(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMetaPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMetaPage(name);
            }
            
            /// <summary>
            /// The name comes first and the short page second. Because both are forwarded in
            /// declaration order, swapping argument positions at the call site would only compile
            /// if the types matched, which they do not here.
            /// </summary>
            public virtual short ExportMetaPage(string name, short page) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ExportMetaPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ExportMetaPage(name, page);
            }
            
            /// <summary>
            /// Three strings go in and one string comes back, with no parsing or splitting on this
            /// side. DoAction further down has the same shape and forwards the same way to its own
            /// member on ocx.
            /// </summary>
            public virtual string NetAction(string action, string param1, string param2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("NetAction", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.NetAction(action, param1, param2);
            }
            
            /// <summary>
            /// Mixes an int page with two string arguments. Passing a filename here does not touch
            /// the file system in this wrapper; any file work happens inside the control.
            /// </summary>
            public virtual short SaveMemObjectFile(int page, string name, string filename) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveMemObjectFile", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SaveMemObjectFile(page, name, filename);
            }
            
            /// <summary>
            /// The filename string is handed over unchanged, so relative paths are resolved by
            /// whatever the control does with them, not by .NET.
            /// </summary>
            public virtual short LoadMemObjectDocument(string filename) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LoadMemObjectDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.LoadMemObjectDocument(filename);
            }
            
            /// <summary>
            /// Like the other parameterless calls, its short result is the only feedback, and the
            /// wrapper keeps no record of whether it succeeded.
            /// </summary>
            public virtual short ClearMemObjectDocument() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ClearMemObjectDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ClearMemObjectDocument();
            }
            
            /// <summary>
            /// Shares the string-in, short-out shape of LoadMemObjectDocument and
            /// SaveObjectDocument. Each forwards to its own distinct member on ocx, so the three
            /// are not interchangeable here.
            /// </summary>
            public virtual short LoadObjectDocument(string filename) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LoadObjectDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.LoadObjectDocument(filename);
            }
            
            public virtual short SaveObjectDocument(string filename) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveObjectDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SaveObjectDocument(filename);
            }
            
            /// <summary>
            /// Returns a string rather than a short status, so the caller receives whatever text
            /// the control produces and must interpret it itself.
            /// </summary>
            public virtual string SetObjectProperty(string name, string key, string value) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectProperty", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectProperty(name, key, value);
            }
            
            public virtual string DoAction(string action, string param1, string param2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DoAction", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DoAction(action, param1, param2);
            }
            
            /// <summary>
            /// Takes no input and returns the control's string unchanged, including null if the
            /// control yields one.
            /// </summary>
            public virtual string GetScript() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetScript", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetScript();
            }
            
            /// <summary>
            /// startPage and endPage are shorts, and no ordering check is made, so a call such as
            /// (5, 2) reaches the control exactly as given. The device context handle travels as a
            /// 32-bit int.
            /// </summary>
            public virtual short PrintPagesDC(short startPage, short endPage, int hDC) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PrintPagesDC", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.PrintPagesDC(startPage, endPage, hDC);
            }
            
            /// <summary>
            /// All six geometry values are ints, with the two end points first and the head size
            /// last. The short result comes straight from the control.
            /// </summary>
            public virtual short DrawArrow(int x1, int y1, int x2, int y2, int headLength, int headWidth) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawArrow", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawArrow(x1, y1, x2, y2, headLength, headWidth);
            }
            
            /// <summary>
            /// Both offsets are ints and may be negative. For example, (-10, 5) is forwarded
            /// unchanged, since the wrapper applies no sign or range rule.
            /// </summary>
            public virtual short SetShiftDistance(int dx, int dy) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetShiftDistance", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetShiftDistance(dx, dy);
            }
            
            /// <summary>
            /// Has the same (int dx, int dy) signature as SetShiftDistance but forwards to a
            /// different ocx member, so the two calls must not be confused when editing.
            /// </summary>
            public virtual short ShiftSelectedObjects(int dx, int dy) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShiftSelectedObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ShiftSelectedObjects(dx, dy);
            }
            
            /// <summary>
            /// The two string names are forwarded in order, name1 then name2. Swapping them at the
            /// call site compiles silently because both are strings.
            /// </summary>
            public virtual short LoadMemObject(string name1, string name2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LoadMemObject", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.LoadMemObject(name1, name2);
            }
            
            /// <summary>
            /// Parameterless, with a short result; no local collection is cleared, since this class
            /// holds none.
            /// </summary>
            public virtual short RemoveAllMemObjects() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveAllMemObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveAllMemObjects();
            }
            
            /// <summary>
            /// Same two-string shape as LoadMemObject, so argument order is again the caller's
            /// responsibility.
            /// </summary>
            public virtual short StoreMemObject(string name1, string name2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("StoreMemObject", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.StoreMemObject(name1, name2);
            }
            
            /// <summary>
            /// Returns a short index for a name. The wrapper adds no not-found handling, so
            /// whatever value the control uses for a missing name reaches the caller as is.
            /// </summary>
            public virtual short GetMemObjectIndex(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemObjectIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemObjectIndex(name);
            }
            
            /// <summary>
            /// Returns a short here, whereas GetMemPageInfo further down returns a string. Code
            /// that handles both kinds of info must expect different result types.
            /// </summary>
            public virtual short GetMemObjectInfo(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemObjectInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemObjectInfo(name);
            }
            
            public virtual short RemoveMemObject(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveMemObject", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveMemObject(name);
            }
            
            /// <summary>
            /// Pairs with GetMemObjectCount below in the same way GetMetaPageName pairs with
            /// GetMetaPageCount: both are short-typed, so no casts are needed between them.
            /// </summary>
            public virtual string GetMemObjectName(short index) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemObjectName", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemObjectName(index);
            }
            
            public virtual short GetMemObjectCount() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemObjectCount", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemObjectCount();
            }
            
            /// <summary>
            /// Parameterless. The short result is the wrapper's only output and can be compared
            /// with GetSelectedObjectCount afterwards if the caller needs a count.
            /// </summary>
            public virtual short SelectAll() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SelectAll", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SelectAll();
            }
            
            public virtual short GetSelectedObjectCount() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetSelectedObjectCount", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetSelectedObjectCount();
            }
            
            /// <summary>
            /// The info string is forwarded untouched, so any format it must follow is defined by
            /// the control.
            /// </summary>
            public virtual short SetEditBoxInfo(string info) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetEditBoxInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetEditBoxInfo(info);
            }
            
            /// <summary>
            /// show, x and y are all shorts here, while most drawing coordinates elsewhere are
            /// ints. A screen position such as 40000 would have to be narrowed by the caller,
            /// turning into -25536 under an unchecked cast.
            /// </summary>
            public virtual short ShowToolTip(string text, short show, short x, short y, string info) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ShowToolTip", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ShowToolTip(text, show, x, y, info);
            }
            
            /// <summary>
            /// Returns an int rather than a bool, so callers should test the value the control
            /// gives instead of assuming it is only 0 or 1.
            /// </summary>
            public virtual int IsMouseInsidePage() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IsMouseInsidePage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.IsMouseInsidePage();
            }
            
            /// <summary>
            /// Returns an int straight from the control; the wrapper itself holds no capture state.
            /// </summary>
            public virtual int ReleaseMouseCapture() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ReleaseMouseCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ReleaseMouseCapture();
            }
            
            /// <summary>
            /// The window handle is passed as a 32-bit int, so a handle taken from an IntPtr must
            /// be converted by the caller before this call.
            /// </summary>
            public virtual int SetMouseCapture(int hWnd) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetMouseCapture", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetMouseCapture(hWnd);
            }
            
            /// <summary>
            /// Both strings, name then format text, are forwarded in order with no validation.
            /// </summary>
            public virtual short SetObjectFormat(string name, string fmt) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectFormat", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectFormat(name, fmt);
            }
            
            /// <summary>
            /// Takes the attribute string and an item name and returns a string, leaving all
            /// parsing to the control.
            /// </summary>
            public virtual string GetAttribItem(string attrib, string itemName) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetAttribItem", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetAttribItem(attrib, itemName);
            }
            
            /// <summary>
            /// Combines two attribute strings inside the control. The wrapper neither trims nor
            /// concatenates them itself, so the result comes only from the control.
            /// </summary>
            public virtual string MergeAttribString(string attrib1, string attrib2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MergeAttribString", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.MergeAttribString(attrib1, attrib2);
            }
            
            /// <summary>
            /// Single string in, short out. Nothing is drawn by this class, which only forwards the
            /// name.
            /// </summary>
            public virtual short RenderObject(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RenderObject", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RenderObject(name);
            }
            
            /// <summary>
            /// Nine values are forwarded in declaration order. The two scale factors are float, so
            /// a double such as 1.5 needs an f suffix or an explicit cast, while rotation and
            /// translations are ints. The short result is the only output this wrapper returns.
            /// </summary>
            public virtual short TransformPoint(int x, int y, int currentX, int currentY, float scaleObjectHorz, float scaleObjectVert, int objectRotation, int objectTranslationX, int objectTranslationY) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("TransformPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.TransformPoint(x, y, currentX, currentY, scaleObjectHorz, scaleObjectVert, objectRotation, objectTranslationX, objectTranslationY);
            }
            
            /// <summary>
            /// Void, so nothing comes back. The attribute string is passed through unchanged, and
            /// errors can only surface as exceptions from the control.
            /// </summary>
            public virtual void SetAttributes(string attrib) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetAttributes", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.SetAttributes(attrib);
            }
            
            /// <summary>
            /// Void, with two int coordinates and an extra info string. It forwards to a member
            /// separate from PageToPolyPoint, which takes only the coordinates.
            /// </summary>
            public virtual void PageToPolyPoint2(int x, int y, string info) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PageToPolyPoint2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.PageToPolyPoint2(x, y, info);
            }
            
            /// <summary>
            /// Void. Any result of the call stays inside the control, since no value is returned
            /// here.
            /// </summary>
            public virtual void PageToPolyPoint(int x, int y) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PageToPolyPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.PageToPolyPoint(x, y);
            }
            
            /// <summary>
            /// Twelve arguments go through in order. Most are ints, while a and nDraw are shorts,
            /// so only those two need narrowing from int values.
            /// </summary>
            public virtual short DrawPolyObject2(string data, string subAttrib, int x, int y, int w, int h, short a, int xRef, int yRef, short nDraw, int xCalc, int yCalc) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawPolyObject2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawPolyObject2(data, subAttrib, x, y, w, h, a, xRef, yRef, nDraw, xCalc, yCalc);
            }
            
            /// <summary>
            /// The six-argument form has the same first six parameters as DrawPolyObject2 but
            /// forwards to a distinct member on ocx.
            /// </summary>
            public virtual short DrawPolyObject(string data, string subAttrib, int x, int y, int w, int h) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawPolyObject", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawPolyObject(data, subAttrib, x, y, w, h);
            }
            
            /// <summary>
            /// Void with two int coordinates; any result stays inside the control.
            /// </summary>
            public virtual void PolyPointToPage(int x, int y) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PolyPointToPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.PolyPointToPage(x, y);
            }
            
            /// <summary>
            /// flag is a short, and the flipped data comes back as a new string from the control.
            /// The input string itself cannot be altered, because .NET strings are immutable.
            /// </summary>
            public virtual string GetPolyFlip(string data, short flag) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetPolyFlip", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetPolyFlip(data, flag);
            }
            
            /// <summary>
            /// Returns the rectangle as a string, so the caller must parse it; no structure type is
            /// built here.
            /// </summary>
            public virtual string GetBoundingRect(string data) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetBoundingRect", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetBoundingRect(data);
            }
            
            /// <summary>
            /// Void and parameterless, separate from Preview further down; each forwards to its own
            /// member.
            /// </summary>
            public virtual void Preview2() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Preview2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.Preview2();
            }
            
            /// <summary>
            /// Only the name is passed. Any page collection it refers to is held by the control,
            /// not by this class.
            /// </summary>
            public virtual short AddMemPageToDoc(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("AddMemPageToDoc", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.AddMemPageToDoc(name);
            }
            
            /// <summary>
            /// Parameterless with a short result, like RemoveDocument below; neither keeps any
            /// document state in the wrapper.
            /// </summary>
            public virtual short LoadMemDocument() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("LoadMemDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.LoadMemDocument();
            }
            
            public virtual short RemoveDocument() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveDocument", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveDocument();
            }
            
            /// <summary>
            /// Both bounds are shorts and forwarded unchecked, as with PrintPagesDC, but no device
            /// context is supplied.
            /// </summary>
            public virtual short PrintMemPages(short startPage, short endPage) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("PrintMemPages", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.PrintMemPages(startPage, endPage);
            }
            
            /// <summary>
            /// Maps a name to a short index that GetMemPageName accepts, since both use short.
            /// </summary>
            public virtual short GetMemPageIndex(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemPageIndex", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemPageIndex(name);
            }
            
            /// <summary>
            /// Column and row counts are shorts. For example, (2, 3) is forwarded as 2 then 3, and
            /// the parameterless StartSideBySideView below calls a separate member with no counts.
            /// </summary>
            public virtual short StartSideBySideView2(short pageColCount, short pageRowCount) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("StartSideBySideView2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.StartSideBySideView2(pageColCount, pageRowCount);
            }
            
            public virtual short StartSideBySideView() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("StartSideBySideView", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.StartSideBySideView();
            }
            
            /// <summary>
            /// Parameterless. The wrapper tracks no open view, so calling it without a matching
            /// start still forwards to the control.
            /// </summary>
            public virtual short EndSideBySideView() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EndSideBySideView", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.EndSideBySideView();
            }
            
            /// <summary>
            /// Takes a short page then a string name, the reverse of ExportMetaPage's order, so
            /// call sites should follow each signature rather than assume a shared pattern.
            /// </summary>
            public virtual short StoreMemPage(short page, string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("StoreMemPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.StoreMemPage(page, name);
            }
            
            public virtual short RemoveAllMemPages() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveAllMemPages", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveAllMemPages();
            }
            
            public virtual short RemoveMemPage(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RemoveMemPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RemoveMemPage(name);
            }
            
            public virtual short ImportMemPage(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ImportMemPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.ImportMemPage(name);
            }
            
            /// <summary>
            /// The page is picked by name and placed with four int values: x, y, w and h, in that
            /// order.
            /// </summary>
            public virtual short DrawMemPage(string name, int x, int y, int w, int h) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawMemPage", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawMemPage(name, x, y, w, h);
            }
            
            /// <summary>
            /// Returns a string here, unlike GetMemObjectInfo, which returns a short.
            /// </summary>
            public virtual string GetMemPageInfo(string name) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemPageInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemPageInfo(name);
            }
            
            public virtual string GetMemPageName(short index) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemPageName", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemPageName(index);
            }
            
            public virtual short GetMemPageCount() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetMemPageCount", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetMemPageCount();
            }
            
            /// <summary>
            /// Returns an int for a font name; the font is not looked up by .NET in this wrapper.
            /// </summary>
            public virtual int GetCharSetType(string fontName) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetCharSetType", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetCharSetType(fontName);
            }
            
            /// <summary>
            /// Takes a short index and returns a string. Any list it reads lives in the control,
            /// because the wrapper stores nothing between calls.
            /// </summary>
            public virtual string GetArrayItem(short index) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetArrayItem", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetArrayItem(index);
            }
            
            /// <summary>
            /// Returns a short and passes the separator token as a string. Whatever StringToArray
            /// fills is held by the control, since this class keeps no array.
            /// </summary>
            public virtual short StringToArray(string data, string token) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("StringToArray", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.StringToArray(data, token);
            }
            
            /// <summary>
            /// Two int coordinates go in, and the short result comes back uninterpreted.
            /// </summary>
            public virtual short DrawPixel2(int x, int y) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawPixel2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawPixel2(x, y);
            }
            
            /// <summary>
            /// All eight coordinates are ints and are forwarded in order x1, y1 through x4, y4.
            /// </summary>
            public virtual short DrawPie2(int x1, int y1, int x2, int y2, int x3, int y3, int x4, int y4) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawPie2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawPie2(x1, y1, x2, y2, x3, y3, x4, y4);
            }
            
            /// <summary>
            /// Here y4 is a short while the other seven coordinates are ints, so a y4 above 32767
            /// must be narrowed by the caller. For example, 40000 becomes -25536 under an unchecked
            /// cast.
            /// </summary>
            public virtual short DrawChord2(int x1, int y1, int x2, int y2, int x3, int y3, int x4, short y4) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawChord2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawChord2(x1, y1, x2, y2, x3, y3, x4, y4);
            }
            
            /// <summary>
            /// Same signature as DrawChord2, including the short y4, but forwards to a separate
            /// member on ocx.
            /// </summary>
            public virtual short DrawArc2(int x1, int y1, int x2, int y2, int x3, int y3, int x4, short y4) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("DrawArc2", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.DrawArc2(x1, y1, x2, y2, x3, y3, x4, y4);
            }
            
            /// <summary>
            /// count is a short, so it cannot exceed 32767 on this side. The repeated text is built
            /// by the control, not here.
            /// </summary>
            public virtual string RepeatStr(string data, short count, string token) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RepeatStr", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.RepeatStr(data, count, token);
            }
            
            /// <summary>
            /// Parameterless int result. Any font or context it depends on is held by the control.
            /// </summary>
            public virtual int GetTextH() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetTextH", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetTextH();
            }
            
            /// <summary>
            /// Takes the text and returns an int width; a null string is forwarded without a check.
            /// </summary>
            public virtual int GetTextW(string text) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetTextW", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetTextW(text);
            }
            
            /// <summary>
            /// The filename is forwarded unchanged, and the short result is the only indication of
            /// the outcome.
            /// </summary>
            public virtual short SaveDocumentToRTF(string filename) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveDocumentToRTF", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SaveDocumentToRTF(filename);
            }
            
            /// <summary>
            /// Returns a string for the given property, while GetObjectAttribValue below takes the
            /// same two strings and returns an int.
            /// </summary>
            public virtual string GetObjectAttribString(string name, string property) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetObjectAttribString", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetObjectAttribString(name, property);
            }
            
            public virtual int GetObjectAttribValue(string name, string property) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("GetObjectAttribValue", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.GetObjectAttribValue(name, property);
            }
            
            /// <summary>
            /// merge is a short, so any flag value fits; the wrapper does not limit it to 0 or 1.
            /// </summary>
            public virtual short SetObjectAttrib(string name, string attrib, short merge) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectAttrib", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectAttrib(name, attrib, merge);
            }
            
            /// <summary>
            /// Object name first, data second. Both are strings, so an accidental swap still
            /// compiles.
            /// </summary>
            public virtual short SetObjectData(string name, string data) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectData", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectData(name, data);
            }
            
            /// <summary>
            /// SetObjectH, SetObjectW, SetObjectY and SetObjectX share the same (string, int)
            /// shape, so each setter must be chosen by name, not by signature.
            /// </summary>
            public virtual short SetObjectH(string name, int h) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectH", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectH(name, h);
            }
            
            public virtual short SetObjectW(string name, int w) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectW", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectW(name, w);
            }
            
            public virtual short SetObjectY(string name, int y) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectY", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectY(name, y);
            }
            
            public virtual short SetObjectX(string name, int x) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectX", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectX(name, x);
            }
            
            /// <summary>
            /// Forwards name1 then name2, both strings, with no duplicate-name check on this side.
            /// </summary>
            public virtual short SetObjectName(string name1, string name2) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SetObjectName", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                return ocx.SetObjectName(name1, name2);
            }
            
            /// <summary>
            /// Void with four int values. Nothing is returned, so the effect can only be seen
            /// through the control.
            /// </summary>
            public virtual void EraseArea(int x, int y, int w, int h) {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("EraseArea", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.EraseArea(x, y, w, h);
            }
            
            /// <summary>
            /// Void and parameterless; it forwards to a different ocx member from Preview2.
            /// </summary>
            public virtual void Preview() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Preview", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.Preview();
            }
            
            /// <summary>
            /// Void. Any attributes it restores are held by the control, because this class stores
            /// none between calls.
            /// </summary>
            public virtual void RestoreAttributes() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("RestoreAttributes", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.RestoreAttributes();
            }
            
            /// <summary>
            /// Void, and the counterpart call to RestoreAttributes above. The wrapper keeps no
            /// saved copy itself, so any pairing between the two is handled inside the control.
            /// </summary>
            public virtual void SaveAttributes() {
                if ((ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SaveAttributes", AxHost.ActiveXInvokeKind.MethodInvoke);
                }
                ocx.SaveAttributes();
            }
    }
}
