' Keeps three hard-coded sols of observations and activities, draws the first sol's boxes as a
' vertical list in a panel, and copies observations between this palette and the editor window.
' Load builds the sols and then calls redraw, which reads the expanded and detailed flags to place
' or hide each box. The check-out toolbar button passes each selected, unlocked observation to
' checkOut, which copies it into the editor's first sol and redraws. Dropping an editor
' observation's picture box onto the main panel hands that observation to the editor's checkIn.
' The form expects its MdiParent to be a MainWin.
Option Strict Off
Option Explicit On 
Public Class Hopper
    Implements Palette

    ''' <summary>
    ''' Load fills this with three sols at indexes 0 to 2, but redraw only lays out index 0.
    ''' </summary>
    Public arraySol() As HopperSol 'array for sol Names

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public ReadOnly Property TreePanel() As Panel Implements Palette.TreePanel
        Get
            TreePanel = Panelmain
        End Get
    End Property
    ''' <summary>
    ''' Option Strict Off lets MdiParent convert implicitly to MainWin, so this fails at run time if
    ''' the form has no MainWin parent.
    ''' </summary>
    Public ReadOnly Property TopWindow() As MainWin Implements Palette.TopWindow
        Get
            TopWindow = MdiParent
        End Get
    End Property
    Private Sub Hopper_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The upper bound of 2 gives three slots, one for each sol assigned below, so adding a sol
        ' means raising this bound.
        ReDim arraySol(2) 'dynamically resize the sol array to correct size
        'add sols manually here 
        Dim sol7 As New HopperSol("Sol 7 [Current Sol]", Me)
        ' Observations are appended in call order, so the first AddObservation is reached as
        ' arrayObservation(0), the second as (1) and so on; the indexes below must follow that
        ' order.
        sol7.AddObservation("Mini-TES_Mineralogy_Post_Backup Brushed", "Chemical")
        ' The argument order matches what checkOut passes to the editor, taken from the activity's
        ' name, instrument, priority, target and target-type labels.
        sol7.arrayObservation(0).AddActivity("MTES_20_MRAD_Elevation +30 degrees", "Mini-TES", 0, "Sky", "Sky")
        sol7.arrayObservation(0).AddActivity("MTES_20_MRAD_Elevation -20 degrees", "Mini-TES", 0, "Sky", "Sky")
        sol7.AddObservation("Pre_Brush_IDD_Spectroscopy_Humphrey", "Physics")
        sol7.arrayObservation(1).AddActivity("IDD_Unstow", "IDD", 0, "", "")
        sol7.arrayObservation(1).AddActivity("Open_APXS_doors", "APXS", 0, "", "")
        sol7.arrayObservation(1).AddActivity("Placement_APXS_Flats1", "APXS", 0, "", "")
        sol7.arrayObservation(1).AddActivity("Short_Flats1", "APXS", 0, "", "")
        sol7.arrayObservation(1).AddActivity("Hazcam_doc_of_APXS", "Hazcam", 0, "APXS", "")
        sol7.AddObservation("Post_Backup_Pancam_Brushed_Humphrey", "Chemcial")
        sol7.arrayObservation(2).AddActivity("4x1_Drive_Direction", "Pancam", 0, "", "")
        sol7.arrayObservation(2).AddActivity("CalTarget_L257_R1", "Pancam", 0, "L257", "R1")
        Dim sol8 As New HopperSol("Sol 8 [Current Sol+1]", Me)
        sol8.AddObservation("McKittrick Blue Stereo PC", "Chemical")
        sol8.arrayObservation(0).AddActivity("p2574", "Pancam", 0, "Lower_M271", "Rock")
        sol8.arrayObservation(0).AddActivity("p2803", "Pancam", 0, "L7R1", "Rock")
        sol8.AddObservation("Tau Anytime PC", "Atmosphere")
        sol8.arrayObservation(1).AddActivity("p2600", "Pancam", 0, "Sun", "Sun")
        sol8.AddObservation("Tau Anytime2 PC", "Atmosphere")
        sol8.arrayObservation(2).AddActivity("p2600", "Pancam", 0, "Sun", "Sun")

        Dim sol9 As New HopperSol("Sol 9 [Current Sol+2]", Me)
        sol9.AddObservation("McKittrick Blue Stereo PC", "Chemical")
        sol9.arrayObservation(0).AddActivity("p2574", "Pancam", 0, "Lower_M271", "Rock")
        sol9.arrayObservation(0).AddActivity("p2803", "Pancam", 0, "L7R1", "Rock")
        sol9.AddObservation("Tau Anytime PC", "Atmosphere")
        sol9.arrayObservation(1).AddActivity("p2600", "Pancam", 0, "Sun", "Sun")
        sol9.AddObservation("Tau Anytime2 PC", "Atmosphere")
        sol9.arrayObservation(2).AddActivity("p2600", "Pancam", 0, "Sun", "Sun")


        arraySol(0) = sol7
        arraySol(1) = sol8
        arraySol(2) = sol9
        ' Runs only after all three slots are filled, because redraw reads arraySol(0).
        redraw()
    End Sub
    Public Function redraw() Implements Palette.redraw
        'lay out the observations and activities of the first sol
        Dim i, j As Object
        Dim tempHop As HopperSol
        Dim tempObs As HopperObs
        Dim tempAct As HopperAct
        tempHop = arraySol(0)
        ' A sol with no observations draws nothing.
        If Not tempHop.arrayObservation Is Nothing Then
            Dim pntX, pntY As Object
            ' The first observation's current position anchors the whole stack, so the list starts
            ' wherever that box already sits.
            pntX = tempHop.arrayObservation(0).Location.X
            pntY = tempHop.arrayObservation(0).Location.Y
            For i = 0 To UBound(tempHop.arrayObservation)
                'iterate through obs array
                tempObs = tempHop.arrayObservation(i)
                tempObs.Location = New Point(pntX, pntY)
                tempObs.Visible = True 'show obs box
                ' Adding 1 leaves a one-pixel gap between boxes; an observation at Y 0 with height
                ' 30 moves pntY to 31.
                pntY = pntY + tempObs.Height + 1
                If tempObs.isDetailed = True Then
                    'If an obs is detailed, show the detailPanel and increment pntY
                    tempObs.DetailPanel.Location = New Point(pntX + 20, pntY - 1)
                    tempObs.DetailPanel.Visible = True
                    pntY = pntY + tempObs.DetailPanel.Height
                Else
                    tempObs.DetailPanel.Visible = False
                End If

                'if obs is not expanded, hide its activities, else lay them out below it
                If Not tempObs.arrayActivity Is Nothing Then
                    ' A collapsed observation hides its activities and their detail panels, which
                    ' may still show from an earlier expanded layout, and pntY does not move.
                    If tempObs.isExpanded = False Then
                        For j = 0 To UBound(tempObs.arrayActivity)
                            tempAct = tempObs.arrayActivity(j)
                            tempAct.Visible = False
                            tempAct.DetailPanel.Visible = False
                        Next
                    Else

                        ' Activities go in the same column as their observation; only detail
                        ' panels are indented.
                        For j = 0 To UBound(tempObs.arrayActivity)
                            tempAct = tempObs.arrayActivity(j)
                            tempAct.Location = New Point(pntX, pntY)
                            tempAct.Visible = True 'show act box
                            pntY = pntY + tempAct.Height + 1
                            If tempAct.isDetailed = True Then
                                'If an act is detailed, show the detailPanel and increment pntY
                                tempAct.DetailPanel.Location = New Point(pntX + 20, pntY - 1)
                                tempAct.DetailPanel.Visible = True
                                pntY = pntY + tempAct.DetailPanel.Height
                            Else
                                tempAct.DetailPanel.Visible = False
                            End If
                        Next
                    End If
                End If
            Next
        End If
    End Function
    ''' <summary>
    ''' Appends a new observation to the editor's first sol, takes the entry at that array's upper
    ''' bound as the one just added, and copies each activity into it.
    ''' </summary>
    Public Function checkOut(ByVal selObs As HopperObs)
        Dim objEditor As Editor
        objEditor = CType(MdiParent, MainWin).childEditor

        objEditor.arraySol(0).AddObservation(selObs.NameLabel.Text, selObs.OwnerLabel.Text)
        Dim tempObs As EditorObs
        tempObs = objEditor.arraySol(0).arrayObservation(UBound(objEditor.arraySol(0).arrayObservation))
        If Not selObs.arrayActivity Is Nothing Then
            Dim i As Object
            For i = 0 To UBound(selObs.arrayActivity)
                ' CInt raises an error if the priority label does not hold a number.
                tempObs.AddActivity(selObs.arrayActivity(i).NameLabel.Text, selObs.arrayActivity(i).InstrumentLabel.Text, CInt(selObs.arrayActivity(i).PriorityLabel.Text), selObs.arrayActivity(i).TargetLabel.Text, selObs.arrayActivity(i).TargetTypeLabel.Text)
            Next
        End If
        ' The editor copy gets the source observation through setShared and is marked selected
        ' before this palette is redrawn.
        tempObs.setShared(selObs)
        tempObs.setSelected()
        redraw()
    End Function

    ''' <summary>
    ''' Each call opens a new Viewer as another child of the same MDI parent.
    ''' </summary>
    Public Sub openViewer(ByVal sender As Object, ByVal e As System.EventArgs) Implements Palette.openViewer
        Dim newWindow As New Viewer
        newWindow.StartPosition = Windows.Forms.FormStartPosition.WindowsDefaultLocation
        newWindow.MdiParent = Me.MdiParent
        newWindow.Show()
    End Sub

    Public Sub openDetails(ByVal sender As Object, ByVal e As System.EventArgs) Implements Palette.openDetails
        Dim newWindow As New ActivityProperties
        newWindow.MdiParent = Me.MdiParent
        newWindow.Show()
    End Sub

    Private Sub ToolBar3_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar3.ButtonClick
        ' Buttons are told apart by tooltip text, so changing a tooltip stops its case from
        ' matching.
        Select Case e.Button.ToolTipText
            Case "Properties"
                Dim newWindow As New ActivityProperties
                newWindow.MdiParent = Me.MdiParent
                newWindow.Show()
            Case "Check-Out of Hopper"
                Dim i, j As Object
                ' Every sol is scanned, not only the one redraw shows, and only observations that
                ' are selected and not locked are checked out.
                For i = 0 To UBound(arraySol)
                    If Not arraySol(i).arrayObservation Is Nothing Then
                        For j = 0 To UBound(arraySol(i).arrayObservation)
                            If arraySol(i).arrayObservation(j).isSelected = True And arraySol(i).arrayObservation(j).isLocked = False Then
                                checkOut(arraySol(i).arrayObservation(j))
                            End If
                        Next
                    End If
                Next

        End Select
    End Sub

    ''' <summary>
    ''' Accepts only a PictureBox payload whose parent is an EditorObs, compared by full type name.
    ''' In any other case Effect keeps its default and the drop is refused. A parent that is not an
    ''' Observation fails the implicit conversion.
    ''' </summary>
    Private Sub Destination_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panelmain.DragEnter
        Dim dragPicture As PictureBox
        Dim parentObs As Observation
        ' Default: no drag and drop.
        dragPicture = e.Data.GetData(GetType(PictureBox))
        If dragPicture Is Nothing Then Exit Sub
        parentObs = dragPicture.Parent
        If parentObs.GetType().ToString() = "SAP_Prototype.EditorObs" Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Windows Forms raises DragDrop only after DragEnter set an effect. The type test is repeated,
    ''' and the matching observation goes to the editor's checkIn through TopWindow.
    ''' </summary>
    Private Sub Destination_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Panelmain.DragDrop
        Dim dragPicture As PictureBox
        Dim parentObs As Observation
        dragPicture = e.Data.GetData(GetType(PictureBox))
        parentObs = dragPicture.Parent
        If parentObs.GetType().ToString() = "SAP_Prototype.EditorObs" Then
            TopWindow.childEditor.checkIn(parentObs)
        End If
    End Sub
End Class
