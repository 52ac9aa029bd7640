/*
 * Declares a COM dispatch event interface, the integer enums used for the component's settings,
 * and a sink class that receives the interface's events in managed code. The interface covers
 * errors, text lines, table cells, polygon points, print jobs and pages, pages, objects, mouse and
 * key input, fonts and pictures. The COM side calls the sink through the interface by dispatch ID.
 * Each sink method checks the delegate field paired with that event and invokes it with the same
 * arguments, or returns at once when the field is null. The sink's constructor clears every
 * delegate field and the cookie, so the sink drops each event until code assigns a delegate.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace VIEWPR32Lib
{
    /// <summary>
    /// This is a dispatch-only (IDispatch) interface, so callers reach each member by its DispId
    /// rather than by its slot or name. Each DispId must therefore equal the ID the COM side uses
    /// for that event, and reordering the members changes nothing. ComImport with this Guid binds
    /// the declaration to an existing COM interface identity instead of defining a new one.
    /// </summary>
    [ComImport]
    [Guid("AA70C0C2-2D16-11D4-99DD-AAD8C1F45126")]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DViewProEvents
    {
        /// <summary>
        /// This is the only negative dispatch ID here; the others run from 1 to 26 with no gaps.
        /// PreserveSig keeps the declared signature with no HRESULT-to-exception translation, and
        /// InternalCall means the runtime supplies the method body.
        /// </summary>
        [DispId(-608)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Error(short Number, [MarshalAs(UnmanagedType.BStr)] string Description);

        /// <summary>
        /// The line number comes as a 16-bit short, so this event cannot carry a value above 32767.
        /// The text is marshalled as a BSTR and arrives as a .NET string.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewParagraphLine(short LineNum, [MarshalAs(UnmanagedType.BStr)] string LineText);

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewTableCellAfter(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string CellText);

        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewTableCell(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string CellText);

        /// <summary>
        /// The point index is a short, while both coordinates are 32-bit ints.
        /// </summary>
        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPolyPoint(short PointNum, int X, int Y);

        /// <summary>
        /// This event and NewPrintJobAfter have no arguments and separate dispatch IDs (5 and 6),
        /// so each one reaches only its own sink method.
        /// </summary>
        [DispId(5)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPrintJob();

        [DispId(6)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPrintJobAfter();

        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPrintPage(short PageNum);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPrintPageAfter(short PageNum);

        /// <summary>
        /// EventType and Flag are raw shorts, and no enum in this file names their codes, so
        /// handlers get the numbers exactly as sent.
        /// </summary>
        [DispId(9)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseEvent(short EventType, short Flag, int X, int Y);

        /// <summary>
        /// The before/after page events (10 and 11) share a signature but are distinct IDs, just
        /// like the print-page pair 7 and 8.
        /// </summary>
        [DispId(10)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPageBefore(short PageNum);

        [DispId(11)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPageAfter(short PageNum);

        /// <summary>
        /// Unlike NewParagraphLine, this callback also carries the line's width, height, vertical
        /// position and the page it belongs to.
        /// </summary>
        [DispId(12)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewLineRTF(short LineNum, [MarshalAs(UnmanagedType.BStr)] string LineText, int LineWidth, int LineHeight, int Y, short PageNumRTF);

        /// <summary>
        /// The cell's position and size come as four ints in X, Y, width, height order, followed by
        /// the page number as a short.
        /// </summary>
        [DispId(13)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewTableCellRTF(short Row, short Col, [MarshalAs(UnmanagedType.BStr)] string CellText, int CellX, int CellY, int CellWidth, int CellHeight, short PageNumRTF);

        [DispId(14)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ScriptMessage(int MsgID, [MarshalAs(UnmanagedType.BStr)] string Msg);

        [DispId(15)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ObjectPositionAfter([MarshalAs(UnmanagedType.BStr)] string Name, int X, int Y, int W, int H);

        [DispId(16)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PrintAbort();

        [DispId(17)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void PrintDialogAfter([MarshalAs(UnmanagedType.BStr)] string Device, [MarshalAs(UnmanagedType.BStr)] string Info);

        /// <summary>
        /// NewObject and NewObjectAfter have identical parameter lists. Only their dispatch IDs, 18
        /// and 19, tell them apart.
        /// </summary>
        [DispId(18)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewObject([MarshalAs(UnmanagedType.BStr)] string Name, short ObjectType, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Fmt);

        [DispId(19)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewObjectAfter([MarshalAs(UnmanagedType.BStr)] string Name, short ObjectType, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Fmt);

        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void UpdateDocument();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void DragAndDropMouseUp(short Flag, int X, int Y);

        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewFont([MarshalAs(UnmanagedType.BStr)] string FontName);

        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void ScrollChange();

        /// <summary>
        /// The event carries two rectangles, each in X, Y, width, height order: first (X1, Y1, w1,
        /// h1), then (X2, Y2, w2, h2).
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void MouseSelect(int X1, int Y1, int w1, int h1, int X2, int Y2, int w2, int h2);

        /// <summary>
        /// KeyChar arrives as a short, not a char, so a handler must convert it itself if it wants
        /// a character.
        /// </summary>
        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void KeyEvent(short EventType, short KeyChar, short Flag, short RepeatCount);

        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void NewPicture(int Page, [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Filename);
    }

    /// <summary>
    /// Every enum member below has an explicit value. Reordering members leaves what they stand for
    /// unchanged, but editing a number changes the integer that code passes.
    /// </summary>
    public enum enumAction
    {
        Preview = 0,
        Print = 1,
        ChoosePrinterAndPrint = 2,
        DrawGrid = 3
    }

    public enum enumBackgroundMode
    {
        Opaque = 0,
        TransparentBkMode = 1
    }

    /// <summary>
    /// CollateDefault is 0, so default(enumCollate) and an unset field both read as CollateDefault.
    /// </summary>
    public enum enumCollate
    {
        CollateDefault = 0,
        CollateTrue = 1,
        CollateFalse = 2
    }

    public enum enumDefaultSource
    {
        DefaultSourceDefault = 0,
        DefaultSourceOnlyOne = 1,
        DefaultSourceLower = 2,
        DefaultSourceMiddle = 3,
        DefaultSourceManual = 4,
        DefaultSourceEnvelope = 5,
        DefaultSourceEnvManual = 6,
        DefaultSourceAuto = 7,
        DefaultSourceTractor = 8,
        DefaultSourceSmallFmt = 9,
        DefaultSourceLargeFmt = 10,
        DefaultSourceLargeCapacity = 11,
        DefaultSourceCassette = 12,
        DefaultSourceFormSource = 13
    }

    public enum enumDitherType
    {
        DitherTypeDefault = 0,
        DitherTypeNone = 1,
        DitherTypeCoarse = 2,
        DitherTypeFine = 3,
        DitherTypeLineArt = 4,
        DitherTypeErrorDiffusion = 5,
        DitherTypeGrayScale = 6
    }

    /// <summary>
    /// Numbering starts at 1 with no member for 0. default(enumDuplex) is therefore 0, which
    /// matches no named value.
    /// </summary>
    public enum enumDuplex
    {
        DuplexSimplex = 1,
        DuplexHorz = 2,
        DuplexVert = 3
    }

    public enum enumFillStyle
    {
        Transparent = 0,
        SolidFill = 1,
        BackwardDiagonal = 2,
        Cross = 3,
        DiagonalCross = 4,
        ForewardDiagonal = 5,
        HorizontalHatch = 6,
        VerticalHatch = 7
    }

    /// <summary>
    /// FontNone is 0, so an unset or defaulted value reads as no font rather than any named one.
    /// </summary>
    public enum enumFontName
    {
        FontNone = 0,
        FontArial = 1,
        FontCourier = 2,
        FontCourierNew = 3,
        FontFixedsys = 4,
        FontMarlett = 5,
        FontModern = 6,
        FontMSSansSerif = 7,
        FontMSSerif = 8,
        FontSmallFonts = 9,
        FontSymbol = 10,
        FontSystem = 11,
        FontTerminal = 12,
        FontTimesNewRoman = 13,
        FontWingdings = 14
    }

    public enum enumObjectAlign
    {
        LeftAlign = 0,
        CenterAlign = 1,
        RightAlign = 2,
        JustifyAlign = 3
    }

    public enum enumObjectBorderStyle
    {
        None = 0,
        SameAsPenStyle = 1
    }

    public enum enumObjectSelect
    {
        ObjectSelectNone = 0,
        ObjectSelectSingle = 1,
        ObjectSelectMultiple = 2,
        ObjectSelectCustom = 3
    }

    public enum enumOrientation
    {
        Portrait = 0,
        Landscape = 1
    }

    public enum enumPageBorder
    {
        NonePageBorder = 0,
        Box = 1,
        Bottom = 2,
        Top = 3,
        TopAndBottom = 4
    }

    /// <summary>
    /// Numbering starts at 1 and skips 15 through 19. Casting 0 or any value from 15 to 19 to this
    /// enum yields a value with no name; for example, (enumPageSize)16 prints as 16.
    /// </summary>
    public enum enumPageSize
    {
        PaperLetter = 1,
        PaperLegal = 2,
        PaperExecutive = 3,
        PaperTabloid = 4,
        PaperLedger = 5,
        PaperStatement = 6,
        PaperFolio = 7,
        PaperA3 = 8,
        PaperA4 = 9,
        PaperA5 = 10,
        PaperB4 = 11,
        PaperB5 = 12,
        PaperQuarto = 13,
        PaperCustomSize = 14,
        PaperCSheet = 20,
        PaperDSheet = 21,
        PaperESheet = 22,
        PaperLetterSmall = 23,
        PaperA4SmallSheet = 24,
        PaperSheet10by14 = 25,
        PaperSheet11by17 = 26,
        PaperNote = 27,
        PaperEnvelope9 = 28,
        PaperEnvelope10 = 29,
        PaperEnvelope11 = 30,
        PaperEnvelope12 = 31,
        PaperEnvelope14 = 32,
        PaperEnvelopeDL = 33,
        PaperEnvelopeC5 = 34,
        PaperEnvelopeC3 = 35,
        PaperEnvelopeC4 = 36,
        PaperEnvelopeC6 = 37,
        PaperEnvelopeC65 = 38,
        PaperEnvelopeB4 = 39,
        PaperEnvelopeB5 = 40,
        PaperEnvelopeB6 = 41,
        PaperEnvelopeItaly = 42,
        PaperEnvelopeMonarch = 43,
        PaperEnvelope634 = 44,
        PaperUSStdFanfold = 45,
        PaperGermanStdFanfold = 46,
        PaperGermanLegalFanfold = 47
    }

    public enum enumPenStyle
    {
        Solid = 0,
        Dash = 1,
        Dot = 2,
        DashDot = 3,
        DashDotDot = 4,
        InsideFrame = 5,
        NullPen = 6
    }

    /// <summary>
    /// PrintDlgBoth's value 3 is the sum of PrintDlgSetup (1) and PrintDlgAbort (2). Beyond that
    /// sum, this file defines no flag behaviour.
    /// </summary>
    public enum enumPrintDialog
    {
        PrintDlgNone = 0,
        PrintDlgSetup = 1,
        PrintDlgAbort = 2,
        PrintDlgBoth = 3
    }

    /// <summary>
    /// Every named quality other than the default is negative and falls as the label rises:
    /// PrtQDraft is -1 and PrtQHigh is -4. Numeric order therefore runs opposite to the labels, so
    /// PrtQHigh &lt; PrtQDraft.
    /// </summary>
    public enum enumPrintQuality
    {
        PrtQDefault = 0,
        PrtQDraft = -1,
        PrtQLow = -2,
        PrtQMedium = -3,
        PrtQHigh = -4
    }

    [ClassInterface(ClassInterfaceType.None)]
    public sealed partial class _DViewProEvents_SinkHelper : _DViewProEvents
    {
        /// <summary>
        /// Every method in this class follows the same pattern: it implements one interface
        /// callback and passes its arguments unchanged, in order, to the delegate field of the same
        /// event. When that field is null, the call returns and the event is dropped. Because of
        /// ClassInterfaceType.None, COM sees the class only through _DViewProEvents and not through
        /// a generated class interface.
        /// </summary>
        public void NewPicture(int page, string name, string filename)
        {
            if (m_NewPictureDelegate != null)
            {
                m_NewPictureDelegate(page, name, filename);
            }
        }

        /// <summary>
        /// The four shorts go to the delegate exactly as received, with no translation of event
        /// type, key code or flags.
        /// </summary>
        public void KeyEvent(short eventType, short keyChar, short flag, short repeatCount)
        {
            if (m_KeyEventDelegate != null)
            {
                m_KeyEventDelegate(eventType, keyChar, flag, repeatCount);
            }
        }

        /// <summary>
        /// All eight coordinates are passed by position, so the delegate must take them in the
        /// interface's order of first rectangle, then second.
        /// </summary>
        public void MouseSelect(int x1, int y1, int w1, int h1, int x2, int y2, int w2, int h2)
        {
            if (m_MouseSelectDelegate != null)
            {
                m_MouseSelectDelegate(x1, y1, w1, h1, x2, y2, w2, h2);
            }
        }

        /// <summary>
        /// This event has no arguments, so the only thing it does is invoke m_ScrollChangeDelegate
        /// when that field is set.
        /// </summary>
        public void ScrollChange()
        {
            if (m_ScrollChangeDelegate != null)
            {
                m_ScrollChangeDelegate();
            }
        }

        public void NewFont(string fontName)
        {
            if (m_NewFontDelegate != null)
            {
                m_NewFontDelegate(fontName);
            }
        }

        public void DragAndDropMouseUp(short flag, int x, int y)
        {
            if (m_DragAndDropMouseUpDelegate != null)
            {
                m_DragAndDropMouseUpDelegate(flag, x, y);
            }
        }

        public void UpdateDocument()
        {
            if (m_UpdateDocumentDelegate != null)
            {
                m_UpdateDocumentDelegate();
            }
        }

        /// <summary>
        /// This method and NewObject receive the same arguments but read different fields. A
        /// handler assigned to m_NewObjectDelegate never sees NewObjectAfter calls, and the reverse
        /// also holds.
        /// </summary>
        public void NewObjectAfter(string name, short objectType, int x, int y, int w, int h, string data, string fmt)
        {
            if (m_NewObjectAfterDelegate != null)
            {
                m_NewObjectAfterDelegate(name, objectType, x, y, w, h, data, fmt);
            }
        }

        public void NewObject(string name, short objectType, int x, int y, int w, int h, string data, string fmt)
        {
            if (m_NewObjectDelegate != null)
            {
                m_NewObjectDelegate(name, objectType, x, y, w, h, data, fmt);
            }
        }

        public void PrintDialogAfter(string device, string info)
        {
            if (m_PrintDialogAfterDelegate != null)
            {
                m_PrintDialogAfterDelegate(device, info);
            }
        }

        /// <summary>
        /// This method is reached through DispId 16 and forwards nothing but the call itself.
        /// </summary>
        public void PrintAbort()
        {
            if (m_PrintAbortDelegate != null)
            {
                m_PrintAbortDelegate();
            }
        }

        public void ObjectPositionAfter(string name, int x, int y, int w, int h)
        {
            if (m_ObjectPositionAfterDelegate != null)
            {
                m_ObjectPositionAfterDelegate(name, x, y, w, h);
            }
        }

        public void ScriptMessage(int msgId, string msg)
        {
            if (m_ScriptMessageDelegate != null)
            {
                m_ScriptMessageDelegate(msgId, msg);
            }
        }

        /// <summary>
        /// All eight values, including the trailing page number, are forwarded in the interface's
        /// order.
        /// </summary>
        public void NewTableCellRTF(short row, short col, string cellText, int cellX, int cellY, int cellWidth, int cellHeight, short pageNumRtf)
        {
            if (m_NewTableCellRTFDelegate != null)
            {
                m_NewTableCellRTFDelegate(row, col, cellText, cellX, cellY, cellWidth, cellHeight, pageNumRtf);
            }
        }

        /// <summary>
        /// As in the interface, the page number comes last, after the line's geometry.
        /// </summary>
        public void NewLineRTF(short lineNum, string lineText, int lineWidth, int lineHeight, int y, short pageNumRtf)
        {
            if (m_NewLineRTFDelegate != null)
            {
                m_NewLineRTFDelegate(lineNum, lineText, lineWidth, lineHeight, y, pageNumRtf);
            }
        }

        /// <summary>
        /// The before and after page callbacks read separate fields, so handling both requires
        /// assigning both.
        /// </summary>
        public void NewPageAfter(short pageNum)
        {
            if (m_NewPageAfterDelegate != null)
            {
                m_NewPageAfterDelegate(pageNum);
            }
        }

        public void NewPageBefore(short pageNum)
        {
            if (m_NewPageBeforeDelegate != null)
            {
                m_NewPageBeforeDelegate(pageNum);
            }
        }

        public void MouseEvent(short eventType, short flag, int x, int y)
        {
            if (m_MouseEventDelegate != null)
            {
                m_MouseEventDelegate(eventType, flag, x, y);
            }
        }

        /// <summary>
        /// The print-page pair follows the same split: NewPrintPage and NewPrintPageAfter each
        /// invoke only their own delegate.
        /// </summary>
        public void NewPrintPageAfter(short pageNum)
        {
            if (m_NewPrintPageAfterDelegate != null)
            {
                m_NewPrintPageAfterDelegate(pageNum);
            }
        }

        public void NewPrintPage(short pageNum)
        {
            if (m_NewPrintPageDelegate != null)
            {
                m_NewPrintPageDelegate(pageNum);
            }
        }

        public void NewPrintJobAfter()
        {
            if (m_NewPrintJobAfterDelegate != null)
            {
                m_NewPrintJobAfterDelegate();
            }
        }

        public void NewPrintJob()
        {
            if (m_NewPrintJobDelegate != null)
            {
                m_NewPrintJobDelegate();
            }
        }

        /// <summary>
        /// The point index stays a short, so indexes above 32767 cannot arrive through this event.
        /// </summary>
        public void NewPolyPoint(short pointNum, int x, int y)
        {
            if (m_NewPolyPointDelegate != null)
            {
                m_NewPolyPointDelegate(pointNum, x, y);
            }
        }

        public void NewTableCell(short row, short col, string cellText)
        {
            if (m_NewTableCellDelegate != null)
            {
                m_NewTableCellDelegate(row, col, cellText);
            }
        }

        public void NewTableCellAfter(short row, short col, string cellText)
        {
            if (m_NewTableCellAfterDelegate != null)
            {
                m_NewTableCellAfterDelegate(row, col, cellText);
            }
        }

        public void NewParagraphLine(short lineNum, string lineText)
        {
            if (m_NewParagraphLineDelegate != null)
            {
                m_NewParagraphLineDelegate(lineNum, lineText);
            }
        }

        /// <summary>
        /// This method is reached through the negative DispId -608. Apart from that ID, it forwards
        /// its number and text like every other callback.
        /// </summary>
        public void Error(short number, string description)
        {
            if (m_ErrorDelegate != null)
            {
                m_ErrorDelegate(number, description);
            }
        }

        /// <summary>
        /// The constructor is internal, so only code in this assembly can create a sink. It sets
        /// the cookie to 0 and all 27 delegate fields to null, so a new sink ignores every event
        /// until a field is assigned. These assignments match the values that fields of these types
        /// start with anyway.
        /// </summary>
        internal _DViewProEvents_SinkHelper()
        {
            m_dwCookie = 0;
            m_NewPictureDelegate = null;
            m_KeyEventDelegate = null;
            m_MouseSelectDelegate = null;
            m_ScrollChangeDelegate = null;
            m_NewFontDelegate = null;
            m_DragAndDropMouseUpDelegate = null;
            m_UpdateDocumentDelegate = null;
            m_NewObjectAfterDelegate = null;
            m_NewObjectDelegate = null;
            m_PrintDialogAfterDelegate = null;
            m_PrintAbortDelegate = null;
            m_ObjectPositionAfterDelegate = null;
            m_ScriptMessageDelegate = null;
            m_NewTableCellRTFDelegate = null;
            m_NewLineRTFDelegate = null;
            m_NewPageAfterDelegate = null;
            m_NewPageBeforeDelegate = null;
            m_MouseEventDelegate = null;
            m_NewPrintPageAfterDelegate = null;
            m_NewPrintPageDelegate = null;
            m_NewPrintJobAfterDelegate = null;
            m_NewPrintJobDelegate = null;
            m_NewPolyPointDelegate = null;
            m_NewTableCellDelegate = null;
            m_NewTableCellAfterDelegate = null;
            m_NewParagraphLineDelegate = null;
            m_ErrorDelegate = null;
        }

        /// <summary>
        /// Apart from the constructor's 0, nothing in this class reads or writes this field. Being
        /// public, it can be stored and read from outside.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// There is one public delegate field per interface method, 27 in all. Each method reads
        /// its field at the moment the event arrives, so assigning or clearing a field affects the
        /// next call of that event only. Assigning a field replaces whatever delegate it held
        /// before.
        /// </summary>
        public _DViewProEvents_ErrorEventHandler m_ErrorDelegate;
        public _DViewProEvents_NewParagraphLineEventHandler m_NewParagraphLineDelegate;
        public _DViewProEvents_NewTableCellAfterEventHandler m_NewTableCellAfterDelegate;
        public _DViewProEvents_NewTableCellEventHandler m_NewTableCellDelegate;
        public _DViewProEvents_NewPolyPointEventHandler m_NewPolyPointDelegate;
        public _DViewProEvents_NewPrintJobEventHandler m_NewPrintJobDelegate;
        public _DViewProEvents_NewPrintJobAfterEventHandler m_NewPrintJobAfterDelegate;
        public _DViewProEvents_NewPrintPageEventHandler m_NewPrintPageDelegate;
        public _DViewProEvents_NewPrintPageAfterEventHandler m_NewPrintPageAfterDelegate;
        public _DViewProEvents_MouseEventEventHandler m_MouseEventDelegate;
        public _DViewProEvents_NewPageBeforeEventHandler m_NewPageBeforeDelegate;
        public _DViewProEvents_NewPageAfterEventHandler m_NewPageAfterDelegate;
        public _DViewProEvents_NewLineRTFEventHandler m_NewLineRTFDelegate;
        public _DViewProEvents_NewTableCellRTFEventHandler m_NewTableCellRTFDelegate;
        public _DViewProEvents_ScriptMessageEventHandler m_ScriptMessageDelegate;
        public _DViewProEvents_ObjectPositionAfterEventHandler m_ObjectPositionAfterDelegate;
        public _DViewProEvents_PrintAbortEventHandler m_PrintAbortDelegate;
        public _DViewProEvents_PrintDialogAfterEventHandler m_PrintDialogAfterDelegate;
        public _DViewProEvents_NewObjectEventHandler m_NewObjectDelegate;
        public _DViewProEvents_NewObjectAfterEventHandler m_NewObjectAfterDelegate;
        public _DViewProEvents_UpdateDocumentEventHandler m_UpdateDocumentDelegate;
        public _DViewProEvents_DragAndDropMouseUpEventHandler m_DragAndDropMouseUpDelegate;
        public _DViewProEvents_NewFontEventHandler m_NewFontDelegate;
        public _DViewProEvents_ScrollChangeEventHandler m_ScrollChangeDelegate;
        public _DViewProEvents_MouseSelectEventHandler m_MouseSelectDelegate;
        public _DViewProEvents_KeyEventEventHandler m_KeyEventDelegate;
        /// <summary>
        /// This is the last field, paired with NewPicture (DispId 26). It receives the page as an
        /// int, unlike the short page numbers of the page and print-page events.
        /// </summary>
        public _DViewProEvents_NewPictureEventHandler m_NewPictureDelegate;
    }
}
