' Builds one hidden 300 by 20 observation row in the palette's tree panel, laid out and wired like
' EditorObs and HopperObs, and keeps a MissionAct array that AddActivity fills. It has no sharing
' or locking members.
Imports System.Drawing
Imports System.Windows.Forms

Public Class MissionObs
	Inherits Observation

	Public arrayActivity As MissionAct()

	Public Sub New(ByVal myName As String, ByVal myOwner As String, ByVal myParent As Palette)
		MyBase.New(myName, myOwner, myParent)

		Me.Size = New Size(300, 20)
		Me.BorderStyle = BorderStyle.None
		Me.BackColor = Color.WhiteSmoke

		Me.imgToggle.Size = New Size(20, 20)
		Me.imgToggle.BorderStyle = BorderStyle.None
		Me.imgToggle.Image = System.Drawing.Image.FromFile("images/isVisible_false.gif")

		Me.imgExpand.Location = New Point(40, 0)
		Me.imgExpand.Size = New Size(10, 20)
		Me.imgExpand.BorderStyle = BorderStyle.None
		Me.imgExpand.Image = System.Drawing.Image.FromFile("images/isExpanded_false.gif")

		Me.imgIcon.Location = New Point(50, 0)
		Me.imgIcon.Size = New Size(20, 20)
		Me.imgIcon.BorderStyle = BorderStyle.None
		Me.imgIcon.Image = System.Drawing.Image.FromFile("images/icon_folder.gif")

		Me.NameLabel.Location = New Point(70, 0)
		Me.NameLabel.Size = New Size(300, 20)
		Me.NameLabel.BorderStyle = BorderStyle.None
		Me.NameLabel.TextAlign = ContentAlignment.MiddleLeft
		Me.NameLabel.Font = New Font("Arial", 7.5, FontStyle.Regular, GraphicsUnit.Point, Byte.MinValue)

		Me.imgDetail.Location = New Point(275, 0)
		Me.imgDetail.Size = New Size(25, 20)
		Me.imgDetail.BorderStyle = BorderStyle.None
		Me.imgDetail.Image = System.Drawing.Image.FromFile("images/isDetailed_false.gif")

		Me.Controls.Add(Me.imgDetail)
		Me.Controls.Add(Me.imgIcon)
		Me.Controls.Add(Me.imgExpand)
		Me.Controls.Add(Me.NameLabel)
		Me.Controls.Add(Me.imgToggle)

		AddHandler Me.Click, AddressOf Me.setSelected
		AddHandler Me.NameLabel.Click, AddressOf Me.setSelected
		AddHandler Me.imgIcon.Click, AddressOf Me.setSelected
		' Only the icon starts a drag. Clicks on the row, label or icon select it, and
		' double-clicks on those same three hand off to the palette's openDetails.
		AddHandler Me.imgIcon.MouseDown, AddressOf Me.goDragDrop
		AddHandler Me.imgToggle.Click, AddressOf Me.setVisible
		AddHandler Me.imgExpand.Click, AddressOf Me.setExpanded
		AddHandler Me.imgDetail.Click, AddressOf Me.setDetailed
		' AddressOf binds to the ParentForm instance at this moment, so the base constructor must
		' have set it before these lines.
		AddHandler Me.DoubleClick, AddressOf Me.ParentForm.openDetails
		AddHandler Me.NameLabel.DoubleClick, AddressOf Me.ParentForm.openDetails
		AddHandler Me.imgIcon.DoubleClick, AddressOf Me.ParentForm.openDetails

		Me.DetailPanel.Size = New Size(280, 45)
		Me.DetailPanel.BorderStyle = BorderStyle.None
		Me.DetailPanel.BackColor = SystemColors.Control
		Me.DetailPanel.Visible = False

		Me.Visible = False

		' The row and its DetailPanel are separate siblings in TreePanel, both hidden at first, so
		' WinForms does not move or hide the panel along with the row.
		Me.ParentForm.TreePanel.Controls.Add(Me)
		Me.ParentForm.TreePanel.Controls.Add(Me.DetailPanel)

	End Sub

	Public Sub AddActivity(ByVal name As String, ByVal instrument As String, ByVal priority As Integer, ByVal target As String, ByVal targetType As String)

		Dim myIndex As Integer = 0
		' An empty array gives index 0. An array of length 5 has UBound 4, so the next activity
		' goes to index 5 and ReDim Preserve grows the array to six.
		If Not IsNothing(arrayActivity) Then myIndex = UBound(arrayActivity) + 1
		ReDim Preserve arrayActivity(myIndex)
		arrayActivity(myIndex) = New MissionAct(name, instrument, priority, target, targetType, Me.ParentForm)

    End Sub


End Class
