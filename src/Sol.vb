' Base for sol rows: stores the palette and name and starts with every state flag cleared.
Imports System.Windows.Forms

Public Class Sol
	Inherits DataTreeNode


	Public Sub New(ByVal myName As String, ByVal myParent As Palette)

		ParentForm = myParent
		NameLabel.Text = myName

		isSelected = False
		isExpanded = False
		isDetailed = False
		isVisible = False

	End Sub


End Class
