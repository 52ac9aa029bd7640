' Stand-in for the VB6 compatibility library's control array of radio buttons: the buttons by
' their index, as frmOptions builds and reads them.
Imports System.ComponentModel

Namespace Microsoft.VisualBasic.Compatibility.VB6
	Public Class RadioButtonArray
		Inherits Component
		Implements ISupportInitialize

		Private ReadOnly buttons As New Collections.Generic.Dictionary(Of Short, RadioButton)

		Public Sub New(ByVal container As IContainer)
			container.Add(Me)
		End Sub

		Public Sub SetIndex(ByVal button As RadioButton, ByVal index As Short)
			buttons(index) = button
		End Sub

		Default Public ReadOnly Property Item(ByVal index As Short) As RadioButton
			Get
				Return buttons(index)
			End Get
		End Property

		Public Sub BeginInit() Implements ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements ISupportInitialize.EndInit
		End Sub
	End Class
End Namespace
