' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not to be
' had here. It holds only the members that the Designer's forms call.
Namespace Microsoft.VisualBasic.Compatibility.VB6
	Public Module Support
		Private Const TwipsPerInch As Double = 1440

		' The screen's real resolution, in pixels an inch.
		Private Function Dpi(ByVal horizontal As Boolean) As Double
			Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
				Return If(horizontal, g.DpiX, g.DpiY)
			End Using
		End Function

		Public Function PixelsToTwipsX(ByVal x As Double) As Double
			Return x * TwipsPerInch / Dpi(True)
		End Function

		Public Function PixelsToTwipsY(ByVal y As Double) As Double
			Return y * TwipsPerInch / Dpi(False)
		End Function

		Public Function TwipsToPixelsX(ByVal x As Double) As Double
			Return x * Dpi(True) / TwipsPerInch
		End Function

		Public Function TwipsToPixelsY(ByVal y As Double) As Double
			Return y * Dpi(False) / TwipsPerInch
		End Function

		' The text of a list or combo box item, as the control shows it.
		Public Function GetItemString(ByVal listControl As ListControl, ByVal index As Integer) As String
			Dim items As IList = If(TypeOf listControl Is ComboBox, CType(CType(listControl, ComboBox).Items, IList), CType(listControl, ListBox).Items)
			Return listControl.GetItemText(items(index))
		End Function

		Public Function FontChangeName(ByVal currentFont As Font, ByVal name As String) As Font
			Return New Font(name, currentFont.Size, currentFont.Style, currentFont.Unit)
		End Function

		Public Function FontChangeSize(ByVal currentFont As Font, ByVal size As Single) As Font
			Return New Font(currentFont.FontFamily, size, currentFont.Style, currentFont.Unit)
		End Function

		Public Function FontChangeBold(ByVal currentFont As Font, ByVal bold As Boolean) As Font
			Dim style As FontStyle = If(bold, currentFont.Style Or FontStyle.Bold, currentFont.Style And Not FontStyle.Bold)
			Return New Font(currentFont.FontFamily, currentFont.Size, style, currentFont.Unit)
		End Function
	End Module
End Namespace
