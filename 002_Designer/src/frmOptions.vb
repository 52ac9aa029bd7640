' Lets the user view and change the page layout of the designer's ViewPro1 document and the
' designer's grid flag. On load, the form copies orientation, the grid flag, page width and
' height, and page size from frmDesigner's default instance into its controls. OK writes them back
' and calls UpdateDoc, while Cancel only closes. Each handler runs under On Error Resume Next, so
' a failing step is skipped silently and the next one still runs.
Option Strict Off
Option Explicit On
Friend Class frmOptions
	Inherits System.Windows.Forms.Form
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		On Error Resume Next
		
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error Resume Next
		
		' Set view option form controls to client props.
		With frmDesigner.DefInstance.ViewPro1
			If chkGrid.CheckState = System.Windows.Forms.CheckState.Checked Then
				frmDesigner.DefInstance.ShowGrid = 1
			Else
				frmDesigner.DefInstance.ShowGrid = 0
			End If
			
			If optOrientation(0).Checked Then
				.Orientation = VIEWPR32Lib.enumOrientation.Portrait
			End If
			
			If optOrientation(1).Checked Then
				.Orientation = VIEWPR32Lib.enumOrientation.Landscape
			End If
			
			' The list is 0-based and PageSize is 1-based: A4 at index 8 becomes PageSize 9, and
			' no selection (-1) gives 0.
			.PageSize = lstPageSize.SelectedIndex + 1
			
			' Index 13 is the "14 - Custom Size" entry, and only then are width and height
			' written. Val turns text that is not numeric into 0.
			If lstPageSize.SelectedIndex = 13 Then
				.PageWidth = Val(txtPageWidth.Text)
				.PageHeight = Val(txtPageHeight.Text)
			End If
			
			.UpdateDoc()
		End With
		
		' Close options form.
		Close()
	End Sub
	
	Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
		
		' Set form controls to view props.
		With frmDesigner.DefInstance.ViewPro1
			If .Orientation = VIEWPR32Lib.enumOrientation.Portrait Then
				optOrientation(0).Checked = True
			Else
				optOrientation(1).Checked = True
			End If
			
			If frmDesigner.DefInstance.ShowGrid Then
				chkGrid.CheckState = System.Windows.Forms.CheckState.Checked
			Else
				chkGrid.CheckState = System.Windows.Forms.CheckState.Unchecked
			End If
			
			' The fields are filled even when hidden, so choosing the custom entry later shows the
			' current dimensions.
			txtPageWidth.Text = CStr(.PageWidth)
			txtPageHeight.Text = CStr(.PageHeight)
			
			If .PageSize <> VIEWPR32Lib.enumPageSize.PaperCustomSize Then
				txtPageWidth.Visible = False
				txtPageHeight.Visible = False
				lblPageWidth.Visible = False
				lblPageHeight.Visible = False
			End If
			
			lstPageSize.Items.Add("1 - Letter, 8 1/2 x 11 in.")
			lstPageSize.Items.Add("2 - Legal, 8 1/2 x 14 in.")
			lstPageSize.Items.Add("3 - Executive, 7 1/2 x 10 1/2 in.")
			lstPageSize.Items.Add("4 - Tabloid, 11 x 17 in.")
			lstPageSize.Items.Add("5 - Ledger, 17 x 11 in.")
			lstPageSize.Items.Add("6 - Statement, 5 1/2 x 8 1/2 in.")
			lstPageSize.Items.Add("7 - Folio, 8 1/2 x 13 in.")
			lstPageSize.Items.Add("8 - A3, 297 x 420 mm")
			lstPageSize.Items.Add("9 - A4, 210 x 297 mm")
			lstPageSize.Items.Add("10 - A5, 148 x 210 mm")
			lstPageSize.Items.Add("11 - B4, 250 x 354 mm")
			lstPageSize.Items.Add("12 - B5, 182 x 257 mm")
			lstPageSize.Items.Add("13 - Quarto, 215 x 275 mm")
			lstPageSize.Items.Add("14 - Custom Size")
			
			' This must follow the Items.Add calls, because the index is only valid once the list
			' is filled. Setting it raises SelectedIndexChanged, which sets the field visibility
			' again.
			lstPageSize.SelectedIndex = .PageSize - 1
		End With
	End Sub
	
	Private Sub lstPageSize_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPageSize.SelectedIndexChanged
		On Error Resume Next
		
		If lstPageSize.SelectedIndex = 13 Then
			txtPageWidth.Visible = True
			txtPageHeight.Visible = True
			lblPageWidth.Visible = True
			lblPageHeight.Visible = True
		Else
			txtPageWidth.Visible = False
			txtPageHeight.Visible = False
			lblPageWidth.Visible = False
			lblPageHeight.Visible = False
		End If
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmOptions
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmOptions
		Get
			' A new form is built when none exists or the previous one is disposed, so reopening
			' after Close works.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmOptions
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmOptions)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	
	Public Sub New()
		MyBase.New()
		' The form registers itself as the default instance only when DefInstance is building it,
		' or when its type declares the assembly's entry point.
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
#End Region 
End Class
