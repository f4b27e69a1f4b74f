''' <summary>
''' Builds the expandable activity row and keeps the data products that belong to it. The
''' constructor lays out the same controls as the other activity rows, plus an expand button at x=50
''' that is wired to setExpanded, which flips isExpanded and asks the Palette to redraw. The row and
''' a hidden detail panel are added to the Palette's TreePanel. AddDataProduct grows the product
''' array by one for each call, and every new MissionDat registers its own row in the same
''' TreePanel.
''' </summary>
Public Class MissionAct
    Inherits Activity

    ' DataProduct Objects associated with MissionActs
    Public arrayDataProduct() As MissionDat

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
        ' The starting visibility and expand images match the False flags set by the base
        ' constructor.
        imgToggle.Image = Image.FromFile("images/isVisible_false.gif")

        ' The 10-pixel button fills x=50 to 60 and ends where the icon begins.
        imgExpand.Location = New Point(50, 0)
        imgExpand.Size = New Size(10, 20)
        imgExpand.BorderStyle = BorderStyle.None
        imgExpand.Image = Image.FromFile("images/isExpanded_false.gif")

        imgIcon.Location = New Point(60, 0)
        imgIcon.Size = New Size(20, 20)
        imgIcon.BorderStyle = BorderStyle.None
        imgIcon.Image = Image.FromFile("images/icon_activity.gif")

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
        ' Only this activity type adds imgExpand to its panel. The plain activity rows leave it
        ' out.
        Me.Controls.Add(imgExpand)
        Me.Controls.Add(NameLabel)
        Me.Controls.Add(imgToggle)


        '   SINGLE CLICK EVENTS
        AddHandler MyBase.Click, AddressOf MyBase.setSelected                       ' Select
        AddHandler NameLabel.Click, AddressOf MyBase.setSelected
        AddHandler imgIcon.Click, AddressOf MyBase.setSelected
        AddHandler imgToggle.Click, AddressOf MyBase.setVisible                     ' Toggle Visible
        ' setExpanded redraws the Palette after flipping the flag, so a click here changes the
        ' layout as well as the image.
        AddHandler imgExpand.Click, AddressOf MyBase.setExpanded                    ' Set as Expanded
        AddHandler imgDetail.Click, AddressOf MyBase.setDetailed                    ' Set Details

        '   DOUBLE CLICK EVENTS
        AddHandler MyBase.DoubleClick, AddressOf ParentForm.openDetails             ' Double Click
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

    ' Add a DataProduct to an Activity
    Public Sub AddDataProduct(ByVal name As String, _
        ByVal status As String)

        ' Example: the first call keeps index 0 and makes a one-element array. A third call finds
        ' UBound 1 and stores at index 2.
        Dim myIndex As Integer = 0

        If Not arrayDataProduct Is Nothing Then
            myIndex = UBound(arrayDataProduct) + 1
        End If

        ' Preserve keeps the products already stored while the array grows by one slot.
        ReDim Preserve arrayDataProduct(myIndex)

        ' Building the MissionDat also adds a hidden row and detail panel to the Palette's
        ' TreePanel, so each call puts new controls into the tree.
        arrayDataProduct(myIndex) = New MissionDat(name, status, ParentForm)

    End Sub

End Class
