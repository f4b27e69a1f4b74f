''' <summary>
''' The rules the jobs rest on: the layout of redraw, selection, and what check-out and check-in
''' accept and leave behind.
''' </summary>
Public Class RuleTests
    Inherits Frame

    ' Every shown row sits one pixel below the row before it, or below that row's shown detail
    ' panel, which lies 20 pixels in directly under its row.
    Private Shared Sub AssertStacked(ByVal palette As Palette, ByVal rows As Integer)
        ' Only visible DataTreeNode controls count, and sorting by Top checks them in screen order
        ' whatever their order in the Controls collection.
        Dim shown = palette.TreePanel.Controls.OfType(Of DataTreeNode)().Where(Function(r) r.Visible).OrderBy(Function(r) r.Top).ToArray()
        Assert.Equal(rows, shown.Length)
        For i = 1 To shown.Length - 1
            Dim above = shown(i - 1)
            Dim bottom = above.Bottom
            ' A shown row's isDetailed flag must match its panel's visibility; the last shown row
            ' is never checked as "above".
            Assert.Equal(above.isDetailed, above.DetailPanel.Visible)
            If above.isDetailed Then
                ' For a row at Top 40, height 20, with a detail panel 60 high, the panel must sit
                ' at Y 60, so the next row's Top must be 121.
                Assert.Equal(New Point(above.Left + 20, above.Bottom), above.DetailPanel.Location)
                bottom = above.DetailPanel.Bottom
            End If
            ' Every shown row shares one Left, so depth is not shown by a horizontal offset on the
            ' panel.
            Assert.Equal(above.Left, shown(i).Left)
            Assert.Equal(bottom + 1, shown(i).Top)
        Next
    End Sub

    <Fact>
    Public Sub RedrawStacksRowsAndDetailPanelsAndHidesCollapsedDescendants()
        Dim sol = Win.childMission.arraySol(0)
        Dim obs = sol.arrayObservation(0)
        Dim act = obs.arrayActivity(0)
        Click(sol.imgExpand)
        Click(obs.imgExpand)
        Click(act.imgExpand)
        Click(obs.imgDetail)
        Click(act.arrayDataProduct(0).imgDetail)
        ' The expected 12 rows are 5 sols, 3 observations of the first sol, 2 activities of its
        ' first observation and 2 data products of its first activity, with two detail panels open
        ' among them.
        AssertStacked(Win.childMission, 5 + 3 + 2 + 2)

        ' Collapsing the sol hides every row and detail panel below it, however deep.
        Click(sol.imgExpand)
        ' The detail panels of the hidden descendants must be hidden as well, not only the rows.
        AssertStacked(Win.childMission, 5)
        Assert.False(obs.DetailPanel.Visible)
        Assert.False(act.arrayDataProduct(0).DetailPanel.Visible)

        Dim hopperObs = HopperRows(1)
        Click(hopperObs.imgDetail)
        Click(hopperObs.imgExpand)
        Click(hopperObs.arrayActivity(2).imgDetail)
        ' The expected rows are 3 Hopper observations plus the 5 activities of the second one.
        AssertStacked(Win.childHopper, 3 + 5)

        Dim editorObs = EditorRows(0)
        Click(editorObs.imgExpand)
        Click(editorObs.arrayActivity(0).imgDetail)
        Press(Win.childEditor.ToolBar3, "New Observation")
        ' Appending a new observation must still stack below the first observation's two rows and
        ' the open detail panel, giving 2 observations plus 2 activities.
        AssertStacked(Win.childEditor, 2 + 2)
    End Sub

    <Fact>
    Public Sub SelectingASelectedRowChangesNothingAndDeselectAllClearsEveryPalette()
        Dim sol = Win.childMission.arraySol(0)
        Click(sol.NameLabel)
        Dim other = EditorRows(0)
        other.isSelected = True
        ' Clicking a row that is already selected skips deselection, so another row set as
        ' selected stays selected.
        Click(sol.NameLabel)
        Assert.True(other.isSelected)
        Assert.Equal(Color.CornflowerBlue, sol.BackColor)

        Dim product = sol.arrayObservation(0).arrayActivity(0).arrayDataProduct(0)
        Dim locked = HopperRows(0)
        locked.setLocked()
        ' These rows cover all three palettes and every tree level, so one deselectAll call must
        ' clear each palette, restoring White for the data product, LightGray for the locked row
        ' and WhiteSmoke for the rest.
        Dim rows As DataTreeNode() = {sol, sol.arrayObservation(0), product, locked, HopperRows(1).arrayActivity(0), other, other.arrayActivity(0)}
        For Each row In rows
            row.isSelected = True
            row.BackColor = Color.CornflowerBlue
        Next
        Win.deselectAll()
        Assert.All(rows, Sub(r) Assert.False(r.isSelected))
        Assert.Equal(Color.White, product.BackColor)
        Assert.Equal(Color.LightGray, locked.BackColor)
        Assert.All(rows.Except({product, locked}), Sub(r) Assert.Equal(Color.WhiteSmoke, r.BackColor))
    End Sub

    <Fact>
    Public Sub CheckOutTakesOnlySelectedUnlockedObservationsAndTheHopperTakesOnlyEditorOnes()
        Dim hopper = HopperRows()
        hopper(0).setLocked()
        hopper(0).isSelected = True
        hopper(1).isSelected = True
        ' Only the selected row that is not locked is copied, so the Editor grows from 1 to 2
        ' rows.
        Press(Win.childHopper.ToolBar3, "Check-Out of Hopper")
        Assert.Equal(2, EditorRows.Length)
        AssertCopied(hopper(1), EditorRows(1))

        ' A locked observation and the Editor's own are refused by the Editor; the Hopper refuses
        ' all but Editor rows.
        Assert.Equal(DragDropEffects.None, Drag(hopper(0).imgIcon, Win.childEditor.Panelmain))
        Assert.Equal(DragDropEffects.None, Drag(EditorRows(0).imgIcon, Win.childEditor.Panelmain))
        Assert.Equal(2, EditorRows.Length)
        ' The Hopper refuses its own rows and Mission Library rows, and a refused drag does not
        ' lock the dragged row.
        Assert.Equal(DragDropEffects.None, Drag(hopper(2).imgIcon, Win.childHopper.Panelmain))
        Assert.Equal(DragDropEffects.None, Drag(Win.childMission.arraySol(0).arrayObservation(0).imgIcon, Win.childHopper.Panelmain))
        Assert.Equal(3, HopperRows.Length)
        Assert.False(hopper(2).isLocked)
    End Sub

    <Fact>
    Public Sub CheckingInTheOnlyObservationEmptiesTheEditorAndNewObservationStillWorks()
        Click(EditorRows(0).NameLabel)
        Press(Win.childEditor.ToolBar3, "Check-In to Hopper")
        ' Checking in the last Editor observation leaves arrayObservation as Nothing rather than
        ' an empty array, and the New Observation press below must still handle that.
        Assert.Null(Win.childEditor.arraySol(0).arrayObservation)
        Assert.Equal(4, HopperRows.Length)

        Press(Win.childEditor.ToolBar3, "New Observation")
        Dim added = Assert.Single(EditorRows)
        Assert.Equal("New Observation", added.NameLabel.Text)
        Assert.True(added.Visible)
        Assert.True(added.isSelected)
    End Sub

End Class
