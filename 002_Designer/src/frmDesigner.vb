' Main window of a page-layout report designer built around the ViewPro1 control, which holds the
' pages and their objects, while this form supplies the menus, a page list, a zoom list and a
' palette of object kinds. Objects are added by dragging from lstObject onto the control, and the
' drop event builds a uniquely named object with a default size, content and attributes. Copy,
' paste, reorder, delete and keyboard nudging all act on the control's current selection. Page
' changes, saves, exports and printing first call StoreCurrentPageObjects, so the edited page is
' kept before the page index moves or the document is written. Redrawing goes through UpdateDoc,
' whose UpdateDocument event draws the current page, the optional dotted grid and the preview; all
' sizes are twips, with INCH set to 1440 in Initialize, which both Load and File New run.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmDesigner
	Inherits System.Windows.Forms.Form
	
	'Object types
	Private Const OBJECT_TEXT As Short = 1
	''' <summary>
	''' These codes go straight to the control's AddObject as the object type, and
	''' GetUniqueObjectName maps most of them to a three-letter name prefix; a code with no prefix
	''' case produces names with an empty prefix.
	''' </summary>
	Private Const OBJECT_PARAGRAPH As Short = 2
	Private Const OBJECT_TEXTRTF0 As Short = 3
	Private Const OBJECT_TEXTRTF As Short = 4
	Private Const OBJECT_TABLERTF0 As Short = 5
	Private Const OBJECT_TABLERTF As Short = 6
	Private Const OBJECT_PICTURE As Short = 7
	Private Const OBJECT_LINE As Short = 8
	Private Const OBJECT_RECTANGLE As Short = 9
	Private Const OBJECT_CIRCLE As Short = 10
	Private Const OBJECT_ELLIPSE As Short = 11
	Private Const OBJECT_CUSTOM As Short = 12
	Private Const OBJECT_ERASER As Short = 15
	Private Const OBJECT_POLYOBJECT As Short = 16
	Private Const OBJECT_EDITBOX As Short = 17
	Private Const OBJECT_FILE As Short = 18
	Private Const OBJECT_META As Short = 19
	Private Const OBJECT_SCRIPT As Short = 20
	
	
	'Object Select Property
	Private Const OBJECT_SELECT_NONE As Short = 0
	''' <summary>
	''' Selection modes compared with the control's ObjectSelect; only the custom value is tested
	''' here, where it stops MouseEvent from opening the edit form.
	''' </summary>
	Private Const OBJECT_SELECT_SINGLE As Short = 1
	Private Const OBJECT_SELECT_MULTIPLE As Short = 2
	Private Const OBJECT_SELECT_CUSTOM As Short = 3
	
	''' <summary>
	''' Name of the edit box object that MouseEvent moves and ObjectPositionAfter compares against.
	''' </summary>
	Private Const EDITBOX_OBJECT_NAME As String = "editboxObject"
	''' <summary>
	''' Default extension for the open and save dialogs of object documents.
	''' </summary>
	Private Const EXT_OBJECT_DOC As String = "vpd"
	Private Const EXT_SCRIPT As String = "txt"
	
	Private Const PROGRAM_NAME As String = "SelvaNex Report Designer"
	
	''' <summary>
	''' Twips per inch, set to 1440 in Initialize; every size and offset handed to the control is
	''' built from it.
	''' </summary>
	Dim INCH As Integer
	''' <summary>
	''' Picture-file filter built in Initialize and passed to the file dialog when a Picture object
	''' is dropped; description and pattern alternate, separated by |, and the string ends with ||.
	''' </summary>
	Dim sFilter As String
	
	Private bInitialResize As Boolean
	
	''' <summary>
	''' Path of the document last opened or saved; while it is empty, File Save falls through to
	''' Save As.
	''' </summary>
	Private ReportFile As String
	''' <summary>
	''' Zoom the control settled on after AutoSize and CenterPage; the zoom list's percentages are
	''' applied relative to it.
	''' </summary>
	Private NormalZoom As Short
	''' <summary>
	''' Nonzero makes UpdateDocument draw the dotted bound grid and makes metafile export redraw the
	''' page without the grid first.
	''' </summary>
	Public ShowGrid As Short
	''' <summary>
	''' Default font settings applied to the control in Initialize; size and bold also go into the
	''' attribute string of every dropped object.
	''' </summary>
	Private DefaultFontName As Short
	Private DefaultFontSize As Short
	Private DefaultFontBold As Short
	
	''' <summary>
	''' Registers this form as the default instance when DefInstance is building it, or when it is
	''' the entry point's declaring type, then builds the controls and attaches the three menu
	''' handlers that have no Handles clause.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any failure while reading the entry point is swallowed, leaving no default
				' instance registered.
				Try 
					'For the start-up form, the first instance created is the default instance.
					If Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		AddHandler mnuFileNew.Click, AddressOf mnuFileNew_Click
		AddHandler mnuFileOpen.Click, AddressOf mnuFileOpen_Click
		AddHandler mnuEditDeletePage.Click, AddressOf mnuEditDeletePage_Click
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmDesigner
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the shared form, creating a new one when none exists or the previous one was
	''' disposed; the flag raised around construction tells New to register that instance.
	''' </summary>
	Public Shared Property DefInstance() As frmDesigner
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmDesigner()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	''' <summary>
	''' Fits the control to the client area beside the object list, leaving 30 units at the right
	''' and 15 at the bottom, then reruns the zoom handler so the page is redrawn at the chosen
	''' percentage. Errors are skipped, so a call made before the zoom list has a selection simply
	''' passes over the failing step.
	''' </summary>
	Public Sub DoResize()
		On Error Resume Next
		ViewPro1.Width = ClientRectangle.Width - lstObject.Width - 30
		ViewPro1.Height = ClientRectangle.Height - 15
		cboZoom_SelectedIndexChanged(cboZoom, New System.EventArgs())
	End Sub
	
	' The program's own folder, without a trailing separator.
	Public Function GetPath() As String
		GetPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
	End Function
	
	''' <summary>
	''' Reads four named objects from Filename by setting ObjectPath and calling GetObject, joins
	''' them with | in the order yellow, green, black, red, and returns that string. subAttrib
	''' receives four fill-attribute sets in the same order, so the n-th shape pairs with the n-th
	''' colour. Values are read from ViewPro1 after vp.ObjectPath is set, so the caller passes
	''' ViewPro1.
	''' </summary>
	Public Function GetSamplePolyData(ByRef vp As AxVIEWPR32Lib.AxViewPro, ByRef Filename As String, ByRef subAttrib As String) As Object
		On Error Resume Next
		Dim sYellow As String
		Dim sGreen As String
		Dim sBlack As String
		Dim sRed As String
		Dim sData As String
		Dim sAttrib As String
		
		vp.ObjectPath = Filename & ";object_frog_yellow"
		sYellow = ViewPro1.GetObject
		vp.ObjectPath = Filename & ";object_frog_green"
		sGreen = ViewPro1.GetObject
		vp.ObjectPath = Filename & ";object_frog_black"
		sBlack = ViewPro1.GetObject
		vp.ObjectPath = Filename & ";object_frog_red"
		sRed = ViewPro1.GetObject
		
		sData = ""
		sData = sData & sYellow & "|"
		sData = sData & sGreen & "|"
		sData = sData & sBlack & "|"
		sData = sData & sRed
		GetSamplePolyData = sData
		
		' Attribute list aligned one-to-one with the data list above; both use | as the separator
		' and have no trailing separator.
		sAttrib = ""
		sAttrib = sAttrib & "SubType=0;FillStyle=1;FillColor = RGB(255, 255, 0)|"
		sAttrib = sAttrib & "SubType=0;FillStyle=1;FillColor = RGB(0, 255, 0)|"
		sAttrib = sAttrib & "SubType=0;FillStyle=1;FillColor = RGB(0, 0, 0)|"
		sAttrib = sAttrib & "SubType=0;FillStyle=1;FillColor = RGB(255, 0, 0)"
		subAttrib = sAttrib
	End Function
	
	''' <summary>
	''' Builds a name from the type prefix, the word Object and a counter that starts one past the
	''' current object count, then increments until GetObjectIndex returns 0 for the candidate.
	''' Example: with 3 objects and OBJECT_RECTANGLE it tries rctObject4, and then rctObject5 if
	''' rctObject4 is taken. A type without a prefix case gives names such as Object4.
	''' </summary>
	Public Function GetUniqueObjectName(ByRef vp As AxVIEWPR32Lib.AxViewPro, ByRef nType As Short) As String
		On Error Resume Next
		Dim i As Short
		Dim sPrefix As String
		
		Select Case nType
			Case OBJECT_TEXT
				sPrefix = "txt"
			Case OBJECT_PARAGRAPH
				sPrefix = "par"
			Case OBJECT_TEXTRTF0
				sPrefix = "pa0"
			Case OBJECT_TEXTRTF
				sPrefix = "rtf"
			Case OBJECT_TABLERTF0
				sPrefix = "tbl"
			Case OBJECT_TABLERTF
				sPrefix = "tbr"
			Case OBJECT_PICTURE
				sPrefix = "pic"
			Case OBJECT_LINE
				sPrefix = "lin"
			Case OBJECT_RECTANGLE
				sPrefix = "rct"
			Case OBJECT_CIRCLE
				sPrefix = "cir"
			Case OBJECT_ELLIPSE
				sPrefix = "elp"
			Case OBJECT_CUSTOM
				sPrefix = "cus"
			Case OBJECT_POLYOBJECT
				sPrefix = "ply"
			Case OBJECT_ERASER
				sPrefix = "era"
		End Select
		
		i = vp.GetObjectCount() + 1
		GetUniqueObjectName = sPrefix & "Object" & i
		While vp.GetObjectIndex(GetUniqueObjectName) <> 0
			i = i + 1
			GetUniqueObjectName = sPrefix & "Object" & i
		End While
	End Function
	
	''' <summary>
	''' Resets the form and the control to a blank one-page document with fixed view and drawing
	''' settings, the default font, the picture filter, a page list holding 1, and the zoom list.
	''' The order at the end matters: DoResize fits the control, CenterPage with AutoSize settles a
	''' zoom, that zoom is captured as NormalZoom, and only then is entry 100 selected, which
	''' reapplies exactly NormalZoom.
	''' </summary>
	Public Sub Initialize()
		On Error Resume Next
		Dim sEditBoxInfo As String
		
		Me.Text = "SelvaNex Report Designer - [Untitled]"
		INCH = 1440
		bInitialResize = False
		WindowState = System.Windows.Forms.FormWindowState.Maximized
		
		ViewPro1.ObjectEdit = True
		' The edit box flags are 32 Or 128 = 160, sent with 0,0 and a half-inch size, so the
		' string passed is 160,0,0,720,720.
		sEditBoxInfo = CStr(32 Or 128)
		ViewPro1.SetEditBoxInfo(sEditBoxInfo & ",0,0," & 0.5 * INCH & "," & 0.5 * INCH)
		ViewPro1.SetShiftDistance(0, 0)
		ViewPro1.PageAdvance = 0
		ViewPro1.AutoSize = True
		ViewPro1.KeepAspect = True
		ViewPro1.MouseZoom = False
		ViewPro1.MouseScroll = False
		ViewPro1.EditBoxColor = System.Drawing.ColorTranslator.FromOle(RGB(128, 128, 128))
		ViewPro1.ObjectBorderStyle = VIEWPR32Lib.enumObjectBorderStyle.None
		ViewPro1.ObjectBorderColor = System.Drawing.ColorTranslator.FromOle(RGB(0, 0, 0))
		ViewPro1.ObjectBKColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 255))
		ViewPro1.BackgroundMode = VIEWPR32Lib.enumBackgroundMode.TransparentBkMode
		ViewPro1.PenStyle = VIEWPR32Lib.enumPenStyle.Solid
		ViewPro1.FillStyle = VIEWPR32Lib.enumFillStyle.Transparent
		ViewPro1.FilePath = GetPath()
		ViewPro1.GridHorz = 15
		ViewPro1.GridVert = 20
		
		' The grid is on by default; the font is then changed in three steps, name, size and bold,
		' each producing a new Font that is assigned back.
		ShowGrid = 1
		DefaultFontName = VIEWPR32Lib.enumFontName.FontArial
		DefaultFontSize = 10
		DefaultFontBold = 0
		ViewPro1.Font = FontChangeName(ViewPro1.Font, DefaultFontName)
		ViewPro1.Font = FontChangeSize(ViewPro1.Font, DefaultFontSize)
		ViewPro1.Font = FontChangeBold(ViewPro1.Font, DefaultFontBold)
		
		sFilter = ""
		sFilter = sFilter & "All Picture Files (*.bmp;*.jpg;*.gif;*.png;*.tif;*.wmf;*.emf) | *.bmp;*.jpg;*.gif;*.png;*.tif;*.wmf;*.emf;"
		sFilter = sFilter & "|BMP Files (*.bmp) | *.bmp;"
		sFilter = sFilter & "|JPG Files (*.jpg) | *.jpg;"
		sFilter = sFilter & "|GIF Files (*.gif) | *.gif;"
		sFilter = sFilter & "|PNG Files (*.png) | *.png;"
		sFilter = sFilter & "|TIF Files (*.tif) | *.tif;"
		sFilter = sFilter & "|WMF Files (*.wmf) | *.wmf;"
		sFilter = sFilter & "|EMF Files (*.emf) | *.emf;"
		sFilter = sFilter & "||"
		
		' Untitled state: no report path and a single page entry; selecting index 0 fires
		' cboPage's handler, which stores the current objects and redraws page 1.
		ReportFile = ""
		cboPage.Items.Clear()
		cboPage.Items.Add("1")
		cboPage.SelectedIndex = 0
		ViewPro1.UpdateDoc()
		
		' Entries are percentages of NormalZoom, and index 2 is 100.
		cboZoom.Items.Clear()
		cboZoom.Items.Add("60")
		cboZoom.Items.Add("80")
		cboZoom.Items.Add("100")
		cboZoom.Items.Add("150")
		cboZoom.Items.Add("200")
		cboZoom.Items.Add("250")
		DoResize()
		ViewPro1.CenterPage()
		' Read after CenterPage so that it holds the zoom the control chose for fitting the page.
		NormalZoom = ViewPro1.Zoom
		cboZoom.SelectedIndex = 2
	End Sub
	
	''' <summary>
	''' StoreCurrentPageObjects runs before ObjectPageIndex changes, the same order used by every
	''' save, print and page operation here. The new index is the selected entry's text converted
	''' with Val, so entry 3 selects page 3.
	''' </summary>
	Private Sub cboPage_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPage.SelectedIndexChanged
		On Error Resume Next
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StoreCurrentPageObjects()
		ViewPro1.ObjectPageIndex = Val(GetItemString(cboPage, cboPage.SelectedIndex))
        ViewPro1.UpdateDoc()
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Scales the fitted zoom by the chosen percentage: with NormalZoom 40 and 150 selected, Zoom
	''' becomes 40 × 150 / 100 = 60. DoResize also calls this handler, so a resize keeps the chosen
	''' percentage.
	''' </summary>
	Private Sub cboZoom_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboZoom.SelectedIndexChanged
		On Error Resume Next
		ViewPro1.Zoom = NormalZoom * CDbl(GetItemString(cboZoom, cboZoom.SelectedIndex)) / 100
		ViewPro1.UpdateDoc()
	End Sub
	
	''' <summary>
	''' Shows a message, then fills the object palette. The palette order must match the Choose list
	''' in DragAndDropMouseUp, which maps position to type: Table maps to OBJECT_TABLERTF0, and
	''' positions 7 and 8 both map to a line, horizontal and vertical.
	''' </summary>
	Private Sub frmDesigner_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		Dim msg As String
		msg = "This Report Designer is developed with ViewPro Advanced (VPA) Edition." & vbCrLf & vbCrLf
		msg = msg & "Its source code is in the directory: " & GetPath() & "."
		MsgBox(msg)
		lstObject.Items.Add("Text")
		lstObject.Items.Add("Paragraph")
		lstObject.Items.Add("TextRTF")
		lstObject.Items.Add("Table")
		lstObject.Items.Add("TableRTF")
		lstObject.Items.Add("Picture")
		lstObject.Items.Add("Horz Line")
		lstObject.Items.Add("Vert Line")
		lstObject.Items.Add("Rectangle")
		lstObject.Items.Add("Circle")
		lstObject.Items.Add("Ellipse")
		lstObject.Items.Add("PolyObject")
		lstObject.Items.Add("Eraser")
		
		' Initialize runs after the palette is filled; File New runs it again.
		Initialize()
	End Sub
	
	Private Sub frmDesigner_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		On Error Resume Next
		DoResize()
	End Sub
	
	''' <summary>
	''' Closing the window runs the Exit handler, which clears the document and ends the program.
	''' </summary>
	Private Sub frmDesigner_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		On Error Resume Next
		mnuFileExit_Click(mnuFileExit, New System.EventArgs())
	End Sub
	
	''' <summary>
	''' Pressing on the palette turns on edit mode and starts a drag into the control; the drop is
	''' handled by DragAndDropMouseUp, which reads the palette's selected index at that moment.
	''' </summary>
	Private Sub lstObject_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstObject.MouseDown
		On Error Resume Next
		ViewPro1.ObjectEdit = True
		ViewPro1.StartDragAndDrop(0, "")
	End Sub
	
	''' <summary>
	''' Every Popup handler in this form forwards to the matching Click handler with the same
	''' arguments.
	''' </summary>
	Public Sub mnuEditAddPage_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditAddPage.Popup
        mnuEditAddPage_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Stores the current page, then sets the index one past the page count, which opens a new
	''' page. Its number is added to the list and selected, which fires cboPage's handler for that
	''' same page. Example: with 2 pages, page 3 is created and shown.
	''' </summary>
	Public Sub mnuEditAddPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditAddPage.Click
		On Error Resume Next
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StoreCurrentPageObjects()
		ViewPro1.ObjectPageIndex = ViewPro1.GetObjectPageCount() + 1
        ViewPro1.UpdateDoc()
		' The item text is the new page number, so cboPage's handler maps it back to the same
		' index through Val.
		cboPage.Items.Add("" & ViewPro1.ObjectPageIndex)
		cboPage.SelectedIndex = cboPage.Items.Count - 1
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuEditBack_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditBack.Popup
        mnuEditBack_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Moves the selected object to order 1, the back of the stacking; a selection of more than one
	''' object is refused with a message.
	''' </summary>
	Public Sub mnuEditBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditBack.Click
		On Error Resume Next
		If ViewPro1.GetSelectedObjectCount() > 1 Then
			MsgBox("Please select one object at a time for this operation.")
			Exit Sub
		End If
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.SetObjectOrder(ViewPro1.GetSelectedObject(), 1)
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuEditCopy_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditCopy.Popup
        mnuEditCopy_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Clears the control's memory store, then saves each selected object by position 1 through the
	''' selected count under storedObj_1, storedObj_2 and so on, which Paste later reads back.
	''' </summary>
	Public Sub mnuEditCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditCopy.Click
		On Error Resume Next
		Dim i As Short
		Dim nCount As Short
		ViewPro1.RemoveAllMemObjects()
		nCount = ViewPro1.GetSelectedObjectCount()
		For i = 1 To nCount
			ViewPro1.StoreMemObject(ViewPro1.GetArrayItem(i), "storedObj_" & i)
		Next 
	End Sub
	
	Public Sub mnuEditDelete_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditDelete.Popup
        mnuEditDelete_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' The removal and redraw run only when a selected object name is returned.
	''' </summary>
	Public Sub mnuEditDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditDelete.Click
		On Error Resume Next
		If ViewPro1.GetSelectedObject() <> "" Then
			ViewPro1.RemoveObject("")
			ViewPro1.UpdateDoc()
		End If
	End Sub
	
	Public Sub mnuEditDeletePage_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditDeletePage.Popup
        mnuEditDeletePage_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Page numbers are renumbered 1 to the new page count, so the entries always run consecutively
	''' from 1.
	''' </summary>
	Public Sub mnuEditDeletePage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error Resume Next
		Dim i As Short
		Dim nPage As Short
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' The page list is rebuilt from the remaining pages, and the page that now holds the
		' deleted page's number (or the last one) is shown.
		nPage = ViewPro1.ObjectPageIndex
		ViewPro1.RemoveObjectPage(nPage)
		cboPage.Items.Clear()
		For i = 1 To ViewPro1.GetObjectPageCount()
			cboPage.Items.Add("" & i)
		Next 
		' An empty document still lists page 1, so there is always an entry to select.
		If cboPage.Items.Count = 0 Then cboPage.Items.Add("1")
		' Example: deleting page 3 of 3 leaves 2 pages, nPage is clamped to 2, and index 1 shows
		' page 2; deleting page 1 of 3 shows the page that is now page 1.
		If nPage > cboPage.Items.Count Then nPage = cboPage.Items.Count
		' Setting SelectedIndex fires cboPage's handler, which loads and redraws that page.
		cboPage.SelectedIndex = nPage - 1
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuEditFront_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditFront.Popup
        mnuEditFront_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub mnuEditFront_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditFront.Click
		On Error Resume Next
		If ViewPro1.GetSelectedObjectCount() > 1 Then
			MsgBox("Please select one object at a time for this operation.")
			Exit Sub
		End If
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' The order given is the object count, the top of the stacking; as with Back, a multiple
		' selection is refused.
		ViewPro1.SetObjectOrder(ViewPro1.GetSelectedObject(), ViewPro1.GetObjectCount())
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuEditPaste_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditPaste.Popup
        mnuEditPaste_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Clears the selection, then for each stored memory object creates a fresh name for its stored
	''' type, loads it under that name, places it 0.1 inch (144 twips) right of and below the
	''' control's X and Y, and adds it to the selection, so the whole pasted set ends up selected
	''' before the redraw.
	''' </summary>
	Public Sub mnuEditPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditPaste.Click
		On Error Resume Next
		Dim i As Short
		Dim nCount As Short
		Dim sName As String
		Dim nType As Short
		Dim sNewName As String
		Dim nX, nY As Integer
		
		ViewPro1.SelectObject("")
		nCount = ViewPro1.GetMemObjectCount()
		For i = 1 To nCount
			sName = ViewPro1.GetMemObjectName(i)
			nType = ViewPro1.GetMemObjectInfo(sName)
			sNewName = GetUniqueObjectName(ViewPro1, nType)
			nX = ViewPro1.X
			nY = ViewPro1.Y
			ViewPro1.LoadMemObject(sName, sNewName)
			ViewPro1.SetObjectX(sNewName, CInt(nX + 0.1 * INCH))
			ViewPro1.SetObjectY(sNewName, CInt(nY + 0.1 * INCH))
			ViewPro1.SelectObject(sNewName)
		Next 
		ViewPro1.UpdateDoc()
	End Sub
	
	Public Sub mnuEditSelectAll_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditSelectAll.Popup
        mnuEditSelectAll_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub mnuEditSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditSelectAll.Click
		On Error Resume Next
		ViewPro1.SelectAll()
	End Sub
	
	Public Sub mnuEditUndo_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditUndo.Popup
        mnuEditUndo_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub mnuEditUndo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEditUndo.Click
		On Error Resume Next
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.Undo()
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileExit_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Popup
        mnuFileExit_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Clears the document through the New handler, then the End statement stops the program
	''' immediately.
	''' </summary>
	Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
		On Error Resume Next
		mnuFileNew_Click(mnuFileNew, New System.EventArgs())
		
		End
	End Sub
	
	Public Sub mnuFileNew_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileNew.Popup
        mnuFileNew_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Removes the objects of every page and reinitializes the form to a blank untitled document,
	''' including page and zoom lists.
	''' </summary>
	Public Sub mnuFileNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error Resume Next
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.RemoveAllPageObjects()
		Initialize()
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileOpen_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileOpen.Popup
        mnuFileOpen_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' A zero return from the dialog exits without any change; otherwise the chosen path is read
	''' from the control's String property. After loading, the page list is rebuilt from 1 to the
	''' page count, with 1 alone for an empty document, and selecting index 0 shows page 1.
	''' </summary>
	Public Sub mnuFileOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		On Error Resume Next
		Dim F As String
		Dim fFilter As String
		Dim i As Short
		
		fFilter = ""
		fFilter = fFilter & "VPA Object Document Files (*.vpd) | *.vpd;"
		fFilter = fFilter & "|All Files (*.*)|*.*;"
		fFilter = fFilter & "||"
		' The first dialog argument is -1 here and in the picture dialog, and 0 in every save
		' handler.
		If ViewPro1.ShowFileDialog(-1, EXT_OBJECT_DOC, "", fFilter) = 0 Then Exit Sub
		System.Windows.Forms.Application.DoEvents()
		F = ViewPro1.String
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.LoadObjectDocument(F)
		ReportFile = F
		Me.Text = PROGRAM_NAME & " - [" & F & "]"
		cboPage.Items.Clear()
		For i = 1 To ViewPro1.GetObjectPageCount()
			cboPage.Items.Add("" & i)
		Next 
		If cboPage.Items.Count = 0 Then cboPage.Items.Add("1")
		cboPage.SelectedIndex = 0
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFilePrint_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrint.Popup
        mnuFilePrint_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Remembers the page being edited and stores it, then builds a document with one output page
	''' per object page, calling NewPage before every page after the first. It then prints pages 1
	''' to TotalPages behind a setup dialog, restores the remembered page and redraws it.
	''' </summary>
	Public Sub mnuFilePrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilePrint.Click
		On Error Resume Next
		Dim i As Short
		Dim curPageIndex As Short
		
		curPageIndex = ViewPro1.ObjectPageIndex
		ViewPro1.StoreCurrentPageObjects()
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StartDoc()
		For i = 1 To ViewPro1.GetObjectPageCount()
			If i <> 1 Then ViewPro1.NewPage()
			ViewPro1.ObjectPageIndex = i
			ViewPro1.DrawCurrentPageObjects()
			If ShowGrid Then
				ViewPro1.PenStyle = VIEWPR32Lib.enumPenStyle.Dot
				ViewPro1.PenStyle = VIEWPR32Lib.enumPenStyle.Solid
			End If
		Next 
		ViewPro1.EndDoc()
		Cursor.Current = System.Windows.Forms.Cursors.Default
		ViewPro1.PrintDialog = VIEWPR32Lib.enumPrintDialog.PrintDlgSetup
		' Printing happens only after EndDoc, so TotalPages counts the pages just built.
		ViewPro1.PrintPages(1, ViewPro1.TotalPages)
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.ObjectPageIndex = curPageIndex
        ViewPro1.UpdateDoc()
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileSave_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Popup
        mnuFileSave_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' With a known path the document is saved in place without a dialog; an untitled document goes
	''' through Save As, which also sets ReportFile.
	''' </summary>
	Public Sub mnuFileSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSave.Click
		On Error Resume Next
		If ReportFile <> "" Then
			Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
			ViewPro1.StoreCurrentPageObjects()
			ViewPro1.SaveObjectDocument(ReportFile)
			Cursor.Current = System.Windows.Forms.Cursors.Default
		Else
			mnuFileSaveAsObjectDocument_Click(mnuFileSaveAsObjectDocument, New System.EventArgs())
		End If
	End Sub
	
	Public Sub mnuFileSaveAsMetafile_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsMetafile.Popup
        mnuFileSaveAsMetafile_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Exports only the current page; the suggested file name follows its number, so page 2
	''' suggests page2.emf.
	''' </summary>
	Public Sub mnuFileSaveAsMetafile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsMetafile.Click
		On Error Resume Next
		Dim F As String
		Dim fFilter As String
		Dim Pages As Short
		
		fFilter = ""
		fFilter = fFilter & "Windows Metafiles (*.wmf;*.emf) | *.wmf;*.emf;"
		fFilter = fFilter & "||"
		F = "page" & ViewPro1.ObjectPageIndex & ".emf"
		If ViewPro1.ShowFileDialog(0, "emf", F, fFilter) = 0 Then Exit Sub
		System.Windows.Forms.Application.DoEvents()
		F = ViewPro1.String
		' The whole path is lowercased, and .emf is appended when neither .emf nor .wmf occurs in
		' it: report becomes report.emf, while chart.wmf is kept.
		F = LCase(F)
		If Not (InStr(F, ".emf") > 0 Or InStr(F, ".wmf") > 0) Then F = F & ".emf"
		
		ViewPro1.StoreCurrentPageObjects()
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		' With the grid on, the page is first redrawn without it so the grid is left out of the
		' export, and UpdateDoc afterwards restores the gridded view.
		If ShowGrid = 0 Then
			ViewPro1.ExportPage(F, 1)
		Else
			ViewPro1.StartDoc()
			ViewPro1.DrawCurrentPageObjects()
			ViewPro1.EndDoc()
			ViewPro1.ExportPage(F, 1)
			ViewPro1.UpdateDoc()
		End If
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileSaveAsObjectDocument_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsObjectDocument.Popup
        mnuFileSaveAsObjectDocument_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Stores the current page and writes the document, then records the path in ReportFile and
	''' shows it in the title, so later Saves write there without asking.
	''' </summary>
	Public Sub mnuFileSaveAsObjectDocument_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsObjectDocument.Click
		On Error Resume Next
		Dim F As String
		Dim fFilter As String
		
		fFilter = ""
		fFilter = fFilter & "VPA Object Document Files (*.vpd) | *.vpd;"
		fFilter = fFilter & "|All Files (*.*)|*.*;"
		fFilter = fFilter & "||"
		If ViewPro1.ShowFileDialog(0, EXT_OBJECT_DOC, "", fFilter) = 0 Then Exit Sub
		System.Windows.Forms.Application.DoEvents()
		F = ViewPro1.String
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StoreCurrentPageObjects()
		ViewPro1.SaveObjectDocument(F)
		ReportFile = F
		Me.Text = PROGRAM_NAME & " - [" & F & "]"
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileSaveAsObjectScript_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsObjectScript.Popup
        mnuFileSaveAsObjectScript_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Writes the document through SaveScript2; unlike Save As document, neither script save
	''' changes ReportFile or the title.
	''' </summary>
	Public Sub mnuFileSaveAsObjectScript_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsObjectScript.Click
		On Error Resume Next
		Dim F As String
		Dim fFilter As String
		
		fFilter = ""
		fFilter = fFilter & "VPA Object Script Files (*.txt) | *.txt;"
		fFilter = fFilter & "|All Files (*.*)|*.*;"
		fFilter = fFilter & "||"
		If ViewPro1.ShowFileDialog(0, EXT_SCRIPT, "", fFilter) = 0 Then Exit Sub
		System.Windows.Forms.Application.DoEvents()
		F = ViewPro1.String
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StoreCurrentPageObjects()
		ViewPro1.SaveScript2(F)
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuFileSaveAsScript_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsScript.Popup
        mnuFileSaveAsScript_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' Same dialog flow as the object script save, but written through SaveScript.
	''' </summary>
	Public Sub mnuFileSaveAsScript_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileSaveAsScript.Click
		On Error Resume Next
		Dim F As String
		Dim fFilter As String
		
		fFilter = ""
		fFilter = fFilter & "ViewPro Script Files (*.txt) | *.txt;"
		fFilter = fFilter & "|All Files (*.*)|*.*;"
		fFilter = fFilter & "||"
		If ViewPro1.ShowFileDialog(0, EXT_SCRIPT, "", fFilter) = 0 Then Exit Sub
		System.Windows.Forms.Application.DoEvents()
		F = ViewPro1.String
		
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StoreCurrentPageObjects()
		ViewPro1.SaveScript(F)
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Public Sub mnuHelpAbout_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Popup
        mnuHelpAbout_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
		On Error Resume Next
		Dim msg As String
		msg = "SelvaNex Report Designer" & vbCrLf & vbCrLf
		msg = msg & "Developed with ViewPro Advanced (VPA) Edition" & vbCrLf & vbCrLf
		msg = msg & "Copyright (c) 2004, SelvaNex" & vbCrLf
		msg = msg & "All Rights Reserved" & vbCrLf
		MsgBox(msg)
	End Sub
	
	Public Sub mnuOptionsSetup_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsSetup.Popup
        mnuOptionsSetup_Click(eventSender, eventArgs)
	End Sub
	
	''' <summary>
	''' The options form is shown modally and disposed after it closes.
	''' </summary>
	Public Sub mnuOptionsSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOptionsSetup.Click
		On Error Resume Next
		frmOptions.DefInstance.ShowDialog()
		frmOptions.DefInstance.Dispose()
	End Sub
	
	''' <summary>
	''' Adds an object of the palette's selected kind at the drop point, with sizes, content and
	''' attributes chosen per type, then redraws and selects it.
	''' </summary>
	Private Sub ViewPro1_DragAndDropMouseUp(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_DragAndDropMouseUpEvent) Handles ViewPro1.DragAndDropMouseUp
		On Error Resume Next
		Dim nIndex As Short
		Dim nType As Short
		Dim sName As String
		Dim sContent As String
		Dim sAttrib As String
		Dim sSubAttrib As String
		Dim sTextAttrib As String
		Dim nWidth, nHeight As Integer
		Dim sFile As String
		
		' A zero flag ends the drop without adding anything.
		If eventArgs.flag = 0 Then
			Exit Sub
		End If
		
		ViewPro1.SelectObject("")
		
		' Choose is 1-based, so the palette index is shifted by one; with nothing selected the
		' index becomes 0, Choose returns Nothing and nType becomes 0.
		nIndex = lstObject.SelectedIndex + 1
		nType = Choose(nIndex, OBJECT_TEXT, OBJECT_PARAGRAPH, OBJECT_TEXTRTF, OBJECT_TABLERTF0, OBJECT_TABLERTF, OBJECT_PICTURE, OBJECT_LINE, OBJECT_LINE, OBJECT_RECTANGLE, OBJECT_CIRCLE, OBJECT_ELLIPSE, OBJECT_POLYOBJECT, OBJECT_ERASER)
		
		sName = GetUniqueObjectName(ViewPro1, nType)
		
		' Default is a one-inch square; the horizontal line at position 7 gets zero height and the
		' vertical line at position 8 zero width.
		nWidth = 1 * INCH
		nHeight = 1 * INCH
		If nIndex = 7 Then nHeight = 0
		If nIndex = 8 Then nWidth = 0
		
		sContent = ""
		sSubAttrib = ""
		' Font attributes come from the defaults, for example FontSize=10;FontBold=0;
		' ForeColor=RGB(0,0,0). The table cases replace sAttrib with a border setting, while
		' sTextAttrib keeps the font.
		sAttrib = "FontSize=" & DefaultFontSize & ";FontBold=" & DefaultFontBold & "; ForeColor=RGB(0,0,0)"
		sTextAttrib = sAttrib
		
		Select Case nType
			Case OBJECT_TEXT
				sContent = "Your text here"
				
			Case OBJECT_PARAGRAPH
				sContent = "Your paragraph text here"
				
			Case OBJECT_TEXTRTF
				sContent = "Your RTF text here"
				
			Case OBJECT_TABLERTF0
				' Rows end with ; and cells are split by |, giving one header row and one data
				' row; the three attribute widths of 1440 twips give one inch per column.
				sContent = "Header1|Header2|Header3;col1|col2|col3;"
				sSubAttrib = "1440|1440|1440"
				sAttrib = "ObjectBorderStyle=1"
				
			Case OBJECT_TABLERTF
				sContent = "\qc\ul Header1|\qc\ul Header2|\qc\ul Header3;col1|col2|col3;"
				sSubAttrib = "1440|1440|1440"
				sAttrib = "ObjectBorderStyle=1"
				
			Case OBJECT_PICTURE
				nWidth = 2 * INCH
				nHeight = 2 * INCH
				' A cancelled picture dialog ends the drop before any object is added.
				If ViewPro1.ShowFileDialog(-1, "bmp", "", sFilter) = 0 Then Exit Sub
				System.Windows.Forms.Application.DoEvents()
				
				sContent = ViewPro1.String
				sContent = LCase(sContent)
				Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
				' JPG and GIF files are loaded into the control's Picture. For metafiles the
				' height is scaled to keep the file's aspect: a 400 by 300 metafile at 2880 twips
				' wide gives 2880 × 300 / 400 = 2160. A zero ObjectWidth leaves the height at two
				' inches.
				If InStr(sContent, ".jpg") > 0 Or InStr(sContent, ".gif") > 0 Then
					ViewPro1.Picture = System.Drawing.Image.FromFile(sContent)
				ElseIf InStr(sContent, ".emf") > 0 Or InStr(sContent, ".wmf") > 0 Then 
					ViewPro1.GetMetaFileInfo(sContent)
					If ViewPro1.ObjectWidth Then nHeight = CInt((nWidth * ViewPro1.ObjectHeight) / ViewPro1.ObjectWidth)
				End If
				Cursor.Current = System.Windows.Forms.Cursors.Default
				
			Case OBJECT_ELLIPSE
				nWidth = 2 * INCH
				
			Case OBJECT_POLYOBJECT
				nWidth = 1 * INCH
				' The sample shape data is looked for in the program folder first, then in its
				' parent folder.
				sFile = GetPath() & "\polydata.txt"
				If Not System.IO.File.Exists(sFile) Then
					sFile = GetPath() & "\..\polydata.txt"
				End If
				sContent = GetSamplePolyData(ViewPro1, sFile, sSubAttrib)
				
		End Select
		
		ViewPro1.AddObject(sName, nType, eventArgs.x, eventArgs.y, nWidth, nHeight, sContent, sSubAttrib, sAttrib, sTextAttrib)
		ViewPro1.UpdateDoc()
		ViewPro1.SelectObject(sName)
	End Sub
	
	''' <summary>
	''' Each font name the control reports is added to the edit form's font list.
	''' </summary>
	Private Sub ViewPro1_NewFont(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_NewFontEvent) Handles ViewPro1.NewFont
		On Error Resume Next
		frmEdit.DefInstance.lstFont.Items.Add(eventArgs.fontName)
	End Sub
	
	Private Sub ViewPro1_NewObject(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_NewObjectEvent) Handles ViewPro1.NewObject
		On Error Resume Next
		Select Case eventArgs.name
			Case "objCircle"
				Exit Sub
				
			Case "objCustom"
				
			Case Else
		End Select
	End Sub
	
	''' <summary>
	''' Loads the file into Picture only when the named object has no picture handle yet.
	''' </summary>
	Private Sub ViewPro1_NewPicture(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_NewPictureEvent) Handles ViewPro1.NewPicture
		On Error Resume Next
		If ViewPro1.GetObjectPictureHandle(eventArgs.name) = 0 Then
			ViewPro1.Picture = System.Drawing.Image.FromFile(eventArgs.fileName)
		End If
	End Sub
	
	Private Sub ViewPro1_ObjectPositionAfter(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_ObjectPositionAfterEvent) Handles ViewPro1.ObjectPositionAfter
		On Error Resume Next
		If eventArgs.name = EDITBOX_OBJECT_NAME Then
		End If
	End Sub
	
	''' <summary>
	''' Every UpdateDoc call ends here: the current page's objects are drawn, then the grid in a
	''' dotted pen, with the pen set back to solid for later drawing, and the finished document is
	''' shown with Preview.
	''' </summary>
	Private Sub ViewPro1_UpdateDocument(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewPro1.UpdateDocument
		On Error Resume Next
		Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		ViewPro1.StartDoc()
		ViewPro1.DrawCurrentPageObjects()
		If ShowGrid Then
			ViewPro1.PenStyle = VIEWPR32Lib.enumPenStyle.Dot
			ViewPro1.DrawBoundGrid(1)
			ViewPro1.PenStyle = VIEWPR32Lib.enumPenStyle.Solid
		End If
		ViewPro1.EndDoc()
		ViewPro1.Preview()
		Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub ViewPro1_KeyEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_KeyEventEvent) Handles ViewPro1.KeyEvent
		On Error Resume Next
		Select Case eventArgs.keyChar
			' Each case pairs an arrow key with a letter key and a numeric-keypad key. Every press
			' moves the selection 22 twips.
			Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.L, System.Windows.Forms.Keys.NumPad4
				ViewPro1.ShiftSelectedObjects(-22, 0)
				
			Case System.Windows.Forms.Keys.Right, System.Windows.Forms.Keys.R, System.Windows.Forms.Keys.NumPad6
				ViewPro1.ShiftSelectedObjects(22, 0)
				
			Case System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.U, System.Windows.Forms.Keys.NumPad8
				ViewPro1.ShiftSelectedObjects(0, -22)
				
			Case System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.D, System.Windows.Forms.Keys.NumPad2
				ViewPro1.ShiftSelectedObjects(0, 22)
				
		End Select
	End Sub
	
	''' <summary>
	''' Event type 1 moves the edit box object to an X equal to the page width. Event type 5 with
	''' flag 1 opens the edit form for the selected object while editing is on, unless custom
	''' selection is active or more than one object is selected. The object name is handed over
	''' through ObjName before ShowDialog, and the form is disposed after it closes.
	''' </summary>
	Private Sub ViewPro1_MouseEvent(ByVal eventSender As System.Object, ByVal eventArgs As AxVIEWPR32Lib._DViewProEvents_MouseEventEvent) Handles ViewPro1.MouseEvent
		On Error Resume Next
		Select Case eventArgs.eventType
			Case 0
				
			Case 1
				ViewPro1.SetObjectX(EDITBOX_OBJECT_NAME, ViewPro1.PageWidth)
				
			Case 2
				
			Case 3
				
			Case 4
				
			Case 5
				If ViewPro1.ObjectSelect = OBJECT_SELECT_CUSTOM Then Exit Sub
				If eventArgs.flag = 1 Then
					If ViewPro1.ObjectEdit Then
						If ViewPro1.GetSelectedObjectCount() > 1 Then
							MsgBox("Please select only one object at a time for editing.")
							Exit Sub
						End If
						
						Dim sName As String
						sName = ViewPro1.GetSelectedObject()
						If sName <> "" Then
							frmEdit.DefInstance.ObjName = sName
							frmEdit.DefInstance.ShowDialog()
							frmEdit.DefInstance.Dispose()
						End If
					End If
				End If
				
			Case 6
				If eventArgs.flag = 6 Then
				End If
				
		End Select
	End Sub
	
	Private Sub lblEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEdit.Click
		
	End Sub
End Class
