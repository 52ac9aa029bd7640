Partial Class frmDesigner
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cboZoom As System.Windows.Forms.ComboBox
	Public WithEvents cboPage As System.Windows.Forms.ComboBox
	Public WithEvents lstObject As System.Windows.Forms.ListBox
	Public MainMenu1 As System.Windows.Forms.MainMenu
    Public WithEvents ViewPro1 As AxVIEWPR32Lib.AxViewPro
    Public WithEvents lblEdit As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	Public WithEvents mnuFileNew As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileOpen As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileLine1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuHelp As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSave As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSaveAsObjectDocument As System.Windows.Forms.MenuItem
	Public WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
	Public WithEvents mnuOptions As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSaveAsObjectScript As System.Windows.Forms.MenuItem
	Public WithEvents mnuOptionsSetup As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileLine12 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSaveAsScript As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileSaveAsMetafile As System.Windows.Forms.MenuItem
	Public WithEvents mnuEdit As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditBack As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditCopy As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditFront As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditLine1 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditLine2 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditUndo As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileLine2 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFile As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditSelectAll As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileExit As System.Windows.Forms.MenuItem
	Public WithEvents mnuFileLine3 As System.Windows.Forms.MenuItem
	Public WithEvents mnuFilePrint As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditLine3 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditLine22 As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditPaste As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditAddPage As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditDeletePage As System.Windows.Forms.MenuItem
	Public WithEvents mnuEditDelete As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDesigner))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboZoom = New System.Windows.Forms.ComboBox
        Me.cboPage = New System.Windows.Forms.ComboBox
        Me.lstObject = New System.Windows.Forms.ListBox
        Me.ViewPro1 = New AxVIEWPR32Lib.AxViewPro
        Me.lblEdit = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileNew = New System.Windows.Forms.MenuItem
        Me.mnuFileOpen = New System.Windows.Forms.MenuItem
        Me.mnuFileLine1 = New System.Windows.Forms.MenuItem
        Me.mnuFileSave = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAsObjectDocument = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAsObjectScript = New System.Windows.Forms.MenuItem
        Me.mnuFileLine12 = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAsScript = New System.Windows.Forms.MenuItem
        Me.mnuFileSaveAsMetafile = New System.Windows.Forms.MenuItem
        Me.mnuFileLine2 = New System.Windows.Forms.MenuItem
        Me.mnuFilePrint = New System.Windows.Forms.MenuItem
        Me.mnuFileLine3 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuEdit = New System.Windows.Forms.MenuItem
        Me.mnuEditUndo = New System.Windows.Forms.MenuItem
        Me.mnuEditLine1 = New System.Windows.Forms.MenuItem
        Me.mnuEditCopy = New System.Windows.Forms.MenuItem
        Me.mnuEditPaste = New System.Windows.Forms.MenuItem
        Me.mnuEditDelete = New System.Windows.Forms.MenuItem
        Me.mnuEditLine2 = New System.Windows.Forms.MenuItem
        Me.mnuEditSelectAll = New System.Windows.Forms.MenuItem
        Me.mnuEditLine22 = New System.Windows.Forms.MenuItem
        Me.mnuEditAddPage = New System.Windows.Forms.MenuItem
        Me.mnuEditDeletePage = New System.Windows.Forms.MenuItem
        Me.mnuEditLine3 = New System.Windows.Forms.MenuItem
        Me.mnuEditFront = New System.Windows.Forms.MenuItem
        Me.mnuEditBack = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuOptionsSetup = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        CType(Me.ViewPro1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboZoom
        '
        Me.cboZoom.BackColor = System.Drawing.SystemColors.Window
        Me.cboZoom.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZoom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboZoom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboZoom.Location = New System.Drawing.Point(32, 44)
        Me.cboZoom.Name = "cboZoom"
        Me.cboZoom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboZoom.Size = New System.Drawing.Size(45, 22)
        Me.cboZoom.TabIndex = 3
        '
        'cboPage
        '
        Me.cboPage.BackColor = System.Drawing.SystemColors.Window
        Me.cboPage.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPage.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPage.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPage.Location = New System.Drawing.Point(32, 10)
        Me.cboPage.Name = "cboPage"
        Me.cboPage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPage.Size = New System.Drawing.Size(43, 22)
        Me.cboPage.TabIndex = 2
        '
        'lstObject
        '
        Me.lstObject.BackColor = System.Drawing.SystemColors.Window
        Me.lstObject.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstObject.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstObject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstObject.ItemHeight = 14
        Me.lstObject.Location = New System.Drawing.Point(6, 114)
        Me.lstObject.Name = "lstObject"
        Me.lstObject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstObject.Size = New System.Drawing.Size(61, 186)
        Me.lstObject.TabIndex = 0
        '
        'ViewPro1
        '
        Me.ViewPro1.Enabled = True
        Me.ViewPro1.Location = New System.Drawing.Point(77, 6)
        Me.ViewPro1.Name = "ViewPro1"
        Me.ViewPro1.OcxState = CType(resources.GetObject("ViewPro1.OcxState"), AxVIEWPR32Lib.AxViewPro.State)
        Me.ViewPro1.Size = New System.Drawing.Size(551, 395)
        Me.ViewPro1.TabIndex = 1
        '
        'lblEdit
        '
        Me.lblEdit.BackColor = System.Drawing.SystemColors.Control
        Me.lblEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEdit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEdit.Location = New System.Drawing.Point(8, 320)
        Me.lblEdit.Name = "lblEdit"
        Me.lblEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEdit.Size = New System.Drawing.Size(67, 51)
        Me.lblEdit.TabIndex = 7
        Me.lblEdit.Text = "Double click object on preview page to edit."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(2, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Page"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(59, 27)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Drag/Drop Object:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(0, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Zoom"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuEdit, Me.mnuOptions, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileLine1, Me.mnuFileSave, Me.mnuFileSaveAsObjectDocument, Me.mnuFileSaveAsObjectScript, Me.mnuFileLine12, Me.mnuFileSaveAsScript, Me.mnuFileSaveAsMetafile, Me.mnuFileLine2, Me.mnuFilePrint, Me.mnuFileLine3, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileNew
        '
        Me.mnuFileNew.Index = 0
        Me.mnuFileNew.Text = "&New"
        '
        'mnuFileOpen
        '
        Me.mnuFileOpen.Index = 1
        Me.mnuFileOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuFileOpen.Text = "&Open"
        '
        'mnuFileLine1
        '
        Me.mnuFileLine1.Index = 2
        Me.mnuFileLine1.Text = "-"
        '
        'mnuFileSave
        '
        Me.mnuFileSave.Index = 3
        Me.mnuFileSave.Text = "&Save"
        '
        'mnuFileSaveAsObjectDocument
        '
        Me.mnuFileSaveAsObjectDocument.Index = 4
        Me.mnuFileSaveAsObjectDocument.Text = "Save As VPA &Object Document"
        '
        'mnuFileSaveAsObjectScript
        '
        Me.mnuFileSaveAsObjectScript.Index = 5
        Me.mnuFileSaveAsObjectScript.Text = "Save As VPA &Object Script"
        '
        'mnuFileLine12
        '
        Me.mnuFileLine12.Index = 6
        Me.mnuFileLine12.Text = "-"
        '
        'mnuFileSaveAsScript
        '
        Me.mnuFileSaveAsScript.Index = 7
        Me.mnuFileSaveAsScript.Text = "Save As &ViewPro Script"
        '
        'mnuFileSaveAsMetafile
        '
        Me.mnuFileSaveAsMetafile.Index = 8
        Me.mnuFileSaveAsMetafile.Text = "Save Current Page As &Metafile"
        '
        'mnuFileLine2
        '
        Me.mnuFileLine2.Index = 9
        Me.mnuFileLine2.Text = "-"
        '
        'mnuFilePrint
        '
        Me.mnuFilePrint.Index = 10
        Me.mnuFilePrint.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.mnuFilePrint.Text = "&Print"
        '
        'mnuFileLine3
        '
        Me.mnuFileLine3.Index = 11
        Me.mnuFileLine3.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 12
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.Index = 1
        Me.mnuEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuEditUndo, Me.mnuEditLine1, Me.mnuEditCopy, Me.mnuEditPaste, Me.mnuEditDelete, Me.mnuEditLine2, Me.mnuEditSelectAll, Me.mnuEditLine22, Me.mnuEditAddPage, Me.mnuEditDeletePage, Me.mnuEditLine3, Me.mnuEditFront, Me.mnuEditBack})
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuEditUndo
        '
        Me.mnuEditUndo.Index = 0
        Me.mnuEditUndo.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        Me.mnuEditUndo.Text = "&Undo"
        '
        'mnuEditLine1
        '
        Me.mnuEditLine1.Index = 1
        Me.mnuEditLine1.Text = "-"
        '
        'mnuEditCopy
        '
        Me.mnuEditCopy.Index = 2
        Me.mnuEditCopy.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Me.mnuEditCopy.Text = "&Copy"
        '
        'mnuEditPaste
        '
        Me.mnuEditPaste.Index = 3
        Me.mnuEditPaste.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Me.mnuEditPaste.Text = "&Paste"
        '
        'mnuEditDelete
        '
        Me.mnuEditDelete.Index = 4
        Me.mnuEditDelete.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.mnuEditDelete.Text = "&Delete"
        '
        'mnuEditLine2
        '
        Me.mnuEditLine2.Index = 5
        Me.mnuEditLine2.Text = "-"
        '
        'mnuEditSelectAll
        '
        Me.mnuEditSelectAll.Index = 6
        Me.mnuEditSelectAll.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuEditSelectAll.Text = "Select &All"
        '
        'mnuEditLine22
        '
        Me.mnuEditLine22.Index = 7
        Me.mnuEditLine22.Text = "-"
        '
        'mnuEditAddPage
        '
        Me.mnuEditAddPage.Index = 8
        Me.mnuEditAddPage.Text = "&Add Page"
        '
        'mnuEditDeletePage
        '
        Me.mnuEditDeletePage.Index = 9
        Me.mnuEditDeletePage.Text = "De&lete Page"
        '
        'mnuEditLine3
        '
        Me.mnuEditLine3.Index = 10
        Me.mnuEditLine3.Text = "-"
        '
        'mnuEditFront
        '
        Me.mnuEditFront.Index = 11
        Me.mnuEditFront.Shortcut = System.Windows.Forms.Shortcut.CtrlJ
        Me.mnuEditFront.Text = "&Bring to Front"
        '
        'mnuEditBack
        '
        Me.mnuEditBack.Index = 12
        Me.mnuEditBack.Shortcut = System.Windows.Forms.Shortcut.CtrlK
        Me.mnuEditBack.Text = "&Send to Back"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 2
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsSetup})
        Me.mnuOptions.Text = "&Options"
        '
        'mnuOptionsSetup
        '
        Me.mnuOptionsSetup.Index = 0
        Me.mnuOptionsSetup.Text = "&Page Settings"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 3
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 0
        Me.mnuHelpAbout.Text = "&About SelvaNex Report Designer"
        '
        'frmDesigner
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(632, 404)
        Me.Controls.Add(Me.cboZoom)
        Me.Controls.Add(Me.cboPage)
        Me.Controls.Add(Me.lstObject)
        Me.Controls.Add(Me.ViewPro1)
        Me.Controls.Add(Me.lblEdit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 42)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmDesigner"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = PROGRAM_NAME
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ViewPro1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
