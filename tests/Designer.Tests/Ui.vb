' Runs the Designer as its Sub Main does, on a UI thread of its own, and answers its modal
' dialogs the way a person would.
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ui
	Private main As frmDesigner
	Public StartMessage As String
	Public StartState As String

	''' <summary>The Designer's main window, started once and shown, its start message answered and its state as first shown taken.</summary>
	Public Function Designer() As frmDesigner
		If main Is Nothing Then
			Dim shown As New ManualResetEvent(False)
			Dim t As New Thread(Sub()
				Answer(Sub(f) StartMessage = MessageText(f))
				main = frmDesigner.DefInstance
				AddHandler main.Shown, Sub()
					Try
						StartState = StartAndPagesTests.State(main)
					Catch e As Exception
						StartState = e.ToString()
					End Try
					shown.Set()
				End Sub
				Application.Run(main)
			End Sub)
			t.IsBackground = True
			t.Start()
			shown.WaitOne()
		End If
		Return main
	End Function

	''' <summary>Runs a step on the UI thread and hands its exception, if any, back to the test.</summary>
	Public Sub Run(ByVal action As Action)
		Dim failure As Exception = Nothing
		Designer().Invoke(New MethodInvoker(Sub()
			Try
				action()
			Catch e As Exception
				failure = e
			End Try
		End Sub))
		If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
	End Sub

	''' <summary>Answers the next modal form that opens (on the UI thread) with the given step; disposing the timer withdraws the answer.</summary>
	Public Function Answer(ByVal handler As Action(Of Form)) As IDisposable
		Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
		AddHandler timer.Tick, Sub()
			Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f IsNot main AndAlso f.Visible AndAlso f.Modal)
			If dialog Is Nothing Then Exit Sub
			timer.Dispose()
			handler(dialog)
			If dialog.Visible Then dialog.Close()
		End Sub
		timer.Start()
		Return timer
	End Function

	''' <summary>A private field of Windows Forms' own dialogs, declared on the type or a base of it.</summary>
	Public Function Field(ByVal owner As Object, ByVal name As String) As Object
		Dim t As Type = owner.GetType()
		While t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
			t = t.BaseType
		End While
		Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
	End Function

	Public Function MessageText(ByVal box As Form) As String
		Return CStr(Field(box, "msgbox_text"))
	End Function

	''' <summary>Types a path into an open or save dialog and presses its Open or Save button.</summary>
	Public Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
		Dim owner As Object = Field(dialog, "owner")
		CType(Field(owner, "fileNameComboBox"), ComboBox).Text = path
		CType(Field(owner, "openSaveButton"), Button).PerformClick()
	End Sub

	''' <summary>Drops an entry of the object list on the page, as the viewer reports a release over it.</summary>
	Public Sub Drop(ByVal f As frmDesigner, ByVal entry As Integer, ByVal x As Integer, ByVal y As Integer)
		f.lstObject.SelectedIndex = entry
		Events().DragAndDropMouseUp(1, x, y)
	End Sub

	''' <summary>Runs xdotool (mouse and keys under X, as a person would use them) and lets the windows take it in.</summary>
	Public Function Xdotool(ByVal arguments As String) As String
		Using p As Process = Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
			Dim output As String = p.StandardOutput.ReadToEnd()
			p.WaitForExit(30000)
			Thread.Sleep(300)
			Return output.Trim()
		End Using
	End Function

	''' <summary>Raises a viewer event as the control does, through AxViewPro's event plumbing.</summary>
	Public Function Events() As AxVIEWPR32Lib.AxViewProEventMulticaster
		Return New AxVIEWPR32Lib.AxViewProEventMulticaster(Designer().ViewPro1)
	End Function
End Module

''' <summary>All tests share one Designer; at the end its forms are disposed on their own thread, so that none is left to a finalizer at exit.</summary>
<CollectionDefinition("Designer")>
Public Class DesignerSession
	Implements ICollectionFixture(Of DesignerSession), IDisposable

	Public Sub Dispose() Implements IDisposable.Dispose
		Run(Sub() Designer().Dispose())
	End Sub
End Class
