Partial Class frmOptions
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmOptions))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.ToolTip1.Active = True
        Me.txtPageHeight = New System.Windows.Forms.TextBox
        Me.txtPageWidth = New System.Windows.Forms.TextBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._optOrientation_1 = New System.Windows.Forms.RadioButton
        Me._optOrientation_0 = New System.Windows.Forms.RadioButton
        Me.chkGrid = New System.Windows.Forms.CheckBox
        Me.lstPageSize = New System.Windows.Forms.ListBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblPageHeight = New System.Windows.Forms.Label
        Me.lblPageWidth = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.optOrientation = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(components)
        CType(Me.optOrientation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Options"
        Me.ClientSize = New System.Drawing.Size(446, 319)
        Me.Location = New System.Drawing.Point(88, 89)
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
        Me.Name = "frmOptions"
        Me.txtPageHeight.AutoSize = False
        Me.txtPageHeight.Size = New System.Drawing.Size(69, 24)
        Me.txtPageHeight.Location = New System.Drawing.Point(123, 284)
        Me.txtPageHeight.TabIndex = 11
        Me.txtPageHeight.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageHeight.AcceptsReturn = True
        Me.txtPageHeight.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPageHeight.BackColor = System.Drawing.SystemColors.Window
        Me.txtPageHeight.CausesValidation = True
        Me.txtPageHeight.Enabled = True
        Me.txtPageHeight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPageHeight.HideSelection = True
        Me.txtPageHeight.ReadOnly = False
        Me.txtPageHeight.Maxlength = 0
        Me.txtPageHeight.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPageHeight.MultiLine = False
        Me.txtPageHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPageHeight.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPageHeight.TabStop = True
        Me.txtPageHeight.Visible = True
        Me.txtPageHeight.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPageHeight.Name = "txtPageHeight"
        Me.txtPageWidth.AutoSize = False
        Me.txtPageWidth.Size = New System.Drawing.Size(68, 22)
        Me.txtPageWidth.Location = New System.Drawing.Point(123, 251)
        Me.txtPageWidth.TabIndex = 9
        Me.txtPageWidth.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageWidth.AcceptsReturn = True
        Me.txtPageWidth.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPageWidth.BackColor = System.Drawing.SystemColors.Window
        Me.txtPageWidth.CausesValidation = True
        Me.txtPageWidth.Enabled = True
        Me.txtPageWidth.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPageWidth.HideSelection = True
        Me.txtPageWidth.ReadOnly = False
        Me.txtPageWidth.Maxlength = 0
        Me.txtPageWidth.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPageWidth.MultiLine = False
        Me.txtPageWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPageWidth.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPageWidth.TabStop = True
        Me.txtPageWidth.Visible = True
        Me.txtPageWidth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPageWidth.Name = "txtPageWidth"
        Me.Frame1.Text = "Orientation"
        Me.Frame1.Size = New System.Drawing.Size(117, 83)
        Me.Frame1.Location = New System.Drawing.Point(253, 152)
        Me.Frame1.TabIndex = 5
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        Me._optOrientation_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._optOrientation_1.Text = "Landscape"
        Me._optOrientation_1.Size = New System.Drawing.Size(77, 21)
        Me._optOrientation_1.Location = New System.Drawing.Point(18, 51)
        Me._optOrientation_1.TabIndex = 7
        Me._optOrientation_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOrientation_1.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._optOrientation_1.BackColor = System.Drawing.SystemColors.Control
        Me._optOrientation_1.CausesValidation = True
        Me._optOrientation_1.Enabled = True
        Me._optOrientation_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOrientation_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOrientation_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOrientation_1.Appearance = System.Windows.Forms.Appearance.Normal
        Me._optOrientation_1.TabStop = True
        Me._optOrientation_1.Checked = False
        Me._optOrientation_1.Visible = True
        Me._optOrientation_1.Name = "_optOrientation_1"
        Me._optOrientation_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._optOrientation_0.Text = "Portraint"
        Me._optOrientation_0.Size = New System.Drawing.Size(66, 14)
        Me._optOrientation_0.Location = New System.Drawing.Point(18, 24)
        Me._optOrientation_0.TabIndex = 6
        Me._optOrientation_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._optOrientation_0.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._optOrientation_0.BackColor = System.Drawing.SystemColors.Control
        Me._optOrientation_0.CausesValidation = True
        Me._optOrientation_0.Enabled = True
        Me._optOrientation_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optOrientation_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optOrientation_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optOrientation_0.Appearance = System.Windows.Forms.Appearance.Normal
        Me._optOrientation_0.TabStop = True
        Me._optOrientation_0.Checked = False
        Me._optOrientation_0.Visible = True
        Me._optOrientation_0.Name = "_optOrientation_0"
        Me.chkGrid.Text = "Show Grid"
        Me.chkGrid.Size = New System.Drawing.Size(74, 25)
        Me.chkGrid.Location = New System.Drawing.Point(257, 35)
        Me.chkGrid.TabIndex = 4
        Me.chkGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGrid.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGrid.CheckAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkGrid.BackColor = System.Drawing.SystemColors.Control
        Me.chkGrid.CausesValidation = True
        Me.chkGrid.Enabled = True
        Me.chkGrid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkGrid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkGrid.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkGrid.TabStop = True
        Me.chkGrid.Visible = True
        Me.chkGrid.Name = "chkGrid"
        Me.lstPageSize.Size = New System.Drawing.Size(172, 202)
        Me.lstPageSize.Location = New System.Drawing.Point(18, 40)
        Me.lstPageSize.TabIndex = 3
        Me.lstPageSize.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPageSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lstPageSize.BackColor = System.Drawing.SystemColors.Window
        Me.lstPageSize.CausesValidation = True
        Me.lstPageSize.Enabled = True
        Me.lstPageSize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPageSize.IntegralHeight = True
        Me.lstPageSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPageSize.SelectionMode = System.Windows.Forms.SelectionMode.One
        Me.lstPageSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPageSize.Sorted = False
        Me.lstPageSize.TabStop = True
        Me.lstPageSize.Visible = True
        Me.lstPageSize.MultiColumn = False
        Me.lstPageSize.Name = "lstPageSize"
        Me.cmdCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.Size = New System.Drawing.Size(78, 28)
        Me.cmdCancel.Location = New System.Drawing.Point(350, 282)
        Me.cmdCancel.TabIndex = 1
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
        Me.cmdOK.Size = New System.Drawing.Size(82, 27)
        Me.cmdOK.Location = New System.Drawing.Point(252, 283)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.lblPageHeight.Text = "PageHeight (Twips)"
        Me.lblPageHeight.Size = New System.Drawing.Size(93, 13)
        Me.lblPageHeight.Location = New System.Drawing.Point(20, 290)
        Me.lblPageHeight.TabIndex = 10
        Me.lblPageHeight.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageHeight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPageHeight.BackColor = System.Drawing.SystemColors.Control
        Me.lblPageHeight.Enabled = True
        Me.lblPageHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPageHeight.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPageHeight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPageHeight.UseMnemonic = True
        Me.lblPageHeight.Visible = True
        Me.lblPageHeight.AutoSize = True
        Me.lblPageHeight.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPageHeight.Name = "lblPageHeight"
        Me.lblPageWidth.Text = "PageWidth (Twips)"
        Me.lblPageWidth.Size = New System.Drawing.Size(90, 13)
        Me.lblPageWidth.Location = New System.Drawing.Point(17, 255)
        Me.lblPageWidth.TabIndex = 8
        Me.lblPageWidth.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPageWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPageWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblPageWidth.Enabled = True
        Me.lblPageWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPageWidth.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPageWidth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPageWidth.UseMnemonic = True
        Me.lblPageWidth.Visible = True
        Me.lblPageWidth.AutoSize = True
        Me.lblPageWidth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPageWidth.Name = "lblPageWidth"
        Me.Label1.Text = "Page Size"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.Location = New System.Drawing.Point(20, 21)
        Me.Label1.TabIndex = 2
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
        Me.Controls.Add(txtPageHeight)
        Me.Controls.Add(txtPageWidth)
        Me.Controls.Add(Frame1)
        Me.Controls.Add(chkGrid)
        Me.Controls.Add(lstPageSize)
        Me.Controls.Add(cmdCancel)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(lblPageHeight)
        Me.Controls.Add(lblPageWidth)
        Me.Controls.Add(Label1)
        Me.Frame1.Controls.Add(_optOrientation_1)
        Me.Frame1.Controls.Add(_optOrientation_0)
        Me.optOrientation.SetIndex(_optOrientation_1, CType(1, Short))
        Me.optOrientation.SetIndex(_optOrientation_0, CType(0, Short))
        CType(Me.optOrientation, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents txtPageHeight As System.Windows.Forms.TextBox
    Public WithEvents txtPageWidth As System.Windows.Forms.TextBox
    Public WithEvents _optOrientation_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optOrientation_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents chkGrid As System.Windows.Forms.CheckBox
    Public WithEvents lstPageSize As System.Windows.Forms.ListBox
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents lblPageHeight As System.Windows.Forms.Label
    Public WithEvents lblPageWidth As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents optOrientation As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
#End Region
End Class
