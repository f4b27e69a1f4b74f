' Builds a hidden 300 by 20 observation row in the palette's tree panel, laid out and wired like
' EditorObs, and holds a growing array of HopperAct. setLocked and setUnlocked switch the row
' between a locked look (gray background with the locked icon) and its default look.
' EditorObs.setShared calls setLocked on the row it links to.
Imports System.Drawing
Imports System.Windows.Forms

Public Class HopperObs
	Inherits Observation

	Public arrayActivity As HopperAct()

    Public Sub New(ByVal myName As String, ByVal myOwner As String, ByVal myParent As Palette)
        MyBase.New(myName, myOwner, myParent)

		' Every row starts unlocked, which matches the WhiteSmoke background and plain folder icon
		' set below; setUnlocked restores the same state.
		Me.isLocked = False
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
		AddHandler Me.imgIcon.MouseDown, AddressOf Me.goDragDrop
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

		' The row stays hidden until something shows it. The DetailPanel is added to TreePanel
		' beside the row, not inside it, so it is positioned apart from the row.
		Me.Visible = False

		Me.ParentForm.TreePanel.Controls.Add(Me)
		Me.ParentForm.TreePanel.Controls.Add(Me.DetailPanel)

    End Sub

	Public Sub AddActivity(ByVal name As String, ByVal instrument As String, ByVal priority As Integer, ByVal target As String, ByVal targetType As String)

		Dim myIndex As Integer = 0
		' On the first call the array is Nothing and the item lands at index 0. Each later call
		' grows the array by one with ReDim Preserve, which copies the array every time.
		If Not IsNothing(arrayActivity) Then myIndex = UBound(arrayActivity) + 1
		ReDim Preserve arrayActivity(myIndex)
		arrayActivity(myIndex) = New HopperAct(name, instrument, priority, target, targetType, Me.ParentForm)

	End Sub

	Public Sub setLocked()
		' The old image is kept so that it is disposed only after the PictureBox holds the new
		' one, never while it is still displayed.
		Dim oldImage As Image = Me.imgIcon.Image
		Me.imgIcon.Image = System.Drawing.Image.FromFile("images/icon_folder_locked.gif")
		If Not oldImage Is Nothing Then oldImage.Dispose()
		Me.BackColor = Color.LightGray
		Me.isLocked = True
	End Sub

	''' <summary>
	''' Reverses setLocked with the same dispose-after-swap order, then restores the default colour
	''' and icon and sets isLocked to False.
	''' </summary>
	Public Sub setUnlocked()
		Dim oldImage As Image = Me.imgIcon.Image
		Me.imgIcon.Image = System.Drawing.Image.FromFile("images/icon_folder.gif")
		If Not oldImage Is Nothing Then oldImage.Dispose()
		Me.BackColor = Color.WhiteSmoke
		Me.isLocked = False
	End Sub

End Class
