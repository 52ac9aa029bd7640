' A dialog for editing one named object that the designer's ViewPro control holds. On load it
' reads the object's type, position, size and strings from the control and fills the text boxes.
' It then enables only the fields that apply to that type. OK checks that the name is not taken by
' another object, writes every field back through ModifyObject and refreshes the document. ObjName
' must be set before the form loads, because loading and OK both use it to find the object.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmEdit
	Inherits System.Windows.Forms.Form
	
	Private Shared m_vb6FormDefInstance As frmEdit
	Private Shared m_InitializingDefInstance As Boolean
	
	''' <summary>
	''' These type codes are compared with the value GetObjectInfo returns. OBJECT_TEXTRTF0 and
	''' OBJECT_EDITBOX have no case in the load Select, so for those types the title gets no type
	''' name.
	''' </summary>
	Const OBJECT_TEXT As Short = 1
	Const OBJECT_PARAGRAPH As Short = 2
	Const OBJECT_TEXTRTF0 As Short = 3
	Const OBJECT_TEXTRTF As Short = 4
	Const OBJECT_TABLERTF0 As Short = 5
	Const OBJECT_TABLERTF As Short = 6
	Const OBJECT_PICTURE As Short = 7
	Const OBJECT_LINE As Short = 8
	Const OBJECT_RECTANGLE As Short = 9
	Const OBJECT_CIRCLE As Short = 10
	Const OBJECT_ELLIPSE As Short = 11
	Const OBJECT_CUSTOM As Short = 12
	Const OBJECT_ERASER As Short = 15
	Const OBJECT_POLYOBJECT As Short = 16
	Const OBJECT_EDITBOX As Short = 17
	Public ObjName As String
	''' <summary>
	''' Set only in the Load handler from the designer's control, and every other handler calls
	''' through it.
	''' </summary>
	Dim vp As AxVIEWPR32Lib.AxViewPro
	
	''' <summary>
	''' These fields hold the values read at load and are only used to fill the text boxes.
	''' </summary>
	Dim nType As Short
	Dim w As Integer
	Dim x As Integer
	Dim y As Integer
	Dim h As Integer
    Dim attrib As String
    Dim data As String
	Dim fmt As String
	Dim attrib_after As String
	
	''' <summary>
	''' When no form exists or the last one was disposed, a new one is created, so after Close the
	''' next access gives a fresh form whose ObjName is unset again.
	''' </summary>
	Public Shared Property DefInstance() As frmEdit
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmEdit()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmEdit)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Public Sub gsCenterWindow(ByRef Window As System.Windows.Forms.Form)
        On Error Resume Next
        ' The size is converted to twips and back to pixels. For example, a 1920-pixel screen and
        ' a 400-pixel form give Left = 960 - 200 = 760.
        Window.Left = VB6.TwipsToPixelsX((VB6.PixelsToTwipsX(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width) / 2) - (VB6.PixelsToTwipsX(Window.Width) / 2))
        Window.Top = VB6.TwipsToPixelsY((VB6.PixelsToTwipsY(System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height) / 2) - (VB6.PixelsToTwipsY(Window.Height) / 2))
    End Sub
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Errors are resumed; one from ModifyObject is shown and keeps the dialog open.
        On Error Resume Next
        Dim nModify, nReplace As Integer
        nModify = 125
        nReplace = 48

        ' A taken name is rejected only when it differs from the original, so keeping the same
        ' name passes.
        If (vp.GetObjectIndex(txtName.Text) <> 0) And (txtName.Text <> ObjName) Then
            MsgBox("Another object already uses this name: " & txtName.Text)
            Exit Sub
        End If
        ' Val reads leading digits and gives 0 for text that is not a number. For example, "12abc"
        ' becomes 12 and "abc" becomes 0. Width and height are sent back unchanged, because their
        ' boxes stay disabled.
        vp.ModifyObject(txtName.Text, Val(txtX.Text), Val(txtY.Text), Val(txtW.Text), Val(txtH.Text), txtData.Text, txtFmt.Text, txtAttrib.Text, txtAttribAfter.Text, nModify, nReplace)
        If Err.Number <> 0 Then
            MsgBox(Err.Description)
            Exit Sub
        End If
        ' The document is redrawn only after ModifyObject raised no error.
        vp.UpdateDoc()
        Me.Close()
    End Sub
	
    Private Sub frmEdit_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
		Dim ttl As String
		
        gsCenterWindow(Me)
		
		vp = frmDesigner.DefInstance.ViewPro1
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
		
		' The property reads below take the values the control exposes after this call for
		' ObjName.
		nType = vp.GetObjectInfo(ObjName)
		x = vp.X
		y = vp.Y
		w = vp.ObjectWidth
		h = vp.ObjectHeight
		data = vp.String
		fmt = vp.TableFormat
		attrib = vp.String2
		attrib_after = vp.String3
		
		vp.EnumerateFonts(0)
		
		txtName.Text = ObjName
		txtX.Text = CStr(x)
		txtY.Text = CStr(y)
		txtW.Text = CStr(w)
		txtH.Text = CStr(h)
		txtData.Text = data
		txtFmt.Text = fmt
		txtAttrib.Text = attrib
		txtAttribAfter.Text = attrib_after
		
		' Data, format, width, height and the font list all start off. The Select turns back on
		' only what each type uses, and width and height are never turned back on.
		txtData.Enabled = False
		txtFmt.Enabled = False
		lblData.Enabled = False
		lblFmt.Enabled = False
		
		lblFont.Visible = False
		lstFont.Visible = False
		
		lblW.Enabled = False
		txtW.Enabled = False
		lblH.Enabled = False
		txtH.Enabled = False
		
		Select Case nType
			Case OBJECT_TEXT
                ttl = "Text"
				txtData.Enabled = True
				lblData.Enabled = True
				
				lblFont.Visible = True
				lstFont.Visible = True
				
			Case OBJECT_PARAGRAPH
                ttl = "Paragraph"
				txtData.Enabled = True
				lblData.Enabled = True
				
				lblFont.Visible = True
				lstFont.Visible = True
				
			Case OBJECT_TEXTRTF
                ttl = "TextRTF"
				txtData.Enabled = True
				lblData.Enabled = True
				
				lblFont.Visible = True
				lstFont.Visible = True
				
			Case OBJECT_TABLERTF0
                ttl = "Table"
				txtData.Enabled = True
				txtFmt.Enabled = True
				lblData.Enabled = True
				lblFmt.Enabled = True
				
				lblFont.Visible = True
				lstFont.Visible = True
				
			Case OBJECT_TABLERTF
                ttl = "TableRTF"
				txtData.Enabled = True
				txtFmt.Enabled = True
				lblData.Enabled = True
				lblFmt.Enabled = True
				
				lblFont.Visible = True
				lstFont.Visible = True
				
			Case OBJECT_PICTURE
                ttl = "Picture"
				txtData.Enabled = True
				lblData.Enabled = True
				
			Case OBJECT_LINE
                ttl = "HorzLine"
				
			Case OBJECT_RECTANGLE
                ttl = "Rectangle"
				
			Case OBJECT_CIRCLE
                ttl = "Circle"
				
			Case OBJECT_ELLIPSE
                ttl = "Ellipse"
				
			Case OBJECT_POLYOBJECT
                ttl = "PolyObject"
				txtData.Enabled = True
				txtFmt.Enabled = True
				lblData.Enabled = True
				lblFmt.Enabled = True
				
			Case OBJECT_CUSTOM
                ttl = "Custom"
				
			Case OBJECT_ERASER
                ttl = "Eraser"
				
		End Select
		
        ' A line with zero width is titled as vertical. For example, w = 0 gives "Edit Object -
        ' VertLine".
        If (ttl = "HorzLine") And (w = 0) Then ttl = "VertLine"
        Me.Text = "Edit Object - " & ttl
		
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
	End Sub
	
    Private Sub lstFont_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFont.SelectedIndexChanged
        On Error Resume Next
        Dim sFont As String
        Dim sAttrib As String

        ' If nothing is selected, the lookup raises an error, which is resumed.
        sFont = VB6.GetItemString(Me.lstFont, Me.lstFont.SelectedIndex)

        'get current font and modify Attrib
        sAttrib = Trim(txtAttrib.Text)
        ' The first quoted value in the attributes is taken as the current font. For example, with
        ' `ObjectFontName="Arial"` and Verdana picked, only the quoted name becomes "Verdana".
        Dim sOldFont As String = vp.ParseStr(sAttrib, """", """")
        If sOldFont = "" Then
            ' When there is no quoted value, the font settings are appended after a semicolon. For
            ' example, "Bold" becomes `Bold;FontName=15;ObjectFontName="Verdana"`.
            If (sAttrib <> "") Then sAttrib = sAttrib & ";"
            txtAttrib.Text = sAttrib & "FontName=15;ObjectFontName=""" & sFont & """"
        Else
            'replace
            If sFont <> sOldFont Then
                ' Only the quoted old name is replaced; the rest of the attributes stays.
                sAttrib = vp.ReplaceStr(sAttrib, """" & sOldFont & """", """" & sFont & """")
                txtAttrib.Text = sAttrib
            End If
        End If
    End Sub
End Class
