''' <summary>
''' Builds a 40-pixel, two-line data-product row on a white background, with a bordered 32x32 icon
''' next to the name and a status label in tomato red. Every control selects the row on a single
''' click and calls the Palette's openViewer on a double click. The row has no visibility, expand or
''' detail buttons. Like the activity rows, it adds itself and a hidden detail panel to the
''' Palette's TreePanel and starts hidden. Its deselect override keeps the row white.
''' </summary>
Public Class MissionDat
    Inherits DataProduct

    '   CONSTRUCTOR
    Public Sub New(ByVal myName As String, ByVal myStatus As String, _
        ByVal myParent As Palette)

        MyBase.New(myName, myStatus, myParent)

        '   DataTreeNode Definitions
        Me.Size = New Size(300, 40)
        Me.BorderStyle = BorderStyle.None
        Me.BackColor = Color.White

        ' Placed at y=4 with a height of 32, the icon leaves 4 pixels above and below inside the
        ' 40-pixel row.
        imgIcon.Location = New Point(70, 4)
        imgIcon.Size = New Size(32, 32)
        imgIcon.BorderStyle = BorderStyle.FixedSingle
        imgIcon.Image = Image.FromFile("images/icon_data.gif")

        ' Both labels start at x=110 and are 190 wide, so they end exactly at the row's 300-pixel
        ' edge.
        NameLabel.Location = New Point(110, 0)
        NameLabel.Size = New Size(190, 20)
        NameLabel.BorderStyle = BorderStyle.None
        NameLabel.TextAlign = ContentAlignment.MiddleLeft
        NameLabel.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        ' At y=17 the status label overlaps the bottom 3 pixels of the name label (y=0 to 20). It
        ' is added later, so it sits behind that label.
        StatusLabel.Location = New Point(110, 17)
        StatusLabel.Size = New Size(190, 20)
        StatusLabel.BorderStyle = BorderStyle.None
        StatusLabel.TextAlign = ContentAlignment.MiddleLeft
        StatusLabel.ForeColor = Color.Tomato
        StatusLabel.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        ' Insert PicBoxes into Activity panel as necessary
        Me.Controls.Add(imgIcon)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(StatusLabel)

        '   SINGLE-CLICK EVENTS
        AddHandler MyBase.Click, AddressOf MyBase.setSelected
        AddHandler NameLabel.Click, AddressOf MyBase.setSelected
        AddHandler StatusLabel.Click, AddressOf MyBase.setSelected
        AddHandler imgIcon.Click, AddressOf MyBase.setSelected

        '   DOUBLE-CLICK EVENTS
        AddHandler MyBase.DoubleClick, AddressOf ParentForm.openViewer
        AddHandler NameLabel.DoubleClick, AddressOf ParentForm.openViewer
        AddHandler StatusLabel.DoubleClick, AddressOf ParentForm.openViewer
        AddHandler imgIcon.DoubleClick, AddressOf ParentForm.openViewer

        '   DETAIL PANEL
        DetailPanel.Size = New Size(280, 45)
        DetailPanel.BorderStyle = BorderStyle.None
        DetailPanel.BackColor = SystemColors.Control
        DetailPanel.Visible = False

        '   INITIAL VISUAL NODE STATUS
        Me.Visible = False

        '   ADD DataTreeNode TO TreePanel
        ParentForm.TreePanel.Controls.Add(Me)
        ParentForm.TreePanel.Controls.Add(DetailPanel)

    End Sub

    ' Deselect function for Mission Data
    Public Overrides Sub deselect()

        ' Always white whatever isLocked holds, matching the constructor's background. The base
        ' version would turn the row white smoke instead.
        Me.BackColor = Color.White
        isSelected = False

    End Sub

End Class
