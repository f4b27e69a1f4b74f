' Builds the bold header row for a sol, one level to the left of its observation rows, and
' collects MissionObs children through AddObservation. Each child adds its own hidden row to the
' same tree panel. Unlike the observation rows, this row wires no drag handler.
Imports System.Drawing
Imports System.Windows.Forms

Public Class MissionSol
	Inherits Sol

	Public arrayObservation As MissionObs()

	Public Sub New(ByVal myName As String, ByVal myParent As Palette)

		MyBase.New(myName, myParent)

		Me.Size = New Size(300, 20)
		Me.BorderStyle = BorderStyle.None
		Me.BackColor = Color.WhiteSmoke

		Me.imgToggle.Size = New Size(20, 20)
		Me.imgToggle.BorderStyle = BorderStyle.None
		Me.imgToggle.Image = System.Drawing.Image.FromFile("images/isVisible_false.gif")

		' Expand, icon and label sit at 30, 40 and 60, ten pixels left of the 40, 50 and 70 used
		' by observation rows, which gives the tree its indent.
		Me.imgExpand.Location = New Point(30, 0)
		Me.imgExpand.Size = New Size(10, 20)
		Me.imgExpand.BorderStyle = BorderStyle.None
		Me.imgExpand.Image = System.Drawing.Image.FromFile("images/isExpanded_false.gif")

		Me.imgIcon.Location = New Point(40, 0)
		Me.imgIcon.Size = New Size(20, 20)
		Me.imgIcon.BorderStyle = BorderStyle.None
		Me.imgIcon.Image = System.Drawing.Image.FromFile("images/icon_solfolder.gif")

		Me.NameLabel.Location = New Point(60, 0)
		Me.NameLabel.Size = New Size(300, 20)
		Me.NameLabel.BorderStyle = BorderStyle.None
		Me.NameLabel.TextAlign = ContentAlignment.MiddleLeft
		' Bold 8 point text sets sol rows apart from the 7.5 point regular observation rows.
		Me.NameLabel.Font = New Font("Arial", 8, FontStyle.Bold, GraphicsUnit.Point, Byte.MinValue)

		Me.imgDetail.Location = New Point(275, 0)
		Me.imgDetail.Size = New Size(25, 20)
		Me.imgDetail.BorderStyle = BorderStyle.None
		Me.imgDetail.Image = System.Drawing.Image.FromFile("images/isDetailed_false.gif")

		' imgDetail is added first, so it is frontmost in the z-order and stays drawn over the
		' 300-pixel label that runs past x 275.
		Me.Controls.Add(Me.imgDetail)
		Me.Controls.Add(Me.imgIcon)
		Me.Controls.Add(Me.imgExpand)
		Me.Controls.Add(Me.NameLabel)
		Me.Controls.Add(Me.imgToggle)

		AddHandler Me.Click, AddressOf Me.setSelected
		AddHandler Me.NameLabel.Click, AddressOf Me.setSelected
		AddHandler Me.imgIcon.Click, AddressOf Me.setSelected
		AddHandler Me.imgToggle.Click, AddressOf Me.setVisible
		AddHandler Me.imgExpand.Click, AddressOf Me.setExpanded
		AddHandler Me.imgDetail.Click, AddressOf Me.setDetailed
		AddHandler Me.DoubleClick, AddressOf Me.ParentForm.openDetails
		AddHandler Me.NameLabel.DoubleClick, AddressOf Me.ParentForm.openDetails
		AddHandler Me.imgIcon.DoubleClick, AddressOf Me.ParentForm.openDetails

		Me.DetailPanel.Size = New Size(280, 45)
		Me.DetailPanel.BorderStyle = BorderStyle.None
		Me.DetailPanel.BackColor = SystemColors.Control
		Me.DetailPanel.Visible = False

		Me.Visible = False

		Me.ParentForm.TreePanel.Controls.Add(Me)
		Me.ParentForm.TreePanel.Controls.Add(Me.DetailPanel)

	End Sub

	Public Sub AddObservation(ByVal myName As String, ByVal myOwner As String)

		Dim myIndex As Integer = 0
		' The first call starts at index 0, and each later one grows the array by one with ReDim
		' Preserve, so children stay in insertion order.
		If Not IsNothing(arrayObservation) Then myIndex = UBound(arrayObservation) + 1
		ReDim Preserve arrayObservation(myIndex)
		arrayObservation(myIndex) = New MissionObs(myName, myOwner, Me.ParentForm)

	End Sub

End Class
