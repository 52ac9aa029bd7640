Option Strict Off
Option Explicit On
Partial Class frmEdit
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
    Public WithEvents txtH As System.Windows.Forms.TextBox
    Public WithEvents txtW As System.Windows.Forms.TextBox
    Public WithEvents txtY As System.Windows.Forms.TextBox
    Public WithEvents txtX As System.Windows.Forms.TextBox
    Public WithEvents lstFont As System.Windows.Forms.ListBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents txtFmt As System.Windows.Forms.TextBox
	Public WithEvents txtAttrib As System.Windows.Forms.TextBox
	Public WithEvents txtAttribAfter As System.Windows.Forms.TextBox
	Public WithEvents txtData As System.Windows.Forms.TextBox
	Public WithEvents lblH As System.Windows.Forms.Label
	Public WithEvents lblW As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblFont As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents lblAttribAfter As System.Windows.Forms.Label
	Public WithEvents lblAttrib As System.Windows.Forms.Label
	Public WithEvents lblFmt As System.Windows.Forms.Label
	Public WithEvents lblData As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEdit))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.txtH = New System.Windows.Forms.TextBox
        Me.txtW = New System.Windows.Forms.TextBox
        Me.txtY = New System.Windows.Forms.TextBox
        Me.txtX = New System.Windows.Forms.TextBox
        Me.lstFont = New System.Windows.Forms.ListBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtFmt = New System.Windows.Forms.TextBox
        Me.txtAttrib = New System.Windows.Forms.TextBox
        Me.txtAttribAfter = New System.Windows.Forms.TextBox
        Me.txtData = New System.Windows.Forms.TextBox
        Me.lblH = New System.Windows.Forms.Label
        Me.lblW = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblFont = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblAttribAfter = New System.Windows.Forms.Label
        Me.lblAttrib = New System.Windows.Forms.Label
        Me.lblFmt = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Edit Object"
        Me.ClientSize = New System.Drawing.Size(443, 329)
        Me.Location = New System.Drawing.Point(106, 77)
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.MaximizeBox = True
        Me.MinimizeBox = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frmEdit"
        Me.txtH.AutoSize = False
        Me.txtH.Enabled = False
        Me.txtH.Size = New System.Drawing.Size(69, 20)
        Me.txtH.Location = New System.Drawing.Point(351, 86)
        Me.txtH.TabIndex = 21
        Me.txtH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtH.AcceptsReturn = True
        Me.txtH.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtH.BackColor = System.Drawing.SystemColors.Window
        Me.txtH.CausesValidation = True
        Me.txtH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtH.HideSelection = True
        Me.txtH.ReadOnly = False
        Me.txtH.Maxlength = 0
        Me.txtH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtH.MultiLine = False
        Me.txtH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtH.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtH.TabStop = True
        Me.txtH.Visible = True
        Me.txtH.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtH.Name = "txtH"
        Me.txtW.AutoSize = False
        Me.txtW.Enabled = False
        Me.txtW.Size = New System.Drawing.Size(69, 20)
        Me.txtW.Location = New System.Drawing.Point(259, 85)
        Me.txtW.TabIndex = 20
        Me.txtW.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtW.AcceptsReturn = True
        Me.txtW.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtW.BackColor = System.Drawing.SystemColors.Window
        Me.txtW.CausesValidation = True
        Me.txtW.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtW.HideSelection = True
        Me.txtW.ReadOnly = False
        Me.txtW.Maxlength = 0
        Me.txtW.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtW.MultiLine = False
        Me.txtW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtW.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtW.TabStop = True
        Me.txtW.Visible = True
        Me.txtW.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtW.Name = "txtW"
        Me.txtY.AutoSize = False
        Me.txtY.Size = New System.Drawing.Size(69, 20)
        Me.txtY.Location = New System.Drawing.Point(157, 85)
        Me.txtY.TabIndex = 2
        Me.txtY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtY.AcceptsReturn = True
        Me.txtY.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtY.BackColor = System.Drawing.SystemColors.Window
        Me.txtY.CausesValidation = True
        Me.txtY.Enabled = True
        Me.txtY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtY.HideSelection = True
        Me.txtY.ReadOnly = False
        Me.txtY.Maxlength = 0
        Me.txtY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtY.MultiLine = False
        Me.txtY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtY.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtY.TabStop = True
        Me.txtY.Visible = True
        Me.txtY.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtY.Name = "txtY"
        Me.txtX.AutoSize = False
        Me.txtX.Size = New System.Drawing.Size(61, 21)
        Me.txtX.Location = New System.Drawing.Point(69, 83)
        Me.txtX.TabIndex = 1
        Me.txtX.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtX.AcceptsReturn = True
        Me.txtX.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtX.BackColor = System.Drawing.SystemColors.Window
        Me.txtX.CausesValidation = True
        Me.txtX.Enabled = True
        Me.txtX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtX.HideSelection = True
        Me.txtX.ReadOnly = False
        Me.txtX.Maxlength = 0
        Me.txtX.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtX.MultiLine = False
        Me.txtX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtX.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtX.TabStop = True
        Me.txtX.Visible = True
        Me.txtX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtX.Name = "txtX"
        Me.lstFont.Size = New System.Drawing.Size(162, 59)
        Me.lstFont.Location = New System.Drawing.Point(259, 15)
        Me.lstFont.Sorted = True
        Me.lstFont.TabIndex = 9
        Me.lstFont.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lstFont.BackColor = System.Drawing.SystemColors.Window
        Me.lstFont.CausesValidation = True
        Me.lstFont.Enabled = True
        Me.lstFont.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFont.IntegralHeight = True
        Me.lstFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFont.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.lstFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFont.TabStop = True
        Me.lstFont.Visible = True
        Me.lstFont.MultiColumn = False
        Me.lstFont.Name = "lstFont"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 26)
        Me.cmdCancel.Location = New System.Drawing.Point(356, 297)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.CausesValidation = True
        Me.cmdCancel.Enabled = True
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.Size = New System.Drawing.Size(87, 26)
        Me.cmdOK.Location = New System.Drawing.Point(253, 298)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.txtName.AutoSize = False
        Me.txtName.Size = New System.Drawing.Size(112, 21)
        Me.txtName.Location = New System.Drawing.Point(71, 18)
        Me.txtName.TabIndex = 0
        Me.txtName.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.AcceptsReturn = True
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtName.BackColor = System.Drawing.SystemColors.Window
        Me.txtName.CausesValidation = True
        Me.txtName.Enabled = True
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.HideSelection = True
        Me.txtName.ReadOnly = False
        Me.txtName.Maxlength = 0
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.MultiLine = False
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtName.TabStop = True
        Me.txtName.Visible = True
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtName.Name = "txtName"
        Me.txtFmt.AutoSize = False
        Me.txtFmt.Size = New System.Drawing.Size(354, 21)
        Me.txtFmt.Location = New System.Drawing.Point(68, 212)
        Me.txtFmt.TabIndex = 4
        Me.txtFmt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFmt.AcceptsReturn = True
        Me.txtFmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFmt.BackColor = System.Drawing.SystemColors.Window
        Me.txtFmt.CausesValidation = True
        Me.txtFmt.Enabled = True
        Me.txtFmt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFmt.HideSelection = True
        Me.txtFmt.ReadOnly = False
        Me.txtFmt.Maxlength = 0
        Me.txtFmt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFmt.MultiLine = False
        Me.txtFmt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFmt.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtFmt.TabStop = True
        Me.txtFmt.Visible = True
        Me.txtFmt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtFmt.Name = "txtFmt"
        Me.txtAttrib.AutoSize = False
        Me.txtAttrib.Size = New System.Drawing.Size(355, 21)
        Me.txtAttrib.Location = New System.Drawing.Point(68, 239)
        Me.txtAttrib.TabIndex = 5
        Me.txtAttrib.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttrib.AcceptsReturn = True
        Me.txtAttrib.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAttrib.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttrib.CausesValidation = True
        Me.txtAttrib.Enabled = True
        Me.txtAttrib.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttrib.HideSelection = True
        Me.txtAttrib.ReadOnly = False
        Me.txtAttrib.Maxlength = 0
        Me.txtAttrib.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttrib.MultiLine = False
        Me.txtAttrib.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttrib.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAttrib.TabStop = True
        Me.txtAttrib.Visible = True
        Me.txtAttrib.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAttrib.Name = "txtAttrib"
        Me.txtAttribAfter.AutoSize = False
        Me.txtAttribAfter.Size = New System.Drawing.Size(355, 19)
        Me.txtAttribAfter.Location = New System.Drawing.Point(68, 265)
        Me.txtAttribAfter.TabIndex = 6
        Me.txtAttribAfter.Visible = False
        Me.txtAttribAfter.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttribAfter.AcceptsReturn = True
        Me.txtAttribAfter.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAttribAfter.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttribAfter.CausesValidation = True
        Me.txtAttribAfter.Enabled = True
        Me.txtAttribAfter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttribAfter.HideSelection = True
        Me.txtAttribAfter.ReadOnly = False
        Me.txtAttribAfter.Maxlength = 0
        Me.txtAttribAfter.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttribAfter.MultiLine = False
        Me.txtAttribAfter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttribAfter.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtAttribAfter.TabStop = True
        Me.txtAttribAfter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtAttribAfter.Name = "txtAttribAfter"
        Me.txtData.AutoSize = False
        Me.txtData.Size = New System.Drawing.Size(352, 90)
        Me.txtData.Location = New System.Drawing.Point(69, 112)
        Me.txtData.MultiLine = True
        Me.txtData.TabIndex = 3
        Me.txtData.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtData.AcceptsReturn = True
        Me.txtData.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtData.BackColor = System.Drawing.SystemColors.Window
        Me.txtData.CausesValidation = True
        Me.txtData.Enabled = True
        Me.txtData.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtData.HideSelection = True
        Me.txtData.ReadOnly = False
        Me.txtData.Maxlength = 0
        Me.txtData.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtData.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtData.TabStop = True
        Me.txtData.Visible = True
        Me.txtData.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtData.Name = "txtData"
        Me.lblH.Text = "H:"
        Me.lblH.Enabled = False
        Me.lblH.Size = New System.Drawing.Size(11, 13)
        Me.lblH.Location = New System.Drawing.Point(337, 88)
        Me.lblH.TabIndex = 19
        Me.lblH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblH.BackColor = System.Drawing.SystemColors.Control
        Me.lblH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblH.UseMnemonic = True
        Me.lblH.Visible = True
        Me.lblH.AutoSize = True
        Me.lblH.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblH.Name = "lblH"
        Me.lblW.Text = "W:"
        Me.lblW.Enabled = False
        Me.lblW.Size = New System.Drawing.Size(14, 13)
        Me.lblW.Location = New System.Drawing.Point(242, 88)
        Me.lblW.TabIndex = 18
        Me.lblW.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblW.BackColor = System.Drawing.SystemColors.Control
        Me.lblW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblW.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblW.UseMnemonic = True
        Me.lblW.Visible = True
        Me.lblW.AutoSize = True
        Me.lblW.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblW.Name = "lblW"
        Me.Label2.Text = "Y:"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.Location = New System.Drawing.Point(144, 88)
        Me.Label2.TabIndex = 17
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        Me.Label1.Text = "X:"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.Location = New System.Drawing.Point(52, 87)
        Me.Label1.TabIndex = 16
        Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        Me.lblFont.Text = "Font:"
        Me.lblFont.Size = New System.Drawing.Size(24, 13)
        Me.lblFont.Location = New System.Drawing.Point(229, 16)
        Me.lblFont.TabIndex = 15
        Me.lblFont.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFont.BackColor = System.Drawing.SystemColors.Control
        Me.lblFont.Enabled = True
        Me.lblFont.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFont.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFont.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFont.UseMnemonic = True
        Me.lblFont.Visible = True
        Me.lblFont.AutoSize = True
        Me.lblFont.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFont.Name = "lblFont"
        Me.Label5.Text = "Name:"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.Location = New System.Drawing.Point(32, 22)
        Me.Label5.TabIndex = 14
        Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Enabled = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.UseMnemonic = True
        Me.Label5.Visible = True
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label5.Name = "Label5"
        Me.lblAttribAfter.Text = "AttributeAfter:"
        Me.lblAttribAfter.Size = New System.Drawing.Size(64, 13)
        Me.lblAttribAfter.Location = New System.Drawing.Point(3, 266)
        Me.lblAttribAfter.TabIndex = 13
        Me.lblAttribAfter.Visible = False
        Me.lblAttribAfter.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttribAfter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAttribAfter.BackColor = System.Drawing.SystemColors.Control
        Me.lblAttribAfter.Enabled = True
        Me.lblAttribAfter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAttribAfter.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAttribAfter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAttribAfter.UseMnemonic = True
        Me.lblAttribAfter.AutoSize = True
        Me.lblAttribAfter.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAttribAfter.Name = "lblAttribAfter"
        Me.lblAttrib.Text = "Attribute:"
        Me.lblAttrib.Size = New System.Drawing.Size(42, 13)
        Me.lblAttrib.Location = New System.Drawing.Point(21, 242)
        Me.lblAttrib.TabIndex = 12
        Me.lblAttrib.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttrib.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAttrib.BackColor = System.Drawing.SystemColors.Control
        Me.lblAttrib.Enabled = True
        Me.lblAttrib.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAttrib.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAttrib.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAttrib.UseMnemonic = True
        Me.lblAttrib.Visible = True
        Me.lblAttrib.AutoSize = True
        Me.lblAttrib.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblAttrib.Name = "lblAttrib"
        Me.lblFmt.Text = "Format:"
        Me.lblFmt.Size = New System.Drawing.Size(35, 13)
        Me.lblFmt.Location = New System.Drawing.Point(29, 214)
        Me.lblFmt.TabIndex = 11
        Me.lblFmt.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFmt.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFmt.BackColor = System.Drawing.SystemColors.Control
        Me.lblFmt.Enabled = True
        Me.lblFmt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFmt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFmt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFmt.UseMnemonic = True
        Me.lblFmt.Visible = True
        Me.lblFmt.AutoSize = True
        Me.lblFmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFmt.Name = "lblFmt"
        Me.lblData.Text = "Data:"
        Me.lblData.Size = New System.Drawing.Size(26, 13)
        Me.lblData.Location = New System.Drawing.Point(34, 116)
        Me.lblData.TabIndex = 10
        Me.lblData.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblData.BackColor = System.Drawing.SystemColors.Control
        Me.lblData.Enabled = True
        Me.lblData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblData.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblData.UseMnemonic = True
        Me.lblData.Visible = True
        Me.lblData.AutoSize = True
        Me.lblData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblData.Name = "lblData"
        Me.Controls.Add(txtH)
        Me.Controls.Add(txtW)
        Me.Controls.Add(txtY)
        Me.Controls.Add(txtX)
        Me.Controls.Add(lstFont)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(txtName)
        Me.Controls.Add(txtFmt)
        Me.Controls.Add(txtAttrib)
        Me.Controls.Add(txtAttribAfter)
        Me.Controls.Add(txtData)
        Me.Controls.Add(lblH)
        Me.Controls.Add(lblW)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(lblFont)
        Me.Controls.Add(Label5)
        Me.Controls.Add(lblAttribAfter)
        Me.Controls.Add(lblAttrib)
        Me.Controls.Add(lblFmt)
        Me.Controls.Add(lblData)
    End Sub
	
#End Region 
End Class
