' Sets up the main MDI window, which creates six child forms as fields, docks three of them in a
' stacked column on the right, and clears selection across their data trees. The Load handler
' sizes and parents each child before showing it. deselectAll walks the sol, observation, activity
' and data product arrays held by the mission, hopper and editor windows, calls deselect on each
' item, then redraws those three views.
Option Strict Off
Option Explicit On 

Partial Public Class MainWin

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Each child is created along with the main window, so it exists before Load positions it and
    ''' before deselectAll reads its arraySol.
    ''' </summary>
    Public childMission As New MissionLib
    Public childHopper As New Hopper
    Public childEditor As New Editor
    Public childViewer As New Viewer
    Public childNavigator As New Navigator
    Public childToolbar As New ToolPalette

    Private Sub MainWin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim miWidth As Short
        Dim triHeight As Short

        ' Splits the window height, less 60, into three equal rows: a height of 660 gives
        ' triHeight 200, so the rows start at y 0, 200 and 400. The division yields a Double that
        ' is rounded into the Short.
        triHeight = (Me.Height - 60) / 3
        ' Right-aligns the column using the mission window's width: a 1000-wide window and a
        ' 200-wide child give x = 786.
        miWidth = Me.Width - 14 - childMission.Width
        childMission.Location = New Point(miWidth, 0)
        childMission.Height = triHeight
        childMission.MdiParent = Me
        childMission.Show()

        childHopper.Location = New Point(miWidth, triHeight)
        childHopper.Height = triHeight
        childHopper.MdiParent = Me
        childHopper.Show()

        childEditor.Location = New Point(miWidth, triHeight * 2)
        childEditor.Height = triHeight
        childEditor.MdiParent = Me
        childEditor.Show()

        ' The navigator and toolbar keep their own size and position; only their MDI parent is
        ' set.
        childNavigator.MdiParent = Me
        childNavigator.Show()

        childToolbar.MdiParent = Me
        childToolbar.Show()

        ' The viewer's width follows the main window, 419 narrower than it, and its height and
        ' position are left unchanged.
        childViewer.Width = Me.Width - 419
        childViewer.MdiParent = Me
        childViewer.Show()
    End Sub

    ''' <summary>
    ''' Declared without a return type and never assigns a result, so callers get Nothing.
    ''' </summary>
    Public Function deselectAll()
        Dim i, j, k, l

        ' The mission tree is cleared four levels deep, down to data products. Each inner array
        ' may be Nothing and is skipped when it is.
        For i = 0 To UBound(childMission.arraySol)

            childMission.arraySol(i).deselect()

            If Not (childMission.arraySol(i).arrayObservation Is Nothing) Then
                For j = 0 To UBound(childMission.arraySol(i).arrayObservation)

                    childMission.arraySol(i).arrayObservation(j).deselect()

                    If Not (childMission.arraySol(i).arrayObservation(j).arrayActivity Is Nothing) Then
                        For k = 0 To UBound(childMission.arraySol(i).arrayObservation(j).arrayActivity)

                            childMission.arraySol(i).arrayObservation(j).arrayActivity(k).deselect()

                            If Not (childMission.arraySol(i).arrayObservation(j).arrayActivity(k).arrayDataProduct Is Nothing) Then
                                For l = 0 To UBound(childMission.arraySol(i).arrayObservation(j).arrayActivity(k).arrayDataProduct)
                                    childMission.arraySol(i).arrayObservation(j).arrayActivity(k).arrayDataProduct(l).deselect()
                                Next
                            End If

                        Next
                    End If

                Next
            End If
        Next

        ' The hopper and editor trees are cleared only down to activities.
        For i = 0 To UBound(childHopper.arraySol)

            childHopper.arraySol(i).deselect()

            If Not (childHopper.arraySol(i).arrayObservation Is Nothing) Then
                For j = 0 To UBound(childHopper.arraySol(i).arrayObservation)

                    childHopper.arraySol(i).arrayObservation(j).deselect()

                    If Not (childHopper.arraySol(i).arrayObservation(j).arrayActivity Is Nothing) Then
                        For k = 0 To UBound(childHopper.arraySol(i).arrayObservation(j).arrayActivity)
                            childHopper.arraySol(i).arrayObservation(j).arrayActivity(k).deselect()
                        Next
                    End If

                Next
            End If
        Next

        For i = 0 To UBound(childEditor.arraySol)

            childEditor.arraySol(i).deselect()
            If Not (childEditor.arraySol(i).arrayObservation Is Nothing) Then
                For j = 0 To UBound(childEditor.arraySol(i).arrayObservation)

                    childEditor.arraySol(i).arrayObservation(j).deselect()

                    If Not (childEditor.arraySol(i).arrayObservation(j).arrayActivity Is Nothing) Then
                        For k = 0 To UBound(childEditor.arraySol(i).arrayObservation(j).arrayActivity)
                            childEditor.arraySol(i).arrayObservation(j).arrayActivity(k).deselect()
                        Next
                    End If

                Next
            End If
        Next

        ' Redrawing happens after all three trees are cleared, so each view repaints once.
        childEditor.redraw()    ' redraw the view after deselecting all items
        childHopper.redraw()
        childMission.redraw()

    End Function

End Class
