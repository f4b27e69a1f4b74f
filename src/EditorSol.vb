' Keeps a sol row's EditorObs children: AddObservation adds one array slot per call, starting at
' index 0, and each new row adds itself to the palette's tree panel.
Imports System.Windows.Forms

Public Class EditorSol
	Inherits Sol
	
	Public arrayObservation As EditorObs()

	Public Sub New(ByVal myName As String, ByVal myParent As Palette)
		MyBase.New(myName, myParent)
	End Sub


	Public Sub AddObservation(ByVal myName As String, ByVal myOwner As String)

		Dim myIndex As Integer = 0
		If Not IsNothing(arrayObservation) Then myIndex = UBound(arrayObservation) + 1

		ReDim Preserve arrayObservation(myIndex)

		arrayObservation(myIndex) = New EditorObs(myName, myOwner, Me.ParentForm)

	End Sub

End Class
