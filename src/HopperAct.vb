''' <summary>
''' Builds a single-row activity node with no expand button and the same layout as the other plain
''' activity rows. Single clicks select the row or toggle visibility and details through the base
''' methods, and double clicks call the Palette's openDetails. It then registers itself and a hidden
''' detail panel in the Palette's TreePanel. The ParentForm used for that wiring comes from the base
''' constructor, so the base call must stay first.
''' </summary>
Public Class HopperAct
    Inherits Activity

    '   CONSTRUCTOR
    Public Sub New(ByVal myName As String, ByVal myInstrument As String, _
        ByVal myPriority As Integer, ByVal myTarget As String, _
        ByVal myTargetType As String, ByVal myParent As Palette)

        MyBase.New(myName, myInstrument, myPriority, _
            myTarget, myTargetType, myParent)


        '   DataTreeNode Definitions
        Me.Size = New Size(300, 20)
        Me.BorderStyle = BorderStyle.None
        Me.BackColor = Color.WhiteSmoke

        imgToggle.Size = New Size(20, 20)
        imgToggle.BorderStyle = BorderStyle.None
        ' The "false" image mirrors the isVisible=False set by the base constructor, so the first
        ' click switches to the "true" image.
        imgToggle.Image = Image.FromFile("images/isVisible_false.gif")

        ' The icon sits at x=60 to 80, which leaves x=20 to 60 empty because this row has no
        ' expand button.
        imgIcon.Location = New Point(60, 0)
        imgIcon.Size = New Size(20, 20)
        imgIcon.BorderStyle = BorderStyle.None
        imgIcon.Image = Image.FromFile("images/icon_activity.gif")

        ' The label spans x=80 to 380, past the 300-pixel row. imgDetail, added first, draws over
        ' its right end.
        NameLabel.Location = New Point(80, 0)
        NameLabel.Size = New Size(300, 20)
        NameLabel.BorderStyle = BorderStyle.None
        NameLabel.TextAlign = ContentAlignment.MiddleLeft
        NameLabel.Font = New System.Drawing.Font("Arial", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        imgDetail.Location = New Point(275, 0)
        imgDetail.Size = New Size(25, 20)
        imgDetail.BorderStyle = BorderStyle.None
        imgDetail.Image = Image.FromFile("images/isDetailed_false.gif")

        ' Insert PicBoxes into Activity panel as necessary
        Me.Controls.Add(imgDetail)
        Me.Controls.Add(imgIcon)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(imgToggle)

        '   SINGLE-CLICK EVENTS
        AddHandler MyBase.Click, AddressOf MyBase.setSelected                       ' Select
        AddHandler NameLabel.Click, AddressOf MyBase.setSelected
        AddHandler imgIcon.Click, AddressOf MyBase.setSelected
        ' setVisible flips isVisible and swaps this box's image on every click, independent of
        ' selection.
        AddHandler imgToggle.Click, AddressOf MyBase.setVisible                     ' Toggle Visible
        AddHandler imgDetail.Click, AddressOf MyBase.setDetailed                    ' Set Details

        '   DOUBLE-CLICK EVENTS
        AddHandler MyBase.DoubleClick, AddressOf ParentForm.openDetails             ' Open Details
        AddHandler NameLabel.DoubleClick, AddressOf ParentForm.openDetails
        AddHandler imgIcon.DoubleClick, AddressOf ParentForm.openDetails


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

End Class
