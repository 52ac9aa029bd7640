/*
 * Declares how managed code calls a COM control's automation interface. The runtime implements
 * every member: each method call or property access goes to the control's IDispatch Invoke under
 * the DispId in its attribute, with arguments packed as VARIANTs in declaration order. Strings
 * cross as BSTRs, most methods return a short or int whose meaning the control defines, and a few
 * return strings or dispatch objects. The control keeps all state between calls, so paired members
 * such as StartDoc and EndDoc are ordered only by what the control enforces.
 */
namespace VIEWPR32Lib
{
	using System;
	using System.Security;
	using System.Runtime.CompilerServices;
	using System.Runtime.InteropServices;
	
	
	/// <summary>
	/// The Guid is the interface ID the runtime asks for through QueryInterface when a COM object
	/// is cast to this type, so it must equal the control's dispinterface ID or the cast throws
	/// InvalidCastException. Because calls go through Invoke by DispId rather than through vtable
	/// slots, reordering members in this file changes nothing at run time, while changing a DispId
	/// sends the call to a different member.
	/// </summary>
	[Guid("AA70C0C1-2D16-11D4-99DD-AAD8C1F45126"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _DViewPro
	{
		/// <summary>
		/// InternalCall means there is no managed body; the runtime builds the dispatch call. The
		/// short result comes back from the VARIANT Invoke fills in. This declaration fixes only
		/// its type, not which values mean success, so each code must be read as the control
		/// defines it.
		/// </summary>
		[DispId(122)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StartDoc();
		/// <summary>
		/// StartDoc and EndDoc are separate dispatch calls with nothing tying them together here,
		/// as are StartOverlay/EndOverlay, StartAppend/EndAppend, SaveAttributes/RestoreAttributes
		/// and SetMouseCapture/ReleaseMouseCapture. If managed code throws between the two halves,
		/// the closing call is skipped unless the caller wraps the pair in try/finally.
		/// </summary>
		[DispId(123)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short EndDoc();
		[DispId(124)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short NewPage();
		[DispId(125)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPixel();
		[DispId(126)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawLine(int X, int Y);
		[DispId(127)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawLine2(int X1, int Y1, int X2, int Y2);
		[DispId(128)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawRectangle(int X, int Y);
		[DispId(129)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawEllipse(int X, int Y);
		[DispId(130)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawRoundRect(int X2, int Y2, int x3, int y3);
		[DispId(131)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawArc(int X2, int Y2, int x3, int y3, int x4, int y4);
		[DispId(132)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawChord(int X2, int Y2, int x3, int y3, int x4, int y4);
		[DispId(133)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPie(int X2, int Y2, int x3, int y3, int x4, int y4);
		[DispId(134)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawCircle(int radius);
		[DispId(135)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawText(int X, int Y, [MarshalAs(UnmanagedType.BStr)] string Text);
		[DispId(136)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPicture([MarshalAs(UnmanagedType.BStr)] string Filename, int X, int Y, int W, int H);
		[DispId(137)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintPages(System.Int16 StartPage, System.Int16 EndPage);
		[DispId(138)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetScrollPosition(System.Int16 Bar, System.Int16 Pos);
		[DispId(139)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetScrollPosition(System.Int16 Bar);
		[DispId(140)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SaveDocument([MarshalAs(UnmanagedType.BStr)] string FilePath);
		[DispId(141)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadDocument([MarshalAs(UnmanagedType.BStr)] string FilePath);
		[DispId(142)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ExportPage([MarshalAs(UnmanagedType.BStr)] string FilePath, System.Int16 Page);
		[DispId(143)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ImportPage([MarshalAs(UnmanagedType.BStr)] string FilePath);
		[DispId(144)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawCircle2(int X, int Y, int radius);
		[DispId(145)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawEllipse2(int X, int Y, int W, int H);
		[DispId(146)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawRectangle2(int X, int Y, int W, int H);
		[DispId(147)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawRoundRect2(int X, int Y, int W, int H, int w2, int h2);
		[DispId(148)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short KillPrintJob();
		[DispId(149)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetPalettePicture([MarshalAs(UnmanagedType.BStr)] string Filename);
		/// <summary>
		/// W, H and ColorBits are Int16, so each must lie in -32768 to 32767; for example, a width
		/// of 40000 cannot be passed without wrapping.
		/// </summary>
		[DispId(150)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ConvertWmfToBmp([MarshalAs(UnmanagedType.BStr)] string InputFile, [MarshalAs(UnmanagedType.BStr)] string OutputFile, System.Int16 W, System.Int16 H, System.Int16 ColorBits);
		[DispId(151)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetCustomFontName([MarshalAs(UnmanagedType.BStr)] string FontName);
		/// <summary>
		/// X and Y are passed by value, so the control cannot write converted values back into the
		/// caller's variables. Whatever it computes has to be read through some other member. The
		/// same holds for ClientToPage, PolyPointToPage and both PageToPolyPoint methods.
		/// </summary>
		[DispId(152)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PageToClient(int X, int Y);
		[DispId(153)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ClientToPage(int X, int Y);
		/// <summary>
		/// Takes an Int16 page number and returns short. The matching EndOverlay takes no argument,
		/// so nothing in the calls says which StartOverlay an EndOverlay closes.
		/// </summary>
		[DispId(154)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StartOverlay(System.Int16 Page);
		[DispId(155)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short EndOverlay();
		[DispId(156)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short CaptureScreen(System.Int16 Flag);
		[DispId(157)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetBitmapSize([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(158)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetClipboardBitmapSize();
		/// <summary>
		/// Window handles travel as 32-bit ints. An IntPtr such as Control.Handle must be converted
		/// with ToInt32, which throws OverflowException in a 64-bit process if the value does not
		/// fit.
		/// </summary>
		[DispId(159)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetFormSize(int hWnd);
		[DispId(160)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintForm(int hWnd);
		[DispId(161)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintClipboard();
		[DispId(162)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetCustomUnit(System.Int16 unit);
		/// <summary>
		/// Returns int, unlike the short results of its neighbours, so the caller gets a 32-bit
		/// value and should not narrow it to short without checking its range.
		/// </summary>
		[DispId(163)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetMetaFileInfo([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(164)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetWmfRenderDPI(System.Int16 DPI);
		/// <summary>
		/// The count here and the Int16 index taken by GetPrinter form a count-then-fetch pair, as
		/// do GetObjectCount/GetObjectName, GetMemPageCount/GetMemPageName and
		/// GetMetaPageCount/GetMetaPageName. Whether indexes start at zero or one is left to the
		/// control.
		/// </summary>
		[DispId(165)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetPrinterCount();
		[DispId(166)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetPrinter(System.Int16 Index);
		[DispId(167)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool SetPrinter([MarshalAs(UnmanagedType.BStr)] string DeviceName);
		[DispId(168)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LPrint([MarshalAs(UnmanagedType.BStr)] string dataString);
		[DispId(169)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadScript([MarshalAs(UnmanagedType.BStr)] string Path);
		[DispId(170)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ShowPage(System.Int16 Page);
		[DispId(171)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void HideScrollBar(System.Int16 Bar, System.Int16 Hide);
		[DispId(172)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetPagePosition(System.Int16 Orient, System.Int16 Pos);
		[DispId(173)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintPages2(System.Int16 StartPage, System.Int16 EndPage);
		[DispId(174)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetDocName([MarshalAs(UnmanagedType.BStr)] string Name);
		/// <summary>
		/// The three strings are positional: swapping DlgCaption and Message still compiles,
		/// because both are string, and the control receives them in the swapped places.
		/// </summary>
		[DispId(175)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetAbortText([MarshalAs(UnmanagedType.BStr)] string DlgCaption, [MarshalAs(UnmanagedType.BStr)] string Message, [MarshalAs(UnmanagedType.BStr)] string CancelCaption);
		[DispId(176)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetCalcZoom(System.Int16 PageWidth);
		[DispId(177)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetControlInfo(System.Int16 which, [MarshalAs(UnmanagedType.BStr)] string Info);
		[DispId(178)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetControlInfo(System.Int16 which);
		[DispId(179)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short AppendScriptLine([MarshalAs(UnmanagedType.BStr)] string Filename, [MarshalAs(UnmanagedType.BStr)] string ScriptLine);
		[DispId(180)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SendScriptMessage(int MsgID, [MarshalAs(UnmanagedType.BStr)] string Msg);
		[DispId(181)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CenterPage();
		[DispId(182)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int SetCursor(int hInst, [MarshalAs(UnmanagedType.BStr)] string cursorName);
		[DispId(183)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LPrint2([MarshalAs(UnmanagedType.BStr)] string dataString);
		[DispId(184)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short AddHotspot([MarshalAs(UnmanagedType.BStr)] string Name, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data);
		[DispId(185)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetHotspot(System.Int16 Index, int X, int Y);
		[DispId(186)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetHotspotCount();
		[DispId(187)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveHotspot(System.Int16 Index);
		/// <summary>
		/// The Int16 capability selector sits between the two strings. A caller that builds the
		/// string arguments first must still place them first and last, with the selector in the
		/// middle.
		/// </summary>
		[DispId(188)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetPrinterCapabilities([MarshalAs(UnmanagedType.BStr)] string Device, System.Int16 Capability, [MarshalAs(UnmanagedType.BStr)] string Port);
		[DispId(189)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AbortPrintDialog();
		[DispId(190)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetObjectCount();
		[DispId(191)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetObjectName(System.Int16 Index);
		[DispId(192)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveObject([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(193)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetObjectInfo([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(194)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetObjectIndex([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(195)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetObjectFromPosition(int X, int Y);
		[DispId(196)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetSelectedObject();
		[DispId(197)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void UpdateDoc();
		[DispId(198)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short AddObject([MarshalAs(UnmanagedType.BStr)] string Name, System.Int16 ObjectType, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Fmt, [MarshalAs(UnmanagedType.BStr)] string Attrib, [MarshalAs(UnmanagedType.BStr)] string AttribAfter);
		[DispId(199)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SaveObjects([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(200)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void LoadObjects([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(201)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ModifyObject([MarshalAs(UnmanagedType.BStr)] string Name, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Fmt, [MarshalAs(UnmanagedType.BStr)] string Attrib, [MarshalAs(UnmanagedType.BStr)] string AttribAfter, int Modify, int Replace);
		[DispId(202)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int StartDragAndDrop(int hInst, [MarshalAs(UnmanagedType.BStr)] string cursorName);
		[DispId(203)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DrawBoundGrid2(System.Int16 CellNumHorz, System.Int16 CellNumVert);
		[DispId(204)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DrawBoundGrid(System.Int16 Flag);
		[DispId(205)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ShowFileDialog(int Open, [MarshalAs(UnmanagedType.BStr)] string Ext, [MarshalAs(UnmanagedType.BStr)] string Filename, [MarshalAs(UnmanagedType.BStr)] string Filter);
		[DispId(206)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short InsertObject(System.Int16 InsertIndex, [MarshalAs(UnmanagedType.BStr)] string Name, System.Int16 ObjectType, int X, int Y, int W, int H, [MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Fmt, [MarshalAs(UnmanagedType.BStr)] string Attrib, [MarshalAs(UnmanagedType.BStr)] string AttribAfter);
		[DispId(207)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short Undo();
		[DispId(208)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string ParseStr([MarshalAs(UnmanagedType.BStr)] string str, [MarshalAs(UnmanagedType.BStr)] string token1, [MarshalAs(UnmanagedType.BStr)] string token2);
		[DispId(209)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SelectObject([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(210)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectOrder([MarshalAs(UnmanagedType.BStr)] string Name, System.Int16 Index);
		[DispId(211)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetCurrentPageObjects(System.Int16 Page);
		[DispId(212)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetObjectPageCount();
		[DispId(213)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawCurrentPageObjects();
		/// <summary>
		/// Takes no page argument; RemoveCurrentPageObjects at DispId 215 is a separate member, so
		/// choosing between them is a choice of DispId, not of a flag.
		/// </summary>
		[DispId(214)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveAllPageObjects();
		[DispId(215)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveCurrentPageObjects();
		[DispId(216)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetObjectPictureHandle([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(217)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StartAppend();
		[DispId(218)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short EndAppend();
		[DispId(219)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveObjectPage(System.Int16 Index);
		[DispId(220)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void StoreCurrentPageObjects();
		[DispId(221)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SaveScript([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(222)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string LoadString([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(223)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short EnumerateFonts(int Style);
		[DispId(224)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string ReplaceStr([MarshalAs(UnmanagedType.BStr)] string sIn, [MarshalAs(UnmanagedType.BStr)] string sFind, [MarshalAs(UnmanagedType.BStr)] string sReplace);
		[DispId(225)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SaveScript2([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(226)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RunScript([MarshalAs(UnmanagedType.BStr)] string Data);
		[DispId(227)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ClipPage(int marginL, int marginR, int marginT, int marginB, System.Int16 Flag);
		[DispId(228)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SaveAttributes();
		[DispId(229)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RestoreAttributes();
		[DispId(230)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Preview();
		[DispId(231)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void EraseArea(int X, int Y, int W, int H);
		[DispId(232)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectName([MarshalAs(UnmanagedType.BStr)] string Name1, [MarshalAs(UnmanagedType.BStr)] string Name2);
		[DispId(233)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectX([MarshalAs(UnmanagedType.BStr)] string Name, int X);
		[DispId(234)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectY([MarshalAs(UnmanagedType.BStr)] string Name, int Y);
		[DispId(235)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectW([MarshalAs(UnmanagedType.BStr)] string Name, int W);
		[DispId(236)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectH([MarshalAs(UnmanagedType.BStr)] string Name, int H);
		[DispId(237)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectData([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Data);
		[DispId(238)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectAttrib([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Attrib, System.Int16 Merge);
		[DispId(239)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetObjectAttribValue([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Property);
		[DispId(240)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetObjectAttribString([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Property);
		[DispId(241)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SaveDocumentToRTF([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(242)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetTextW([MarshalAs(UnmanagedType.BStr)] string Text);
		[DispId(243)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetTextH();
		[DispId(244)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RepeatStr([MarshalAs(UnmanagedType.BStr)] string Data, System.Int16 Count, [MarshalAs(UnmanagedType.BStr)] string Token);
		[DispId(245)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawArc2(int X1, int Y1, int X2, int Y2, int x3, int y3, int x4, System.Int16 y4);
		[DispId(246)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawChord2(int X1, int Y1, int X2, int Y2, int x3, int y3, int x4, System.Int16 y4);
		[DispId(247)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPie2(int X1, int Y1, int X2, int Y2, int x3, int y3, int x4, int y4);
		[DispId(248)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPixel2(int X, int Y);
		/// <summary>
		/// Nothing in these declarations links StringToArray to GetArrayItem beyond their names.
		/// Any dependence of GetArrayItem's Int16 index on an earlier StringToArray call is held
		/// inside the control.
		/// </summary>
		[DispId(249)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StringToArray([MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string Token);
		[DispId(250)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetArrayItem(System.Int16 Index);
		[DispId(251)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetCharSetType([MarshalAs(UnmanagedType.BStr)] string FontName);
		[DispId(252)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMemPageCount();
		[DispId(253)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMemPageName(System.Int16 Index);
		[DispId(254)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMemPageInfo([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(255)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawMemPage([MarshalAs(UnmanagedType.BStr)] string Name, int X, int Y, int W, int H);
		[DispId(256)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ImportMemPage([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(257)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveMemPage([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(258)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveAllMemPages();
		[DispId(259)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StoreMemPage(System.Int16 Page, [MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(260)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short EndSideBySideView();
		[DispId(261)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StartSideBySideView();
		[DispId(262)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StartSideBySideView2(System.Int16 pageColCount, System.Int16 pageRowCount);
		[DispId(263)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMemPageIndex([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(264)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintMemPages(System.Int16 StartPage, System.Int16 EndPage);
		[DispId(265)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveDocument();
		[DispId(266)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadMemDocument();
		[DispId(267)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short AddMemPageToDoc([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(268)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Preview2();
		[DispId(285)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetBoundingRect([MarshalAs(UnmanagedType.BStr)] string Data);
		[DispId(286)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetPolyFlip([MarshalAs(UnmanagedType.BStr)] string Data, System.Int16 Flag);
		[DispId(287)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PolyPointToPage(int X, int Y);
		[DispId(288)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPolyObject([MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string SubAttrib, int X, int Y, int W, int H);
		[DispId(289)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawPolyObject2([MarshalAs(UnmanagedType.BStr)] string Data, [MarshalAs(UnmanagedType.BStr)] string SubAttrib, int X, int Y, int W, int H, System.Int16 a, int xRef, int yRef, System.Int16 nDraw, int xCalc, int yCalc);
		[DispId(290)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PageToPolyPoint(int X, int Y);
		[DispId(291)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void PageToPolyPoint2(int X, int Y, [MarshalAs(UnmanagedType.BStr)] string Info);
		[DispId(292)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetAttributes([MarshalAs(UnmanagedType.BStr)] string Attrib);
		[DispId(293)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short TransformPoint(int X, int Y, int CurrentX, int CurrentY, float ScaleObjectHorz, float ScaleObjectVert, int ObjectRotation, int ObjectTranslationX, int ObjectTranslationY);
		[DispId(294)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RenderObject([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(295)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string MergeAttribString([MarshalAs(UnmanagedType.BStr)] string Attrib1, [MarshalAs(UnmanagedType.BStr)] string Attrib2);
		[DispId(296)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetAttribItem([MarshalAs(UnmanagedType.BStr)] string Attrib, [MarshalAs(UnmanagedType.BStr)] string ItemName);
		[DispId(297)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetObjectFormat([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Fmt);
		[DispId(298)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int SetMouseCapture(int hWnd);
		[DispId(299)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int ReleaseMouseCapture();
		[DispId(300)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int IsMouseInsidePage();
		[DispId(302)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ShowToolTip([MarshalAs(UnmanagedType.BStr)] string Text, System.Int16 show, System.Int16 X, System.Int16 Y, [MarshalAs(UnmanagedType.BStr)] string Info);
		[DispId(304)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetEditBoxInfo([MarshalAs(UnmanagedType.BStr)] string Info);
		[DispId(305)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetSelectedObjectCount();
		[DispId(306)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SelectAll();
		[DispId(307)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMemObjectCount();
		[DispId(308)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMemObjectName(System.Int16 Index);
		[DispId(309)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveMemObject([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(310)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMemObjectInfo([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(311)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMemObjectIndex([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(312)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short StoreMemObject([MarshalAs(UnmanagedType.BStr)] string Name1, [MarshalAs(UnmanagedType.BStr)] string Name2);
		[DispId(313)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveAllMemObjects();
		[DispId(314)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadMemObject([MarshalAs(UnmanagedType.BStr)] string Name1, [MarshalAs(UnmanagedType.BStr)] string Name2);
		[DispId(315)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ShiftSelectedObjects(int dx, int dy);
		[DispId(316)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SetShiftDistance(int dx, int dy);
		[DispId(317)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawArrow(int X1, int Y1, int X2, int Y2, int headLength, int headWidth);
		[DispId(318)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short PrintPagesDC(System.Int16 StartPage, System.Int16 EndPage, int hDC);
		[DispId(319)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetScript();
		[DispId(322)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DoAction([MarshalAs(UnmanagedType.BStr)] string Action, [MarshalAs(UnmanagedType.BStr)] string param1, [MarshalAs(UnmanagedType.BStr)] string param2);
		[DispId(323)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string SetObjectProperty([MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string key, [MarshalAs(UnmanagedType.BStr)] string value);
		[DispId(324)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SaveObjectDocument([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(325)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadObjectDocument([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(326)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ClearMemObjectDocument();
		[DispId(327)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadMemObjectDocument([MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(328)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short SaveMemObjectFile(int Page, [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string Filename);
		[DispId(329)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string NetAction([MarshalAs(UnmanagedType.BStr)] string Action, [MarshalAs(UnmanagedType.BStr)] string param1, [MarshalAs(UnmanagedType.BStr)] string param2);
		[DispId(330)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short ExportMetaPage([MarshalAs(UnmanagedType.BStr)] string Name, System.Int16 Page);
		[DispId(331)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetMetaPage([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(332)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveMetaPage([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(333)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool MetaPageExists([MarshalAs(UnmanagedType.BStr)] string Name);
		[DispId(334)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short GetMetaPageCount();
		[DispId(335)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetMetaPageName(System.Int16 Index);
		[DispId(336)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short RemoveAllMetaPages();
		[DispId(337)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short LoadMetaPage(int Page, [MarshalAs(UnmanagedType.BStr)] string Name, [MarshalAs(UnmanagedType.BStr)] string metaname);
		[DispId(338)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		short DrawMetaPage(int hMetaHandle, int X, int Y, int W, int H, int fullPage);
		[DispId(339)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object MetaHandleToBmpPicture(int metaHandle, System.Int16 W, System.Int16 H, System.Int16 ColorBits);
		[DispId(340)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object MetaHandleToEmfPicture(int metaHandle);
		[DispId(341)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int GetMetaPageByIndex(System.Int16 Page);
		[DispId(-552)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AboutBox();
		
		/// <summary>
		/// What the Designer reads and sets besides, from the unused DispIds 27 on.
		/// </summary>
		[DispId(27)]
		string ObjectPath { get; set; }
		/// <summary>
		/// Each property uses one DispId for both directions: reads are sent as
		/// DISPATCH_PROPERTYGET and writes as DISPATCH_PROPERTYPUT on the same id. A bool property
		/// carries VARIANT_BOOL, -1 or 0.
		/// </summary>
		[DispId(28)]
		bool ObjectEdit { get; set; }
		[DispId(29)]
		short PageAdvance { get; set; }
		[DispId(30)]
		bool KeepAspect { get; set; }
		[DispId(31)]
		bool MouseZoom { get; set; }
		[DispId(32)]
		bool MouseScroll { get; set; }
		/// <summary>
		/// OLE colour values are laid out as 0x00BBGGRR, so pure red is 0x000000FF. A system colour
		/// index sets the top bit, as in 0x8000000F, which fits a uint but would read as a negative
		/// number if held in an int.
		/// </summary>
		[DispId(33)]
		uint EditBoxColor { get; set; }
		[DispId(34)]
		uint ObjectBorderColor { get; set; }
		[DispId(35)]
		uint ObjectBKColor { get; set; }
		[DispId(36)]
		string FilePath { get; set; }
		[DispId(37)]
		short ObjectPageIndex { get; set; }
		[DispId(38)]
		int X { get; set; }
		[DispId(39)]
		int Y { get; set; }
		/// <summary>
		/// An enum-typed property is sent as its underlying integer type, so the control sees only
		/// the number; casting an out-of-range integer to the enum compiles and is passed through
		/// unchanged.
		/// </summary>
		[DispId(40)]
		enumPrintDialog PrintDialog { get; set; }
		[DispId(41)]
		string String { get; set; }
		[DispId(42)]
		string TableFormat { get; set; }
		[DispId(43)]
		string String2 { get; set; }
		[DispId(44)]
		string String3 { get; set; }
		/// <summary>
		/// PageWidth is an int, but GetCalcZoom takes its PageWidth argument as Int16. Passing this
		/// property there needs a cast, and in unchecked code a width of 33000 arrives as -32536.
		/// </summary>
		[DispId(45)]
		int PageWidth { get; set; }
		[DispId(46)]
		int PageHeight { get; set; }
		/// <summary>
		/// GetObject is a method with its own DispId (47) inside the property block, so it is
		/// invoked as a call, not as a property get.
		/// </summary>
		[DispId(47)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetObject();
		
		/// <summary>
		/// The properties AxViewPro forwards, by the wrappers' DispIds: OLE colours as uint, the picture
		/// as stdole.StdPicture.
		/// </summary>
		[DispId(-513)]
		uint ForeColor { get; set; }
		/// <summary>
		/// -513 and -501 are the standard DISPID_FORECOLOR and DISPID_BACKCOLOR, so containers that
		/// handle stock colour properties by those ids reach these two without any knowledge of
		/// this interface.
		/// </summary>
		[DispId(-501)]
		uint BackColor { get; set; }
		[DispId(1)]
		enumPageSize PageSize { get; set; }
		[DispId(2)]
		int ChangeHorz { get; set; }
		[DispId(3)]
		int ChangeVert { get; set; }
		/// <summary>
		/// Assigning this enum is a DISPATCH_PROPERTYPUT like any other property set; any work the
		/// control does on assignment happens inside that single Invoke.
		/// </summary>
		[DispId(4)]
		enumAction Action { get; set; }
		[DispId(5)]
		int PenWidth { get; set; }
		[DispId(6)]
		int MarginLeft { get; set; }
		[DispId(7)]
		int MarginTop { get; set; }
		[DispId(8)]
		int MarginRight { get; set; }
		[DispId(9)]
		int MarginBottom { get; set; }
		[DispId(10)]
		int GridCellWidth { get; set; }
		[DispId(11)]
		int GridCellHeight { get; set; }
		[DispId(12)]
		enumPenStyle PenStyle { get; set; }
		[DispId(13)]
		enumFillStyle FillStyle { get; set; }
		[DispId(14)]
		enumBackgroundMode BackgroundMode { get; set; }
		[DispId(15)]
		short TextAngle { get; set; }
		[DispId(16)]
		int ObjectWidth { get; set; }
		[DispId(17)]
		int ObjectHeight { get; set; }
		/// <summary>
		/// Single-precision like the TransformPoint arguments, so values assigned from double lose
		/// precision the same way, for example 0.1 becomes about 0.100000001.
		/// </summary>
		[DispId(18)]
		float ScaleObjectHorz { get; set; }
		[DispId(19)]
		float ScaleObjectVert { get; set; }
		[DispId(20)]
		enumObjectBorderStyle ObjectBorderStyle { get; set; }
		[DispId(84)]
		string ObjectFontName { get; set; }
		[DispId(85)]
		string TableAttribute { get; set; }
		[DispId(86)]
		string TableRow { get; set; }
		[DispId(87)]
		string TableRowRTF { get; set; }
		[DispId(88)]
		string CalcTableRow { get; set; }
		[DispId(89)]
		string CalcTableRowRTF { get; set; }
		[DispId(90)]
		float ObjectAdjustVert { get; set; }
		[DispId(91)]
		uint AmbientColor { get; set; }
		/// <summary>
		/// StdPicture is the stdole picture type, so the project must reference stdole. Setting the
		/// property hands the control a COM reference, and reading it returns a wrapper around the
		/// object the control holds.
		/// </summary>
		[DispId(92)]
		stdole.StdPicture Picture { get; set; }
		[DispId(93)]
		short Zoom { get; set; }
		[DispId(94)]
		short ScaleContentHorz { get; set; }
		[DispId(95)]
		short ScaleContentVert { get; set; }
		[DispId(96)]
		enumOrientation Orientation { get; set; }
		[DispId(97)]
		int MoveContentHorz { get; set; }
		[DispId(98)]
		int MoveContentVert { get; set; }
		/// <summary>
		/// CurrentPage and TotalPages are both settable shorts, so like the Int16 page arguments
		/// they cannot go past 32767.
		/// </summary>
		[DispId(99)]
		short CurrentPage { get; set; }
		[DispId(100)]
		short TotalPages { get; set; }
		[DispId(101)]
		int CurrentX { get; set; }
		[DispId(102)]
		int CurrentY { get; set; }
		[DispId(103)]
		int TextHeight { get; set; }
		[DispId(104)]
		short GridHorz { get; set; }
		[DispId(105)]
		short GridVert { get; set; }
		/// <summary>
		/// The ids 269 to 284 used here fill the gap between Preview2 (268) and GetBoundingRect
		/// (285). Methods and properties share one DispId space, so a new member needs an id that
		/// neither kind already uses in this interface.
		/// </summary>
		[DispId(269)]
		int W { get; set; }
		[DispId(270)]
		int H { get; set; }
		[DispId(271)]
		int X1 { get; set; }
		[DispId(272)]
		int Y1 { get; set; }
		[DispId(273)]
		int X2 { get; set; }
		[DispId(274)]
		int Y2 { get; set; }
		[DispId(275)]
		short ObjectFlip { get; set; }
		[DispId(276)]
		int RefX { get; set; }
		[DispId(277)]
		int RefY { get; set; }
		[DispId(278)]
		int ObjW { get; set; }
		[DispId(279)]
		int ObjH { get; set; }
		[DispId(280)]
		int ObjX { get; set; }
		[DispId(281)]
		int ObjY { get; set; }
		[DispId(282)]
		short SubType { get; set; }
		[DispId(283)]
		string Tag { get; set; }
		[DispId(284)]
		bool DragBorder { get; set; }
		/// <summary>
		/// Id 301 sits between IsMouseInsidePage (300) and ShowToolTip (302), and ObjectSelect's
		/// 303 sits between ShowToolTip and SetEditBoxInfo (304). This is one more place where
		/// properties and methods are interleaved in the same numbering.
		/// </summary>
		[DispId(301)]
		bool ErrorDialogBox { get; set; }
		[DispId(303)]
		enumObjectSelect ObjectSelect { get; set; }
		/// <summary>
		/// Ids 320 and 321 fall between GetScript (319) and DoAction (322). FontCharset is an int,
		/// the same type GetCharSetType returns, so that method's result can be assigned here
		/// without conversion.
		/// </summary>
		[DispId(320)]
		int FontCharset { get; set; }
		[DispId(321)]
		bool ObjectRTL { get; set; }
	}
}
