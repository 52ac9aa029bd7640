Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices

' The jobs of starting the Designer, zooming, pages, page settings, About and Exit.
<Collection("Designer")>
Public Class StartAndPagesTests
	Private Shared Function GridPixels(ByVal f As frmDesigner) As Integer
		Dim count As Integer = 0
		' The view's first child control is drawn into a bitmap of the view's size, and every
		' second pixel in each direction is tested, so the count covers about a quarter of the
		' Silver pixels.
		Using shot As New Bitmap(f.ViewPro1.Width, f.ViewPro1.Height)
			f.ViewPro1.Controls(0).DrawToBitmap(shot, New Rectangle(Point.Empty, shot.Size))
			For x As Integer = 0 To shot.Width - 1 Step 2
				For y As Integer = 0 To shot.Height - 1 Step 2
					If shot.GetPixel(x, y).ToArgb() = Color.Silver.ToArgb() Then count += 1
				Next
			Next
		End Using
		Return count
	End Function

	''' <summary>What the window shows, as Ui takes it when the Designer is first shown.</summary>
	Friend Shared Function State(ByVal f As frmDesigner) As String
		' Fitted: the page fits the view at the zoom in force and would not at 15% more.
		Dim dpi As Single = f.ViewPro1.CreateGraphics().DpiX
		' Letter is 12240 by 15840 twips; at 96 dpi and zoom 100 it needs 816 by 1056 pixels of
		' the view.
		Dim fits = Function(zoom As Integer) 15840 * dpi / 1440 * zoom / 100 <= f.ViewPro1.Height AndAlso 12240 * dpi / 1440 * zoom / 100 <= f.ViewPro1.Width
		Return String.Join(" ", f.lstObject.Items.Count, f.lstObject.Items(12), String.Join(",", f.cboPage.Items.Cast(Of String)()),
			String.Join(",", f.cboZoom.Items.Cast(Of String)()), f.cboZoom.Text, f.ViewPro1.GetObjectCount(), f.ViewPro1.PageWidth, f.ViewPro1.PageHeight,
			fits(f.ViewPro1.Zoom), fits(CInt(f.ViewPro1.Zoom * 1.15)), GridPixels(f) > 100)
	End Function

	<Fact>
	Public Sub StartShowsTheMessageThenTheFittedEmptyLetterPageWithItsGrid()
		Dim f As frmDesigner = Designer()
		Assert.Contains("Its source code is in the directory: " & f.GetPath() & ".", StartMessage)
		' The expected start: 13 object kinds ending in Eraser, one page, zoom "100", no objects,
		' Letter size, fitted at this zoom but not at 15% more, and the grid showing.
		Assert.Equal("13 Eraser 1 60,80,100,150,200,250 100 0 12240 15840 True False True", StartState)
	End Sub

	<Fact>
	Public Sub ZoomScalesThePageFromTheFittedZoom()
		Dim f As frmDesigner = Designer()
		Run(Sub()
			' Index 2 is "100" and index 3 is "150"; "100" stands for the fitted zoom, so a fitted
			' 80 becomes 120, and going back restores 80.
			f.cboZoom.SelectedIndex = 2
			Dim fitted As Short = f.ViewPro1.Zoom
			f.cboZoom.SelectedIndex = 3
			Assert.Equal(CShort(fitted * 1.5), f.ViewPro1.Zoom)
			f.cboZoom.SelectedIndex = 2
			Assert.Equal(fitted, f.ViewPro1.Zoom)
		End Sub)
	End Sub

	<Fact>
	Public Sub PagesKeepTheirOwnObjectsAndDeletePageRenumbersTheList()
		Dim f As frmDesigner = Designer()
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			' Add Page shows the new page at once.
			f.mnuEditAddPage_Click(Nothing, EventArgs.Empty)
			Assert.Equal({"1", "2"}, f.cboPage.Items.Cast(Of String)())
			Assert.Equal("2", f.cboPage.Text)
			Assert.Equal(2, f.ViewPro1.ObjectPageIndex)
			f.lstObject.SelectedIndex = 8
			' Selecting entry 8 and sending the control's release event adds a rectangle to page 2
			' only.
			Events().DragAndDropMouseUp(1, 1440, 1440)
			f.cboPage.SelectedIndex = 0
			Assert.Equal(0, f.ViewPro1.GetObjectCount())
			f.cboPage.SelectedIndex = 1
			Assert.Equal(1, f.ViewPro1.GetObjectIndex("rctObject1"))
			f.cboPage.SelectedIndex = 0
			' Deleting page 1 renumbers the old page 2 as page 1, and it keeps its rectangle.
			f.mnuEditDeletePage_Click(Nothing, EventArgs.Empty)
			Assert.Equal({"1"}, f.cboPage.Items.Cast(Of String)())
			Assert.Equal(1, f.ViewPro1.GetObjectPageCount())
			Assert.Equal(1, f.ViewPro1.GetObjectIndex("rctObject1"))
		End Sub)
	End Sub

	''' <summary>Opens Options > Page Settings and answers the dialog with the step.</summary>
	Private Shared Sub PageSettings(ByVal f As frmDesigner, ByVal answerStep As Action(Of frmOptions))
		Answer(Sub(dialog) answerStep(CType(dialog, frmOptions)))
		f.mnuOptionsSetup_Click(Nothing, EventArgs.Empty)
	End Sub

	<Fact>
	Public Sub PageSettingsShowWhatIsInForceApplyOnOkAndChangeNothingOnCancel()
		Dim f As frmDesigner = Designer()
		Dim seen As New List(Of String)
		Dim page = Function() String.Join(" ", f.ShowGrid, f.ViewPro1.Orientation, f.ViewPro1.PageSize, f.ViewPro1.PageWidth, f.ViewPro1.PageHeight, GridPixels(f) > 0)
		Try
			Run(Sub()
				f.mnuFileNew_Click(Nothing, EventArgs.Empty)
				PageSettings(f, Sub(o)
					' The first dialog shows the grid on, portrait, size index 0 and the custom
					' width hidden; size 13 is the custom one, whose width and height boxes are
					' filled next.
					seen.Add(String.Join(" ", o.chkGrid.Checked, o.optOrientation(0).Checked, o.lstPageSize.SelectedIndex, o.txtPageWidth.Visible))
					o.chkGrid.Checked = False
					o.optOrientation(1).Checked = True
					o.lstPageSize.SelectedIndex = 13
					o.txtPageWidth.Text = "14400"
					o.txtPageHeight.Text = "10080"
					o.cmdOK.PerformClick()
				End Sub)
				seen.Add(page())
				' Opened again, it is a fresh dialog: the 14 sizes, the custom size in force.
				PageSettings(f, Sub(o)
					seen.Add(String.Join(" ", o.lstPageSize.Items.Count, o.optOrientation(1).Checked, o.lstPageSize.SelectedIndex, o.txtPageWidth.Visible, o.txtPageWidth.Text))
					o.chkGrid.Checked = True
					' Cancel keeps the landscape custom size and the grid off, even though the
					' grid box and size were changed.
					o.lstPageSize.SelectedIndex = 0
					o.cmdCancel.PerformClick()
				End Sub)
				seen.Add(page())
				PageSettings(f, Sub(o)
					' Size 8 is A4, held as 16838 by 11906 twips because the orientation stays
					' landscape.
					o.lstPageSize.SelectedIndex = 8
					o.cmdOK.PerformClick()
				End Sub)
				seen.Add(page())
				' Letter, picked from the list as a person reads it.
				PageSettings(f, Sub(o)
					o.chkGrid.Checked = True
					o.optOrientation(0).Checked = True
					o.lstPageSize.SelectedIndex = o.lstPageSize.Items.Cast(Of String)().ToList().LastIndexOf("1 - Letter, 8 1/2 x 11 in.")
					o.cmdOK.PerformClick()
				End Sub)
				seen.Add(page())
			End Sub)
			Assert.Equal({"True True 0 False", "0 Landscape PaperCustomSize 14400 10080 False",
				"14 True 13 True 14400", "0 Landscape PaperCustomSize 14400 10080 False",
				"0 Landscape PaperA4 16838 11906 False", "1 Portrait PaperLetter 12240 15840 True"}, seen)
		Finally
			' Finally restores portrait Letter with the grid, as at start, even when an assertion
			' fails.
			Run(Sub()
				f.ViewPro1.Orientation = VIEWPR32Lib.enumOrientation.Portrait
				f.ViewPro1.PageSize = VIEWPR32Lib.enumPageSize.PaperLetter
				f.ShowGrid = 1
			End Sub)
		End Try
	End Sub

	<Fact>
	Public Sub AboutShowsItsMessage()
		Dim f As frmDesigner = Designer()
		Dim text As String = Nothing
		Run(Sub()
			Answer(Sub(box) text = MessageText(box))
			f.mnuHelpAbout_Click(Nothing, EventArgs.Empty)
		End Sub)
		Assert.StartsWith("SelvaNex Report Designer", text)
		Assert.Contains("Copyright (c) 2004, SelvaNex", text)
	End Sub

	<StructLayout(LayoutKind.Sequential)>
	Private Structure ClientMessage
		Public Type As Integer
		Public Serial As IntPtr
		Public SendEvent As Integer
		Public Display As IntPtr
		Public Window As IntPtr
		Public MessageType As IntPtr
		Public Format As Integer
		''' <summary>
		''' The 17 entries bring the structure to the length of Xlib's XEvent, 24 longs (seven
		''' fields plus 17), which XSendEvent reads whole; with Format 32 the data are longs, the
		''' first holding the atom.
		''' </summary>
		<MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Public Data As IntPtr()
	End Structure

	<DllImport("libX11.so.6")> Private Shared Function XOpenDisplay(ByVal name As IntPtr) As IntPtr
	End Function
	<DllImport("libX11.so.6")> Private Shared Function XInternAtom(ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
	End Function
	<DllImport("libX11.so.6")> Private Shared Function XSendEvent(ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByRef message As ClientMessage) As Integer
	End Function
	<DllImport("libX11.so.6")> Private Shared Function XCloseDisplay(ByVal display As IntPtr) As Integer
	End Function

	''' <summary>Asks a window to close as a window manager does: WM_PROTOCOLS with WM_DELETE_WINDOW.</summary>
	Private Shared Sub CloseWindow(ByVal window As String)
		Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
		' xdotool prints window ids in decimal, and they are parsed here into the window handle.
		Dim message As New ClientMessage With {.Type = 33, .Window = New IntPtr(Long.Parse(window)), .Format = 32, .Data = New IntPtr(16) {}}
		message.MessageType = XInternAtom(display, "WM_PROTOCOLS", False)
		message.Data(0) = XInternAtom(display, "WM_DELETE_WINDOW", False)
		' With no propagation and an event mask of zero, the event goes to the client that created
		' the window, the separate Designer process.
		XSendEvent(display, message.Window, False, IntPtr.Zero, message)
		XCloseDisplay(display)
	End Sub

	<Theory>
	<InlineData(True)>
	<InlineData(False)>
	Public Sub FileExitAndClosingTheWindowEndTheProgram(ByVal byMenu As Boolean)
		Dim folder As String = Path.GetDirectoryName(GetType(frmDesigner).Assembly.Location)
		' A separate Designer runs under mono from the test assembly's folder, so exiting ends
		' only that process.
		Using p As Process = Process.Start(New ProcessStartInfo("mono", "Designer.exe") With {.WorkingDirectory = folder, .UseShellExecute = False})
			Try
				' The test's own Designer has windows of the same names, so the keys go to this process's window.
				Dim window As String = Xdotool("search --sync --onlyvisible --pid " & p.Id & " --name ""^SelvaNex Report Designer$""").Split()(0)
				Threading.Thread.Sleep(2000)
				' After a wait, Return answers the start message so that the window can take the
				' menu keys.
				Xdotool("key Return")
				Threading.Thread.Sleep(1000)
				If byMenu Then
					' Alt+F opens the File menu and x chooses Exit.
					Xdotool("key --window " & window & " alt+f")
					Xdotool("key --window " & window & " x")
				Else
					CloseWindow(window)
				End If
				' The process must end within 20 seconds with exit code 0; if it has not ended,
				' Finally kills it.
				Assert.True(p.WaitForExit(20000))
				Assert.Equal(0, p.ExitCode)
			Finally
				If Not p.HasExited Then p.Kill()
			End Try
		End Using
	End Sub
End Class
