' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which Mono does
' not ship and no package serves: only the members that the forms of src/ call.

Namespace Microsoft.VisualBasic.Compatibility.VB6

	''' <summary>
	''' A component in its form's container that keeps each label of a VB6 control array under its index.
	''' </summary>
	Public Class LabelArray
		Inherits Component
		Implements ISupportInitialize

		Private ReadOnly mLabels As New Dictionary(Of Short, Label)

		Public Sub New(ByVal Container As IContainer)
			Container.Add(Me)
		End Sub

		Public Sub SetIndex(ByVal o As Label, ByVal Index As Short)
			mLabels(Index) = o
		End Sub

		Public Sub BeginInit() Implements ISupportInitialize.BeginInit
		End Sub

		Public Sub EndInit() Implements ISupportInitialize.EndInit
		End Sub

	End Class

End Namespace
