/*
 * Declares the delegate types for the _DViewProEvents notifications. Every one returns void, so
 * when several handlers are chained on one event, no result comes back to the raiser. Small
 * counters such as row, column, line and page numbers are 16-bit short values; coordinates and
 * sizes are 32-bit int.
 */
namespace VIEWPR32Lib
{
    // The delegates that the event provider and the sink helper use, one per _DViewProEvents
    // method, with that method's parameters. AxViewPro's events use 001's own delegates.

    public delegate void _DViewProEvents_ErrorEventHandler(short number, string description);
    public delegate void _DViewProEvents_NewParagraphLineEventHandler(short lineNum, string lineText);
    /// <summary>
    /// This has the same signature as the NewTableCell delegate below. One method can back either
    /// one, but as separate delegate types an instance of one cannot be assigned to the other
    /// without wrapping it in a new delegate.
    /// </summary>
    public delegate void _DViewProEvents_NewTableCellAfterEventHandler(short row, short col, string cellText);
    public delegate void _DViewProEvents_NewTableCellEventHandler(short row, short col, string cellText);
    public delegate void _DViewProEvents_NewPolyPointEventHandler(short pointNum, int x, int y);
    /// <summary>
    /// These handlers take no arguments, so the event carries no data beyond the fact that it was
    /// raised.
    /// </summary>
    public delegate void _DViewProEvents_NewPrintJobEventHandler();
    public delegate void _DViewProEvents_NewPrintJobAfterEventHandler();
    public delegate void _DViewProEvents_NewPrintPageEventHandler(short pageNum);
    public delegate void _DViewProEvents_NewPrintPageAfterEventHandler(short pageNum);
    public delegate void _DViewProEvents_MouseEventEventHandler(short eventType, short flag, int x, int y);
    public delegate void _DViewProEvents_NewPageBeforeEventHandler(short pageNum);
    public delegate void _DViewProEvents_NewPageAfterEventHandler(short pageNum);
    public delegate void _DViewProEvents_NewLineRTFEventHandler(short lineNum, string lineText, int lineWidth, int lineHeight, int y, short pageNumRtf);
    public delegate void _DViewProEvents_NewTableCellRTFEventHandler(short row, short col, string cellText, int cellX, int cellY, int cellWidth, int cellHeight, short pageNumRtf);
    public delegate void _DViewProEvents_ScriptMessageEventHandler(int msgId, string msg);
    public delegate void _DViewProEvents_ObjectPositionAfterEventHandler(string name, int x, int y, int w, int h);
    public delegate void _DViewProEvents_PrintAbortEventHandler();
    public delegate void _DViewProEvents_PrintDialogAfterEventHandler(string device, string info);
    /// <summary>
    /// The NewObject and NewObjectAfter delegates share a signature but are separate types, like
    /// the table-cell pair.
    /// </summary>
    public delegate void _DViewProEvents_NewObjectEventHandler(string name, short objectType, int x, int y, int w, int h, string data, string fmt);
    public delegate void _DViewProEvents_NewObjectAfterEventHandler(string name, short objectType, int x, int y, int w, int h, string data, string fmt);
    public delegate void _DViewProEvents_UpdateDocumentEventHandler();
    public delegate void _DViewProEvents_DragAndDropMouseUpEventHandler(short flag, int x, int y);
    public delegate void _DViewProEvents_NewFontEventHandler(string fontName);
    public delegate void _DViewProEvents_ScrollChangeEventHandler();
    /// <summary>
    /// This takes two groups of four ints, each group being x, y, w and h.
    /// </summary>
    public delegate void _DViewProEvents_MouseSelectEventHandler(int x1, int y1, int w1, int h1, int x2, int y2, int w2, int h2);
    public delegate void _DViewProEvents_KeyEventEventHandler(short eventType, short keyChar, short flag, short repeatCount);
    /// <summary>
    /// Here page is an int, while the other page-number parameters are short.
    /// </summary>
    public delegate void _DViewProEvents_NewPictureEventHandler(int page, string name, string filename);
}
