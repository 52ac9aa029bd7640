Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO

' The object jobs: dropping every kind, selecting and moving, the Edit Object dialog with its fonts,
' and the Edit menu.
<Collection("Designer")>
Public Class ObjectTests
	Private Shared Function Info(ByVal f As frmDesigner, ByVal name As String) As String
		' This is the short form, without the strings; the type is read first so that
		' GetObjectInfo has loaded X, Y and size before the Join.
		Dim type As Short = f.ViewPro1.GetObjectInfo(name)
		Return String.Join(" ", name, type, f.ViewPro1.X, f.ViewPro1.Y, f.ViewPro1.ObjectWidth, f.ViewPro1.ObjectHeight)
	End Function

	<Fact>
	Public Sub DropAddsEachKindAtTheReleasePointUnderAUniqueNameAloneSelected()
		Dim f As frmDesigner = Designer()
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			Dim added As New List(Of String)
			' Entry 5, the picture, is left out because it opens a file dialog; each drop goes 100
			' twips further right, so entry n lands at 100 × n, 2000.
			For Each entry As Integer In {0, 1, 2, 3, 4, 6, 7, 8, 9, 10, 11, 12}
				Drop(f, entry, 100 * entry, 2000)
				Assert.Equal(1, f.ViewPro1.GetSelectedObjectCount())
				added.Add(Info(f, f.ViewPro1.GetSelectedObject()))
			Next
			Assert.Equal({"txtObject1 1 0 2000 1440 1440", "parObject2 2 100 2000 1440 1440", "rtfObject3 4 200 2000 1440 1440",
				"tblObject4 5 300 2000 1440 1440", "tbrObject5 6 400 2000 1440 1440", "linObject6 8 600 2000 1440 0",
				"linObject7 8 700 2000 0 1440", "rctObject8 9 800 2000 1440 1440", "cirObject9 10 900 2000 1440 1440",
				"elpObject10 11 1000 2000 2880 1440", "plyObject11 16 1100 2000 1440 1440", "eraObject12 15 1200 2000 1440 1440"}, added)
			' A new table holds three headers and three columns, three column widths of 1440 twips
			' and a border attribute.
			f.ViewPro1.GetObjectInfo("tblObject4")
			Assert.Equal("Header1|Header2|Header3;col1|col2|col3;", f.ViewPro1.String)
			Assert.Equal("1440|1440|1440", f.ViewPro1.TableFormat)
			Assert.Equal("ObjectBorderStyle=1", f.ViewPro1.String2)
			f.ViewPro1.GetObjectInfo("plyObject11")
			' The polygon's String splits on "|" into four parts, each of three or more "x,y"
			' points separated by spaces; its format text ends in a red fill colour.
			Dim parts As String() = f.ViewPro1.String.Split("|"c)
			Assert.Equal(4, parts.Length)
			Assert.All(parts, Sub(part) Assert.Matches("^\d+,\d+( \d+,\d+){2,}$", part))
			Assert.EndsWith("FillColor = RGB(255, 0, 0)", f.ViewPro1.TableFormat)
			' A further release event sent straight to the control adds no object: the count stays
			' 12.
			Events().DragAndDropMouseUp(0, 0, 0)
			Assert.Equal(12, f.ViewPro1.GetObjectCount())
		End Sub)
	End Sub

	<Fact>
	Public Sub UniqueNamesSkipTheNamesInUse()
		Dim f As frmDesigner = Designer()
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			' Two texts become txtObject1 and txtObject2; clearing the selection and then picking
			' only the first makes Delete remove just that one.
			Drop(f, 0, 0, 0)
			Drop(f, 0, 0, 0)
			f.ViewPro1.SelectObject("")
			f.ViewPro1.SelectObject("txtObject1")
			f.mnuEditDelete_Click(Nothing, EventArgs.Empty)
			' With one object left, the new text is named txtObject3, so neither the freed
			' txtObject1 nor txtObject2, which is in use, is taken.
			Drop(f, 0, 0, 0)
			Assert.Equal("txtObject3", f.ViewPro1.GetSelectedObject())
		End Sub)
	End Sub

	<Fact>
	Public Sub PictureDropAsksForTheFileAndShowsItTwoInchesWide()
		Dim f As frmDesigner = Designer()
		Dim folder As String = Path.Combine(Path.GetTempPath(), "designer-pictures-" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(folder)
		' One JPEG and one PNG with an upper-case extension, both 40 by 20 pixels, check that
		' either kind loads whatever the case of its extension.
		Dim jpg As String = Path.Combine(folder, "photo.jpg"), png As String = Path.Combine(folder, "Drawing.PNG")
		Using b As New Bitmap(40, 20)
			b.Save(jpg, ImageFormat.Jpeg)
			b.Save(png, ImageFormat.Png)
		End Using
		Dim filter As String = Nothing
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			For Each file As String In {jpg, png}
				Answer(Sub(dialog)
					' The handler records the dialog's filter, which is checked after Run against
					' the picture types offered.
					filter = CType(Field(dialog, "owner"), FileDialog).Filter
					ChooseFile(dialog, file)
				End Sub)
				Drop(f, 5, 720, 720)
			Next
			' Both pictures take 2880 by 2880 twips, two inches square, whatever the 40 by 20
			' shape of the files.
			Assert.Equal({"picObject1 7 720 720 2880 2880", "picObject2 7 720 720 2880 2880"}, {Info(f, "picObject1"), Info(f, "picObject2")})
			f.ViewPro1.GetObjectInfo("picObject2")
			' The stored path is the chosen one, lower-cased.
			Assert.Equal(png.ToLower(), f.ViewPro1.String)
			Assert.NotEqual(0, f.ViewPro1.GetObjectPictureHandle("picObject1"))
			Assert.NotEqual(0, f.ViewPro1.GetObjectPictureHandle("picObject2"))
			' Closing the dialog without a file cancels the drop, so there are still two objects.
			Answer(Sub(dialog) dialog.Close())
			Drop(f, 5, 720, 720)
			Assert.Equal(2, f.ViewPro1.GetObjectCount())
			' A metafile keeps the aspect of its frame: the Letter page saved as one is 2 inches wide.
			Dim emf As String = Path.Combine(folder, "page1.emf")
			Answer(Sub(dialog) ChooseFile(dialog, emf))
			' Page 1 exported as a metafile is then dropped as a picture: 2880 wide, and 2880 × 11
			' / 8.5 ≈ 3727 high, inside the 3700 to 3760 range.
			f.mnuFileSaveAsMetafile_Click(Nothing, EventArgs.Empty)
			Answer(Sub(dialog) ChooseFile(dialog, emf))
			Drop(f, 5, 0, 0)
			Dim size As String() = Info(f, "picObject3").Split(" "c)
			Assert.Equal("2880", size(4))
			Assert.InRange(CInt(size(5)), 3700, 3760)
			Assert.NotEqual(0, f.ViewPro1.GetObjectPictureHandle("picObject3"))
		End Sub)
		Assert.StartsWith("All Picture Files (*.bmp;*.jpg;*.gif;*.png;*.tif;*.wmf;*.emf)|*.bmp;*.jpg;*.gif;*.png;*.tif;*.wmf;*.emf|BMP Files (*.bmp)|*.bmp|", filter)
	End Sub

	<Fact>
	Public Sub ClickSelectsCtrlClickAddsDragMovesAndKeysShiftTheSelection()
		Dim f As frmDesigner = Designer()
		Dim list, page As Point
		Dim below As Integer
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			' The screen point of list entry 8, the rectangle, is found, along with the entry
			' height used to reach the next entry; the drop point is the view's centre moved 100
			' pixels left.
			Dim item As Rectangle = f.lstObject.GetItemRectangle(8)
			list = f.lstObject.PointToScreen(New Point(item.X + 10, item.Y + item.Height \ 2))
			below = item.Height
			page = f.ViewPro1.PointToScreen(New Point(f.ViewPro1.Width \ 2 - 100, f.ViewPro1.Height \ 2))
		End Sub)
		' Each drag crosses the next entry (Circle) on its way: the kind pressed is dropped.
		For Each dx As Integer In {0, 150}
			' Each drag presses on the rectangle entry, moves one entry down, goes to the page,
			' moves dx right and releases, making rctObject1 and then rctObject2 150 pixels to its
			' right.
			Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.2 mousemove {0} {5} sleep 0.2 mousemove {2} {3} sleep 0.2 mousemove {4} {3} sleep 0.2 mouseup 1", list.X, list.Y, page.X, page.Y, page.X + dx, list.Y + below))
		Next
		Dim before As New List(Of String)
		Run(Sub()
			before.Add(Info(f, "rctObject1"))
			before.Add(Info(f, "rctObject2"))
			' The last drop leaves rctObject2 selected.
			Assert.Equal("rctObject2", f.ViewPro1.GetSelectedObject())
		End Sub)
		' A click 10 pixels inside rctObject1's corner selects it alone; a Ctrl-click inside
		' rctObject2 then adds it to the selection.
		Xdotool(String.Format("mousemove {0} {1} click 1", page.X + 10, page.Y + 10))
		Run(Sub() Assert.Equal({"rctObject1"}, Selected(f)))
		Xdotool(String.Format("mousemove {0} {1} keydown ctrl click 1 keyup ctrl", page.X + 160, page.Y + 10))
		Run(Sub() Assert.Equal({"rctObject1", "rctObject2"}, Selected(f)))
		' Pressing inside rctObject1 and moving to 30 and then 60 pixels right drags the whole
		' selection by 50 pixels.
		Xdotool(String.Format("mousemove {0} {1} mousedown 1 mousemove {2} {1} mousemove {3} {1} mouseup 1", page.X + 10, page.Y + 10, page.X + 30, page.X + 60))
		Dim x0, y0 As Integer
		Run(Sub()
			' Both objects must have moved the same X distance, the change in Info's third field.
			Dim moved As Integer = CInt(Info(f, "rctObject1").Split(" "c)(2)) - CInt(before(0).Split(" "c)(2))
			Assert.Equal(moved, CInt(Info(f, "rctObject2").Split(" "c)(2)) - CInt(before(1).Split(" "c)(2)))
			' 50 pixels of mouse movement at the zoom in force, in twips.
			Dim expected As Double = 50 / (f.ViewPro1.CreateGraphics().DpiX / 1440 * f.ViewPro1.Zoom / 100)
			' At 96 dpi and zoom 100 a pixel is 15 twips, so 50 pixels make 750 twips; 3% either
			' way is allowed.
			Assert.InRange(moved, expected * 0.97, expected * 1.03)
			f.ViewPro1.GetObjectInfo("rctObject1")
			x0 = f.ViewPro1.X
			y0 = f.ViewPro1.Y
		End Sub)
		' The Right key moves the selected object 22 twips right.
		Xdotool("key Right")
		Run(Sub()
			Assert.Equal(x0 + 22, CInt(Info(f, "rctObject1").Split(" "c)(2)))
			' Together with the earlier Right key, these six key events leave rctObject1 22 twips
			' left of and 22 twips below where it was, with its type and size unchanged.
			For Each key As Short In {85, 98, 98, 76, 100, 65}
				Events().KeyEvent(0, key, 0, 1)
			Next
			Assert.Equal(String.Join(" ", "rctObject1", 9, x0 - 22, y0 + 22, 1440, 1440), Info(f, "rctObject1"))
		End Sub)
	End Sub

	<Fact>
	Public Sub DoubleClickOpensEditObjectForItsTypeAndOkAppliesTheFields()
		Dim f As frmDesigner = Designer()
		Dim seen As String = ""
		Dim message As String = Nothing
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			' Entry 7, the vertical line, is dropped at one inch.
			Drop(f, 7, 1440, 1440)
			Answer(Sub(dialog)
				Dim e As frmEdit = CType(dialog, frmEdit)
				seen = String.Join(" ", e.Text, e.txtName.Text, e.txtX.Text, e.txtY.Text, e.txtW.Text, e.txtH.Text, e.txtData.Enabled, e.txtFmt.Enabled, e.lstFont.Visible, e.txtW.Enabled)
				e.txtX.Text = "0"
				e.cmdCancel.PerformClick()
			End Sub)
			' A mouse event at the line's position opens Edit Object; for a line, the data,
			' format, font list and width are all off.
			Events().MouseEvent(5, 1, 1440, 1440)
			Assert.Equal("Edit Object - VertLine linObject1 1440 1440 0 1440 False False False False", seen)
			' Cancel discards the edit of X, so the line is still at 1440.
			Assert.Equal("linObject1 8 1440 1440 0 1440", Info(f, "linObject1"))

			Drop(f, 3, 2880, 2880)
			Answer(Sub(dialog)
				Dim e As frmEdit = CType(dialog, frmEdit)
				seen = String.Join(" ", e.Text, e.txtData.Text, e.txtFmt.Text, e.txtData.Enabled, e.txtFmt.Enabled, e.lstFont.Visible)
				e.txtName.Text = "tblPrices"
				e.txtX.Text = "100"
				e.txtData.Text = "A|B;1|2;"
				e.txtFmt.Text = "720|720"
				e.cmdOK.PerformClick()
			End Sub)
			' For the table, data, format and the font list are on; OK applies the new name, X and
			' both strings, so tblObject2 no longer exists.
			Events().MouseEvent(5, 1, 2880, 2880)
			Assert.Equal("Edit Object - Table Header1|Header2|Header3;col1|col2|col3; 1440|1440|1440 True True True", seen)
			Assert.Equal(0, f.ViewPro1.GetObjectIndex("tblObject2"))
			Assert.Equal("tblPrices 5 100 2880 1440 1440", Info(f, "tblPrices"))
			Assert.Equal("A|B;1|2;", f.ViewPro1.String)
			Assert.Equal("720|720", f.ViewPro1.TableFormat)

			Answer(Sub(dialog)
				CType(dialog, frmEdit).txtName.Text = "linObject1"
				' A nested handler answers the message box that OK raises when the name is taken;
				' nothing changes, and linObject1 and tblPrices stay as they were.
				Answer(Sub(box) message = MessageText(box))
				CType(dialog, frmEdit).cmdOK.PerformClick()
			End Sub)
			Events().MouseEvent(5, 1, 2880, 2880)
			Assert.Equal("Another object already uses this name: linObject1", message)
			Assert.Equal(1, f.ViewPro1.GetObjectIndex("linObject1"))
			Assert.Equal("tblPrices 5 100 2880 1440 1440", Info(f, "tblPrices"))

			' With both objects selected, editing is refused with a message.
			f.mnuEditSelectAll_Click(Nothing, EventArgs.Empty)
			Answer(Sub(box) message = MessageText(box))
			Events().MouseEvent(5, 1, 2880, 2880)
			Assert.Equal("Please select only one object at a time for editing.", message)
		End Sub)
	End Sub

	<Fact>
	Public Sub ChoosingAFontWritesItIntoTheAttributesOrReplacesTheOneThere()
		Dim f As frmDesigner = Designer()
		Dim fonts As New List(Of String), again As New List(Of String)
		Dim attributes As New List(Of String)
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			Drop(f, 0, 1440, 1440)
			' Selecting each of the first two fonts writes it into the attributes box, the second
			' replacing the first rather than adding to it; OK then stores the text in the
			' object's String2.
			Answer(Sub(dialog)
				Dim e As frmEdit = CType(dialog, frmEdit)
				fonts.AddRange(e.lstFont.Items.Cast(Of String)())
				e.lstFont.SelectedIndex = 0
				attributes.Add(e.txtAttrib.Text)
				e.lstFont.SelectedIndex = 1
				attributes.Add(e.txtAttrib.Text)
				e.cmdOK.PerformClick()
			End Sub)
			Events().MouseEvent(5, 1, 1440, 1440)
			f.ViewPro1.GetObjectInfo("txtObject1")
			attributes.Add(f.ViewPro1.String2)
			' Opened again, it is a fresh dialog that lists each font once.
			Answer(Sub(dialog) again.AddRange(CType(dialog, frmEdit).lstFont.Items.Cast(Of String)()))
			Events().MouseEvent(5, 1, 1440, 1440)
		End Sub)
		' The list holds each font once, shows the same fonts on reopening, and holds only names
		' of installed font families.
		Assert.Equal(fonts.Distinct(), fonts)
		Assert.Equal(fonts, again)
		Assert.Subset(New HashSet(Of String)(fonts), New HashSet(Of String)(Drawing.FontFamily.Families.Select(Function(family) family.Name)))
		' The attributes put the chosen name in quotes after ObjectFontName=; the third entry,
		' read back from the object, keeps the second font.
		Const written As String = "FontSize=10;FontBold=0; ForeColor=RGB(0,0,0);FontName=15;ObjectFontName="""
		Assert.Equal({written & fonts(0) & """", written & fonts(1) & """", written & fonts(1) & """"}, attributes)
	End Sub

	<Fact>
	Public Sub EditMenuCopiesPastesDeletesSelectsUndoesAndReorders()
		Dim f As frmDesigner = Designer()
		Dim message As String = Nothing
		Run(Sub()
			f.mnuFileNew_Click(Nothing, EventArgs.Empty)
			Drop(f, 8, 1000, 1000)
			Drop(f, 9, 3000, 1000)
			f.mnuEditSelectAll_Click(Nothing, EventArgs.Empty)
			' Select All lists the objects in drop order.
			Assert.Equal({"rctObject1", "cirObject2"}, Selected(f))
			f.mnuEditCopy_Click(Nothing, EventArgs.Empty)
			f.mnuEditPaste_Click(Nothing, EventArgs.Empty)
			' Paste gives the copies the next counters, 3 and 4, selects them and places each 144
			' twips right of and below its source: 1000 becomes 1144 and 3000 becomes 3144.
			Assert.Equal({"rctObject3", "cirObject4"}, Selected(f))
			Assert.Equal("rctObject3 9 1144 1144 1440 1440", Info(f, "rctObject3"))
			Assert.Equal("cirObject4 10 3144 1144 1440 1440", Info(f, "cirObject4"))

			Answer(Sub(box) message = MessageText(box))
			f.mnuEditFront_Click(Nothing, EventArgs.Empty)
			' Bring to Front needs exactly one selected object, so with two selected it shows a
			' message.
			Assert.Equal("Please select one object at a time for this operation.", message)

			' Delete removes the two selected copies, leaving 2 (index 0 means not found); Undo
			' brings both back, with cirObject4 at index 4.
			f.mnuEditDelete_Click(Nothing, EventArgs.Empty)
			Assert.Equal(2, f.ViewPro1.GetObjectCount())
			Assert.Equal(0, f.ViewPro1.GetObjectIndex("rctObject3"))
			f.mnuEditUndo_Click(Nothing, EventArgs.Empty)
			Assert.Equal(4, f.ViewPro1.GetObjectIndex("cirObject4"))

			f.ViewPro1.SelectObject("")
			' Delete with nothing selected leaves all four objects.
			f.mnuEditDelete_Click(Nothing, EventArgs.Empty)
			Assert.Equal(4, f.ViewPro1.GetObjectCount())
			f.ViewPro1.SelectObject("rctObject1")
			' Front moves rctObject1 to index 4, the last of the four; Back then moves cirObject4
			' to index 1.
			f.mnuEditFront_Click(Nothing, EventArgs.Empty)
			Assert.Equal(4, f.ViewPro1.GetObjectIndex("rctObject1"))
			f.ViewPro1.SelectObject("")
			f.ViewPro1.SelectObject("cirObject4")
			f.mnuEditBack_Click(Nothing, EventArgs.Empty)
			Assert.Equal(1, f.ViewPro1.GetObjectIndex("cirObject4"))

			' One Undo takes back a paste.
			f.mnuEditCopy_Click(Nothing, EventArgs.Empty)
			f.mnuEditPaste_Click(Nothing, EventArgs.Empty)
			Assert.Equal(5, f.ViewPro1.GetObjectIndex("cirObject5"))
			f.mnuEditUndo_Click(Nothing, EventArgs.Empty)
			' A single Undo after the paste leaves four objects and cirObject5 not found.
			Assert.Equal({4, 0}, {f.ViewPro1.GetObjectCount(), f.ViewPro1.GetObjectIndex("cirObject5")})
		End Sub)
	End Sub

	Private Shared Function Selected(ByVal f As frmDesigner) As String()
		Dim names As New List(Of String)
		' The selection is read through GetArrayItem with indexes from 1 up to the selected count.
		For i As Short = 1 To f.ViewPro1.GetSelectedObjectCount()
			names.Add(f.ViewPro1.GetArrayItem(i))
		Next
		Return names.ToArray()
	End Function
End Class
