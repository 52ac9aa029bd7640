Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Text.RegularExpressions

' The File menu's jobs: New, Open, Save, the three Save As kinds, metafile export and Print.
<Collection("Designer")>
Public Class FileTests
	''' <summary>
	''' xUnit makes a new instance of the class for each test, so each test gets its own folder
	''' under the temp directory, named by a fresh GUID, and files saved by one test never meet
	''' those of another.
	''' </summary>
	Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), "designer-files-" & Guid.NewGuid().ToString("N"))

	Public Sub New()
		Directory.CreateDirectory(folder)
	End Sub

	Private Shared Function Info(ByVal f As frmDesigner, ByVal name As String) As String
		' GetObjectInfo loads the named object into the control's X, Y, size and string
		' properties, so it runs in its own statement before the Join below reads those
		' properties.
		Dim type As Short = f.ViewPro1.GetObjectInfo(name)
		' Every stored field is included, so two Info strings match only when name, type, place,
		' size and all three strings match; for the text in TwoPages the string begins "txtObject1
		' 1 1440 1440 1440 1440".
		Return String.Join(" ", name, type, f.ViewPro1.X, f.ViewPro1.Y, f.ViewPro1.ObjectWidth, f.ViewPro1.ObjectHeight, f.ViewPro1.String, f.ViewPro1.TableFormat, f.ViewPro1.String2, f.ViewPro1.String3)
	End Function

	''' <summary>Runs a File menu step that opens a file dialog, answering it with the path.</summary>
	Private Shared Sub WithFile(ByVal path As String, ByVal menuStep As Action)
		' The handler is registered before the step runs because the dialog it answers appears
		' during the step.
		Answer(Sub(dialog) ChooseFile(dialog, path))
		menuStep()
	End Sub

	''' <summary>Two pages: a text and a picture, then a table.</summary>
	Private Function TwoPages(ByVal f As frmDesigner) As String()
		' A 30 by 30 PNG written into the test folder gives the picture drop a real file to load.
		Dim picture As String = Path.Combine(folder, "logo.png")
		Using b As New Bitmap(30, 30)
			b.Save(picture, ImageFormat.Png)
		End Using
		' Page 1 gets the text (entry 0) one inch right and down and the picture (entry 5,
		' answered with the PNG) two inches right; a new page 2 then gets the table (entry 3) at
		' half an inch.
		f.mnuFileNew_Click(Nothing, EventArgs.Empty)
		Drop(f, 0, 1440, 1440)
		WithFile(picture, Sub() Drop(f, 5, 2880, 1440))
		f.mnuEditAddPage_Click(Nothing, EventArgs.Empty)
		Drop(f, 3, 720, 720)
		' The table is read while page 2 is in view, because the page tests show the control
		' reports only the shown page's objects; page 1 is then selected again before its two
		' objects are read.
		Dim page2 As String = Info(f, "tblObject1")
		f.cboPage.SelectedIndex = 0
		Return {Info(f, "txtObject1"), Info(f, "picObject2"), page2}
	End Function

	<Fact>
	Public Sub FileNewEmptiesTheDocument()
		Dim f As frmDesigner = Designer()
		Run(Sub()
			TwoPages(f)
			' New resets the caption to Untitled, the page list to one page and the object count
			' to zero, whatever was drawn before.
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			Assert.Equal("SelvaNex Report Designer - [Untitled]", f.Text)
			Assert.Equal({"1"}, f.cboPage.Items.Cast(Of String)())
			Assert.Equal(0, f.ViewPro1.GetObjectCount())
			Assert.Equal(1, f.ViewPro1.GetObjectPageCount())
		End Sub)
	End Sub

	<Fact>
	Public Sub SaveAsThenOpenRestoresEveryPageAndObjectAndCancelChangesNothing()
		Dim f As frmDesigner = Designer()
		Dim file As String = Path.Combine(folder, "report.vpd")
		Run(Sub()
			Dim saved As String() = TwoPages(f)
			' After Save As, New clears everything, so Open must rebuild both pages from the file
			' alone.
			WithFile(file, Sub() f.mnuFileSaveAsObjectDocument_Click(Nothing, EventArgs.Empty))
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			WithFile(file, Sub() f.mnuFileOpen_Click(Nothing, EventArgs.Empty))
			Assert.Equal("SelvaNex Report Designer - [" & file & "]", f.Text)
			Assert.Equal({"1", "2"}, f.cboPage.Items.Cast(Of String)())
			Assert.Equal("1", f.cboPage.Text)
			' Open shows page 1 first, so only its two objects are counted; a non-zero picture
			' handle means the image itself was loaded again, not just its path.
			Assert.Equal(2, f.ViewPro1.GetObjectCount())
			Assert.Equal(saved(0), Info(f, "txtObject1"))
			Assert.Equal(saved(1), Info(f, "picObject2"))
			Assert.NotEqual(0, f.ViewPro1.GetObjectPictureHandle("picObject2"))
			f.cboPage.SelectedIndex = 1
			Assert.Equal(saved(2), Info(f, "tblObject1"))

			' Closing the Open dialog without choosing a file is the cancel case: the caption,
			' both pages and the table on page 2 stay as they were.
			Answer(Sub(dialog) dialog.Close())
			f.mnuFileOpen_Click(Nothing, EventArgs.Empty)
			Assert.Equal("SelvaNex Report Designer - [" & file & "]", f.Text)
			Assert.Equal(2, f.cboPage.Items.Count)
			Assert.Equal(saved(2), Info(f, "tblObject1"))
		End Sub)
	End Sub

	<Fact>
	Public Sub SaveWritesTheReportFileAndWithNoneAsksAsSaveAsDoes()
		Dim f As frmDesigner = Designer()
		Dim file As String = Path.Combine(folder, "first.vpd")
		Run(Sub()
			TwoPages(f)
			' With no file yet, Save asks for one as Save As does, and the handler answers with
			' first.vpd.
			WithFile(file, Sub() f.mnuFileSave_Click(Nothing, EventArgs.Empty))
			Assert.True(IO.File.Exists(file))
			WithFile(file, Sub() f.mnuFileOpen_Click(Nothing, EventArgs.Empty))
			Drop(f, 8, 4320, 4320)
			' Once the document has come from a file, Save writes to it without asking; the
			' handler sets asked if any dialog appears, and it must stay False.
			Dim asked As Boolean = False
			Dim answer As IDisposable = Ui.Answer(Sub(dialog) asked = True)
			f.mnuFileSave_Click(Nothing, EventArgs.Empty)
			answer.Dispose()
			Assert.False(asked)
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			WithFile(file, Sub() f.mnuFileOpen_Click(Nothing, EventArgs.Empty))
			' After reopening, the rectangle added after the first save is the third object, at
			' index 3 on page 1.
			Assert.Equal(3, f.ViewPro1.GetObjectCount())
			Assert.Equal(3, f.ViewPro1.GetObjectIndex("rctObject3"))
		End Sub)
	End Sub

	<Fact>
	Public Sub ObjectScriptHasOneObjectALineInTheFormatGetObjectReads()
		Dim f As frmDesigner = Designer()
		Dim file As String = Path.Combine(folder, "objects.txt")
		Run(Sub()
			TwoPages(f)
			WithFile(file, Sub() f.mnuFileSaveAsObjectScript_Click(Nothing, EventArgs.Empty))
			' Lines beginning with # are skipped; each remaining line is one object, three across
			' both pages, starting with name, type, X and Y separated by tabs.
			Dim lines As String() = IO.File.ReadAllLines(file).Where(Function(l) Not l.StartsWith("#")).ToArray()
			Assert.Equal(3, lines.Length)
			Assert.StartsWith("txtObject1" & vbTab & "1" & vbTab & "1440" & vbTab & "1440", lines(0))
			' ObjectPath names the script file and, after a semicolon, one object in it; GetObject
			' then returns that object's data string: the default table text, then the default
			' text.
			f.ViewPro1.ObjectPath = file & ";tblObject1"
			Assert.Equal("Header1|Header2|Header3;col1|col2|col3;", f.ViewPro1.GetObject())
			f.ViewPro1.ObjectPath = file & ";txtObject1"
			Assert.Equal("Your text here", f.ViewPro1.GetObject())
		End Sub)
	End Sub

	<Fact>
	Public Sub ViewProScriptHoldsTheDrawingCommandsOfTheDocument()
		Dim f As frmDesigner = Designer()
		Dim file As String = Path.Combine(folder, "drawing.txt")
		Run(Sub()
			TwoPages(f)
			WithFile(file, Sub() f.mnuFileSaveAsScript_Click(Nothing, EventArgs.Empty))
		End Sub)
		' The file is read once Run has finished the save; it must be framed by StartDoc and
		' EndDoc, hold two DrawObject lines with the text first, and have the grid command as its
		' fourth line.
		Dim lines As String() = IO.File.ReadAllLines(file)
		Assert.Equal("StartDoc", lines.First())
		Assert.Equal("EndDoc", lines.Last())
		Assert.Equal(2, lines.Count(Function(l) l.StartsWith("DrawObject" & vbTab)))
		Assert.StartsWith("DrawObject" & vbTab & "txtObject1" & vbTab & "1" & vbTab, lines(1))
		Assert.Equal("DrawBoundGrid" & vbTab & "15" & vbTab & "20" & vbTab & "Dot", lines(3))
	End Sub

	''' <summary>The page bitmap that the metafile holds: its one EMR_STRETCHDIBITS record, 24-bit bottom up.</summary>
	Private Shared Function MetafilePixels(ByVal file As String) As List(Of Color)
		Dim bytes As Byte() = IO.File.ReadAllBytes(file)
		' Every EMF record starts with its type and then its size, so the header's size at byte 4
		' is the offset of the next record, which must be type 81.
		Dim record As Integer = BitConverter.ToInt32(bytes, 4)
		Assert.Equal(81, BitConverter.ToInt32(bytes, record))
		' Byte 56 of that record holds the offset of its pixel bits, counted from the record's
		' start.
		Dim bits As Integer = record + BitConverter.ToInt32(bytes, record + 56)
		Dim colors As New List(Of Color)
		' Pixels are read in threes (blue, green, red) as a 24-bit DIB stores them; the upper
		' bound keeps i + 2 inside the array.
		For i As Integer = bits To bytes.Length - 24 Step 3
			colors.Add(Color.FromArgb(bytes(i + 2), bytes(i + 1), bytes(i)))
		Next
		Return colors
	End Function

	<Fact>
	Public Sub CurrentPageIsSavedAsAnEnhancedMetafileWithoutTheGrid()
		Dim f As frmDesigner = Designer()
		Dim suggested As String = Nothing
		' The Designer lower-cases the path; the folder's name has capitals, as Windows allows.
		Dim exports As String = Directory.CreateDirectory(Path.Combine(folder, "Exports")).FullName
		Run(Sub()
			' A new document plus two added pages leaves page 3 in view, and it holds the only
			' object: a rectangle dropped at one inch.
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			f.mnuEditAddPage_Click(Nothing, EventArgs.Empty)
			f.mnuEditAddPage_Click(Nothing, EventArgs.Empty)
			Drop(f, 8, 1440, 1440)
			Answer(Sub(dialog)
				' The dialog's suggested file name is read before the handler answers, so the test
				' can check it is built from the page number.
				suggested = CType(Field(dialog, "owner"), FileDialog).FileName
				ChooseFile(dialog, Path.Combine(exports, "Page3Export"))
			End Sub)
			f.mnuFileSaveAsMetafile_Click(Nothing, EventArgs.Empty)
		End Sub)
		' Page 3 gives the suggestion "page3.emf"; the chosen "Page3Export" is saved lower-cased
		' with .emf added.
		Assert.Equal("page3.emf", suggested)
		Dim file As String = Path.Combine(exports, "page3export.emf")
		Using picture As Image = Image.FromFile(file)
			Assert.Equal(ImageFormat.Emf, picture.RawFormat)
			' Width in pixels times 1440, divided by the resolution, gives twips, and for the
			' 12240-twip Letter page this must lie between 12200 and 12300.
			Assert.InRange(picture.Width * 1440 / picture.HorizontalResolution, 12200, 12300)
		End Using
		Dim pixels As List(Of Color) = MetafilePixels(file)
		' Black pixels show the rectangle was drawn; the absence of Silver, the colour GridPixels
		' counts as grid, shows the grid was left out.
		Assert.Contains(Color.Black.ToArgb(), pixels.Select(Function(c) c.ToArgb()))
		Assert.DoesNotContain(Color.Silver.ToArgb(), pixels.Select(Function(c) c.ToArgb()))
	End Sub

	<Fact>
	Public Sub PrintPrintsEveryPageAtItsSizeAfterThePrintDialogAndShowsTheSamePageAgain()
		Dim f As frmDesigner = Designer()
		Dim output As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
		Dim before As String() = If(Directory.Exists(output), Directory.GetFiles(output), New String() {})
		Dim asked As Boolean = False
		Run(Sub()
			' Page 1 gets the text and picture, page 2 the table plus a rectangle two inches right
			' and three down, and a new page 3 a circle; page 2 is then shown again before
			' printing.
			TwoPages(f)
			f.cboPage.SelectedIndex = 1
			Drop(f, 8, 2880, 4320)
			f.mnuEditAddPage_Click(Nothing, EventArgs.Empty)
			Drop(f, 9, 1440, 1440)
			f.cboPage.SelectedIndex = 1
			Using Answer(Sub(dialog)
				asked = True
				' The print dialog is accepted by clicking the accept_button field of its owner;
				' asked proves the dialog was shown.
				CType(Field(Field(dialog, "owner"), "accept_button"), Button).PerformClick()
			End Sub)
				f.mnuFilePrint_Click(Nothing, EventArgs.Empty)
			End Using
			Assert.True(asked)
			' After printing, page 2 is back in view with the table at index 1.
			Assert.Equal(2, f.ViewPro1.ObjectPageIndex)
			Assert.Equal(1, f.ViewPro1.GetObjectIndex("tblObject1"))
			Assert.Equal(1, f.ViewPro1.TotalPages)
		End Sub)
		' The system printer here is CUPS-PDF, which writes each job into ~/PDF.
		Dim printed As String = Nothing
		' The loop polls up to 60 times at half-second steps, about 30 seconds, for a PDF that was
		' not there before the job and is no longer empty.
		For i As Integer = 1 To 60
			printed = If(Directory.Exists(output), Directory.GetFiles(output, "*.pdf").Except(before).FirstOrDefault(), Nothing)
			If printed IsNot Nothing AndAlso New FileInfo(printed).Length > 0 Then Exit For
			Threading.Thread.Sleep(500)
		Next
		Assert.NotNull(printed)
		Threading.Thread.Sleep(1000)
		Dim pdf As String = IO.File.ReadAllText(printed, System.Text.Encoding.ASCII)
		' The pattern matches each "/Type /Page" entry but not "/Type /Pages", which names the
		' page tree, so it counts the three printed pages.
		Assert.Equal(3, Regex.Matches(pdf, "/Type\s*/Page\b(?!s)").Count)
		' Page 2 at 72 dots an inch, a dot a point: the rectangle below the table is an inch square, two inches right and three down.
		Dim png As String = Path.Combine(folder, "page2.png")
		Using gs As Process = Process.Start("gs", String.Format("-q -dNOPAUSE -dBATCH -sDEVICE=png16m -r72 -dFirstPage=2 -dLastPage=2 -sOutputFile=""{0}"" ""{1}""", png, printed))
			gs.WaitForExit()
		End Using
		Dim inked As New List(Of Point)
		Using page As New Bitmap(png)
			' Rows above 150 pixels are skipped, which leaves out the table ending at 2160 twips
			' (108 pixels at 72 dpi); any pixel darker than half brightness counts as ink.
			For y As Integer = 150 To page.Height - 1
				For x As Integer = 0 To page.Width - 1
					If page.GetPixel(x, y).GetBrightness() < 0.5 Then inked.Add(New Point(x, y))
				Next
			Next
		End Using
		' The box holds min X, max X, min Y and max Y; at 20 twips a pixel, the rectangle at 2880,
		' 4320 that is 1440 twips square spans 144 to 216 across and 216 to 288 down, each allowed
		' one pixel off.
		Dim box As Integer() = {inked.Min(Function(p) p.X), inked.Max(Function(p) p.X), inked.Min(Function(p) p.Y), inked.Max(Function(p) p.Y)}
		Assert.All({144, 216, 216, 288}.Zip(box, Function(expected, actual) actual - expected), Sub(off) Assert.InRange(off, -1, 1))
	End Sub
End Class
