''' <summary>
''' The Editor form keeps one sol, arraySol(0), of observations and their activities and lays them
''' out as a tree on Panelmain. redraw stacks rows from the panel's scrolled origin downward,
''' inserting detail panels and the activities of expanded observations. Toolbar buttons add
''' observations or activities, or check the selected observation in to the Hopper through checkIn;
''' checkIn copies it into a HopperObs, takes it off this panel and out of the array, then redraws
''' both palettes. Drops on the panel copy from the mission palette or check out from the Hopper.
''' Every method reads arraySol(0), so Editor_Load must fill it before any redraw or toolbar action.
''' </summary>
Public Class Editor
    Implements Palette

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Sols shown by this palette; every member here reads or writes only element 0.
    ''' </summary>
    Public arraySol() As EditorSol

#Region " Palette "

    Public ReadOnly Property TreePanel() As Panel Implements Palette.TreePanel
        Get
            Return Panelmain
        End Get
    End Property

    Public ReadOnly Property TopWindow() As MainWin Implements Palette.TopWindow
        Get
            ' checkIn and the drop handler reach childHopper and childMission through this cast,
            ' so the form must be an MDI child of a MainWin.
            Return CType(Me.MdiParent, MainWin)
        End Get
    End Property

    Private Sub Editor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Single Sol instance added for ease of tesing
        ReDim arraySol(0)
        ' Sample data: one sol with one observation holding two activities, giving redraw a tree
        ' to lay out on first show.
        Dim oneSol As EditorSol = New EditorSol("Sol 1", Me)
        oneSol.AddObservation("Mini-TES_Sky_Stare_Low_Angle_p10_AND_Ground", "Atmosphere")
        oneSol.arrayObservation(0).AddActivity("MTES_20_MRAD_Elevation +30 degrees", "Mini-TES", 0, "Sky", "Sky")
        oneSol.arrayObservation(0).AddActivity("MTES_20_MRAD_Elevation -20 degrees", "Mini-TES", 0, "Sky", "Sky")
        arraySol(0) = oneSol

        Me.redraw()

    End Sub

    ''' <summary>
    ''' Recomputes every row position from scratch. y accumulates the height of each visible row
    ''' plus a 1 pixel gap, plus any visible detail panel. For example, an observation 20 high at y
    ''' = 0 moves y to 21; if it is detailed, its panel goes to (x + 20, 20), just below the row
    ''' with no gap, and y grows by the panel height.
    ''' </summary>
    Public Function redraw() Implements Palette.redraw

        'Draws the tree structure based on the arraySol of the 
        'respective palette.
        Dim x, y As Object
        Dim oneActivity As EditorAct
        Dim oneObservation As EditorObs

        'The mystery of the "redundant Sol"
        Dim oneSol As EditorSol = arraySol(0)

        ' With no observations, nothing is moved or hidden, so checkIn must already have removed
        ' the controls of the last one.
        If Not oneSol.arrayObservation Is Nothing Then

            ' Layout starts from the panel's scrolled origin, so the tree keeps its origin when the
            ' first observation is checked in, and every other row is placed below it.
            x = Panelmain.AutoScrollPosition.X
            y = Panelmain.AutoScrollPosition.Y

            Dim o, a As Object
            For o = 0 To UBound(oneSol.arrayObservation)

                oneObservation = oneSol.arrayObservation(o)
                oneObservation.Location = New Point(x, y)
                oneObservation.Visible = True

                ' The extra 1 leaves a one pixel gap between rows; the detail panel below
                ' subtracts it back so it sits flush.
                y = y + oneObservation.Height + 1

                If oneObservation.isDetailed Then
                    oneObservation.DetailPanel.Location = New Point(x + 20, y - 1)
                    oneObservation.DetailPanel.Visible = True
                    y = y + oneObservation.DetailPanel.Height
                Else
                    oneObservation.DetailPanel.Visible = False
                End If

                'If array has activities check if the Observation is expanded
                If Not oneObservation.arrayActivity Is Nothing Then
                    ' A collapsed observation hides its activities and their detail panels and
                    ' does not advance y, so the next observation follows directly.
                    If (oneObservation.isExpanded = False) Then
                        For a = 0 To UBound(oneObservation.arrayActivity)
                            oneActivity = oneObservation.arrayActivity(a)
                            oneActivity.Visible = False
                            oneActivity.DetailPanel.Visible = False
                        Next
                    Else

                        For a = 0 To UBound(oneObservation.arrayActivity)
                            oneActivity = oneObservation.arrayActivity(a)
                            ' Activities share the observation's x; only detail panels are
                            ' indented by 20.
                            oneActivity.Location = New Point(x, y)
                            oneActivity.Visible = True

                            y = y + oneActivity.Height + 1

                            If oneActivity.isDetailed Then
                                oneActivity.DetailPanel.Location = New Point(x + 20, y - 1)
                                oneActivity.DetailPanel.Visible = True
                                y = y + oneActivity.DetailPanel.Height
                            Else
                                oneActivity.DetailPanel.Visible = False
                            End If
                        Next a
                    End If
                End If
            Next o
        End If
    End Function
    Public Function checkIn(ByVal selObs As EditorObs)

        Dim i As Object
        ' The Hopper that receives the observation; it is redrawn at the end so the copy appears
        ' there.
        Dim selHopper As Hopper = Me.TopWindow.childHopper


        'Removes the observation from the screen
        Me.Panelmain.Controls.Remove(selObs)
        Me.Panelmain.Controls.Remove(selObs.DetailPanel)

        Dim selHopperObs As HopperObs
        Dim j As Object
        ' A shared observation already has a HopperObs copy, so it is refreshed in place instead
        ' of adding a second one.
        If selObs.isShared Then

            'Locate the HopperObs
            selHopperObs = selObs.HopperCopy

            'Update Name and Owner
            selHopperObs.NameLabel.Text = selObs.NameLabel.Text
            selHopperObs.OwnerLabel.Text = selObs.OwnerLabel.Text

            'Remove HopperObs activities from screen & array
            If Not selHopperObs.arrayActivity Is Nothing Then
                For j = 0 To UBound(selHopperObs.arrayActivity)
                    selHopper.Panelmain.Controls.Remove(selHopperObs.arrayActivity(j))
                    selHopper.Panelmain.Controls.Remove(selHopperObs.arrayActivity(j).DetailPanel)
                Next j
                ' Clearing the copy's activities lets the loop below rebuild them from the editor
                ' version, so they are replaced rather than appended.
                selHopperObs.arrayActivity = Nothing
            End If


        Else

            'Check-out a new copy to Hopper
            Me.TopWindow.childHopper.arraySol(0).AddObservation(
                        selObs.NameLabel.Text,
                        selObs.OwnerLabel.Text)
            ' Takes the last element of the Hopper's first sol as the copy just added.
            selHopperObs = Me.TopWindow.childHopper.arraySol(0).arrayObservation(UBound(Me.TopWindow.childHopper.arraySol(0).arrayObservation, 1))
        End If

        'Add activities to the HopperObs
        If Not selObs.arrayActivity Is Nothing Then
            For j = 0 To UBound(selObs.arrayActivity)
                ' Priority travels as label text and is converted back with CInt, so that label
                ' must hold a number.
                selHopperObs.AddActivity(selObs.arrayActivity(j).NameLabel.Text, _
                        selObs.arrayActivity(j).InstrumentLabel.Text, _
                        CInt(selObs.arrayActivity(j).PriorityLabel.Text), _
                        selObs.arrayActivity(j).TargetLabel.Text, _
                        selObs.arrayActivity(j).TargetTypeLabel.Text)

                'Remove the observation's activities from screen
                Me.Panelmain.Controls.Remove(selObs.arrayActivity(j))
                Me.Panelmain.Controls.Remove(selObs.arrayActivity(j).DetailPanel)

            Next j
        End If

        'Remove the selected observation from arraySol(0).arrayObservation
        i = Array.IndexOf(arraySol(0).arrayObservation, selObs)

        'Don't resize the array if the last observation is being moved
        If Not UBound(arraySol(0).arrayObservation, 1) = 0 Then
            ' Shifts later entries down one place over the removed one. With three observations
            ' and i = 1, element 2 moves to 1 and the array is cut to upper bound 1.
            For j = i To UBound(arraySol(0).arrayObservation, 1) - 1
                arraySol(0).arrayObservation(j) = arraySol(0).arrayObservation(j + 1)
            Next j
            ReDim Preserve arraySol(0).arrayObservation(UBound(arraySol(0).arrayObservation, 1) - 1)
        Else
            ' Removing the only observation leaves the array as Nothing, which redraw and the
            ' toolbar cases treat as empty.
            arraySol(0).arrayObservation = Nothing
        End If

        'Unlock and select the observation
        selHopperObs.setUnlocked()
        selHopperObs.setSelected()

        'Redraw the Hopper and the Editor
        selHopper.redraw()
        Me.redraw()

    End Function


#End Region

    ''' <summary>
    ''' Each call opens a new Viewer as a sibling MDI child; earlier viewers stay open.
    ''' </summary>
    Public Sub openViewer(ByVal sender As Object, ByVal e As System.EventArgs) Implements Palette.openViewer

        Dim newViewer As Viewer = New Viewer
        newViewer.StartPosition = FormStartPosition.WindowsDefaultLocation
        newViewer.MdiParent = Me.MdiParent
        newViewer.Show()

    End Sub

    Public Sub openDetails(ByVal sender As Object, ByVal e As System.EventArgs) Implements Palette.openDetails

        Dim newDetails As ActivityProperties = New ActivityProperties
        newDetails.MdiParent = Me.MdiParent
        newDetails.Show()

    End Sub

    Private Sub ToolBar3_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar3.ButtonClick

        ' Create the new Activity Properties window
        Dim obsIndex As Object
        Dim newDetails As ActivityProperties

        ' Buttons are told apart by their tooltip text, so each Case string must match it exactly.
        Select Case e.Button.ToolTipText

            ' Figure out which toolbar key was pressed and act accordingly
            Case "Properties"

                newDetails = New ActivityProperties
                newDetails.MdiParent = Me.MdiParent
                newDetails.Show()

                'Add New Observation to the selected sol. 
            Case "New Observation"

                Me.arraySol(0).AddObservation(
                        "New Observation", "Geology")
                ' The observation just added is taken as the last array element and selected.
                Me.arraySol(0).arrayObservation(UBound(Me.arraySol(0).arrayObservation, 1)).setSelected()
                Me.redraw()

                ' Add activity to selected observation
            Case "New Activity"

                If Not Me.arraySol(0).arrayObservation Is Nothing Then
                    ' Every selected observation gets its own new activity, properties window and
                    ' redraw, not only the first one.
                    For obsIndex = 0 To UBound(Me.arraySol(0).arrayObservation, 1)
                        If Me.arraySol(0).arrayObservation(obsIndex).isSelected Then
                            Me.arraySol(0).arrayObservation(obsIndex).AddActivity(
                                    "New Activity", "", 0, "", "")
                            Me.arraySol(0).arrayObservation(obsIndex).arrayActivity(UBound(Me.arraySol(0).arrayObservation(obsIndex).arrayActivity, 1)).setSelected()
                            ' Expanding the observation makes redraw show the new activity.
                            Me.arraySol(0).arrayObservation(obsIndex).isExpanded = True
                            Dim tempProperties As ActivityProperties = New ActivityProperties
                            tempProperties.MdiParent = Me.MdiParent
                            tempProperties.Show()
                            Me.redraw()
                        End If
                    Next obsIndex
                End If

            Case "Check-In to Hopper"
                If Not Me.arraySol(0).arrayObservation Is Nothing Then
                    Dim selObservation As EditorObs
                    Dim selObsIndex As Object
                    ' The loop keeps overwriting selObservation, so if several observations are
                    ' selected, the one with the highest index is checked in.
                    For selObsIndex = 0 To UBound(Me.arraySol(0).arrayObservation)
                        If Me.arraySol(0).arrayObservation(selObsIndex).isSelected Then
                            selObservation = Me.arraySol(0).arrayObservation(selObsIndex)
                        End If
                    Next
                    If Not selObservation Is Nothing Then
                        Me.checkIn(selObservation)
                    End If
                End If

        End Select

    End Sub

    Private Sub Destination_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panelmain.DragEnter

        ' The drag data must be a PictureBox whose parent is an Observation. The effect stays None
        ' for other data, for a locked observation and for the Editor's own, which refuse the drop.
        Dim dragPicture As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        If dragPicture Is Nothing Then Exit Sub
        ' The picture's parent is cast to Observation, so a picture from any other parent stops
        ' the handler with a cast error.
        Dim parentObs As Observation = CType(dragPicture.Parent, Observation)

        If Not parentObs.isLocked And Not TypeOf parentObs Is EditorObs Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub Destination_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panelmain.DragDrop

        ' WinForms raises DragDrop only when DragEnter set an effect other than None, so the
        ' picture and an unlocked, non-Editor parent are already established here.
        Dim dragPicture As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim parentObs As Observation = CType(dragPicture.Parent, Observation)

        ' The type is matched by its full name; any other parent is treated as a HopperObs.
        If parentObs.GetType().ToString() = "SAP_Prototype.MissionObs" Then
            Me.TopWindow.childMission.CopyObservation(CType(parentObs, MissionObs))
        Else
            ' Only an unlocked Hopper observation is checked out into this editor.
            If parentObs.isLocked = False Then
                Me.TopWindow.childHopper.checkOut(CType(parentObs, HopperObs))
            End If
        End If
    End Sub

End Class
