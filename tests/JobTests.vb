''' <summary>
''' One test for each of the program's jobs, started where the user starts it.
''' </summary>
Public Class JobTests
    Inherits Frame

    ''' <summary>
    ''' The Frame constructor has already shown the MainWin, so this test only reads what start-up
    ''' left behind: the menu bar, the six MDI children, the way the palettes are stacked, and the
    ''' rows each palette begins with.
    ''' </summary>
    <Fact>
    Public Sub StartShowsTheFrameWithItsPalettesAndWindows()
        Assert.True(Win.IsMdiContainer)
        ' The arrays are compared element by element, so the top-level menus must keep this order,
        ' not just contain these names.
        Assert.Equal(New String() {"File", "Edit", "View", "Tools", "Window", "Help"}, _
            Win.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
        ' The loop covers the three tree palettes and also the three windows that show only their
        ' title, and each must be visible with Win as its MDI parent.
        For Each child As Form In New Form() {Win.childMission, Win.childHopper, Win.childEditor, _
                Win.childNavigator, Win.childToolbar, Win.childViewer}
            Assert.Same(Win, child.MdiParent)
            Assert.True(child.Visible)
        Next

        ' Stacked down the right edge, each palette starting where the one above ends.
        Assert.True(Win.childMission.Left > Win.ClientSize.Width / 2)
        ' An equal Left on all three palettes, together with each Top equal to the Bottom of the
        ' one above, means there is no gap and no overlap; if the Mission Library ends at 300, the
        ' Hopper must start at exactly 300.
        Assert.Equal(Win.childMission.Left, Win.childHopper.Left)
        Assert.Equal(Win.childMission.Left, Win.childEditor.Left)
        Assert.Equal(Win.childMission.Bottom, Win.childHopper.Top)
        Assert.Equal(Win.childHopper.Bottom, Win.childEditor.Top)

        Assert.Equal(New String() {"Sol 1", "Sol 2", "Sol 3", "Sol 4", "Sol 5"}, Names(Win.childMission.arraySol))
        Assert.All(Win.childMission.arraySol, Sub(s) Assert.True(s.Visible))
        Assert.Equal(New String() {"Mini-TES_Mineralogy_Post_Backup Brushed", "Pre_Brush_IDD_Spectroscopy_Humphrey", _
            "Post_Backup_Pancam_Brushed_Humphrey"}, Names(HopperRows))
        Assert.All(HopperRows, Sub(o) Assert.True(o.Visible))
        ' Assert.Single checks that the Editor starts with exactly one observation and returns
        ' that observation for the next checks.
        Dim editorObs = Assert.Single(EditorRows)
        Assert.Equal("Mini-TES_Sky_Stare_Low_Angle_p10_AND_Ground", editorObs.NameLabel.Text)
        Assert.True(editorObs.Visible)
    End Sub

    <Fact>
    Public Sub BrowseShowsAndHidesChildrenAndDetailsAndFlipsVisibility()
        ' Each imgExpand click shows only the direct children, so expanding the sol shows its
        ' observations while the first activity stays hidden until its own observation is
        ' expanded.
        Dim sol = Win.childMission.arraySol(0)
        Dim obs = sol.arrayObservation(0)
        Dim act = obs.arrayActivity(0)

        Click(sol.imgExpand)
        Assert.All(sol.arrayObservation, Sub(o) Assert.True(o.Visible))
        Assert.False(act.Visible)
        Click(obs.imgExpand)
        Assert.All(obs.arrayActivity, Sub(a) Assert.True(a.Visible))
        Click(act.imgExpand)
        Assert.All(act.arrayDataProduct, Sub(d) Assert.True(d.Visible))
        ' A second click on the same imgExpand closes that level again and hides its data
        ' products.
        Click(act.imgExpand)
        Assert.All(act.arrayDataProduct, Sub(d) Assert.False(d.Visible))
        Click(sol.imgExpand)
        Assert.All(sol.arrayObservation, Sub(o) Assert.False(o.Visible))

        ' Each of imgDetail and imgToggle flips one state per click, and the assertions show both
        ' start off: the first click makes DetailPanel visible and isVisible True, and the second
        ' click undoes it.
        Click(sol.imgDetail)
        Assert.True(sol.DetailPanel.Visible)
        Click(sol.imgDetail)
        Assert.False(sol.DetailPanel.Visible)
        Click(sol.imgToggle)
        Assert.True(sol.isVisible)
        Click(sol.imgToggle)
        Assert.False(sol.isVisible)

        ' Hopper and Editor observations expand the same way, and closing the observation hides
        ' its activities even while the first activity still has its detail panel open.
        For Each row As Observation In New Observation() {HopperRows(1), EditorRows(0)}
            Dim children = Activities(row)
            Click(row.imgExpand)
            Assert.All(children, Sub(a) Assert.True(a.Visible))
            Click(children(0).imgDetail)
            Assert.True(children(0).DetailPanel.Visible)
            Click(row.imgExpand)
            Assert.All(children, Sub(a) Assert.False(a.Visible))
        Next
    End Sub

    <Fact>
    Public Sub ClickingARowSelectsOnlyThatRow()
        ' A row can be selected by clicking its name label, its icon or the row itself, and
        ' selection spans palettes: selecting a sol in the Mission Library clears the Editor
        ' observation's selection.
        Dim editorObs = EditorRows(0)
        Click(editorObs.NameLabel)
        Assert.True(editorObs.isSelected)
        Assert.Equal(Color.CornflowerBlue, editorObs.BackColor)

        Dim sol = Win.childMission.arraySol(1)
        Click(sol.imgIcon)
        Assert.True(sol.isSelected)
        Assert.Equal(Color.CornflowerBlue, sol.BackColor)
        Assert.False(editorObs.isSelected)
        Assert.Equal(Color.WhiteSmoke, editorObs.BackColor)

        ' The colours in this test are CornflowerBlue for selected, WhiteSmoke for unselected,
        ' LightSlateGray for selected and locked, and LightGray for locked but not selected.
        Dim locked = HopperRows(0)
        locked.setLocked()
        Click(locked)
        Assert.True(locked.isSelected)
        Assert.Equal(Color.LightSlateGray, locked.BackColor)
        Assert.False(sol.isSelected)
        Click(sol.NameLabel)
        Assert.Equal(Color.LightGray, locked.BackColor)
    End Sub

    <Fact>
    Public Sub DoubleClickOrPropertiesButtonOpensActivityProperties()
        ' Seven ActivityProperties windows are expected, from four double-clicks (sol name,
        ' observation icon, activity row, Hopper name) plus one Properties press on each of the
        ' three palette toolbars; each action opens a new window rather than reusing an open one.
        Dim sol = Win.childMission.arraySol(0)
        DoubleClick(sol.NameLabel)
        DoubleClick(sol.arrayObservation(0).imgIcon)
        DoubleClick(sol.arrayObservation(0).arrayActivity(0))
        DoubleClick(HopperRows(0).NameLabel)
        For Each bar As ToolBar In New ToolBar() {Win.childMission.ToolBar3, Win.childHopper.ToolBar3, Win.childEditor.ToolBar3}
            Press(bar, "Properties")
        Next

        Dim windows = Win.MdiChildren.OfType(Of ActivityProperties)().ToArray()
        Assert.Equal(7, windows.Length)
        Assert.All(windows, Sub(w) Assert.True(w.Visible))
        ' Only the tabs of the first window are checked.
        Assert.Equal(New String() {"General", "Parameters", "Constraints"}, _
            windows(0).TabControl1.TabPages.Cast(Of TabPage)().Select(Function(t) t.Text).ToArray())
    End Sub

    <Fact>
    Public Sub DoubleClickingADataProductOpensANewViewer()
        Dim product = Win.childMission.arraySol(0).arrayObservation(0).arrayActivity(0).arrayDataProduct(0)
        ' Two viewers are expected because the frame already holds childViewer from start-up, so
        ' the double-click must add one new Viewer.
        DoubleClick(product.NameLabel)
        Dim viewers = Win.MdiChildren.OfType(Of Viewer)().ToArray()
        Assert.Equal(2, viewers.Length)
        Assert.All(viewers, Sub(v) Assert.True(v.Visible))
    End Sub

    <Fact>
    Public Sub FiltersArrowShowsThePanelAndMovesTheTreeThenBack()
        ' Opening the filter moves the tree down 50 and shrinks it by 50, so its bottom edge stays
        ' put; a tree at Y 30 with height 400 becomes Y 80 with height 350, and a second click
        ' restores both values.
        Dim tree = Win.childMission.Panelmain
        Dim first = tree.Location
        Dim height = tree.Height
        Click(Win.childMission.FilterArrow)
        Assert.True(Win.childMission.FilterPanel.Visible)
        Assert.Equal(New Point(first.X, first.Y + 50), tree.Location)
        Assert.Equal(height - 50, tree.Height)
        Click(Win.childMission.FilterArrow)
        Assert.False(Win.childMission.FilterPanel.Visible)
        Assert.Equal(first, tree.Location)
        Assert.Equal(height, tree.Height)
    End Sub

    <Fact>
    Public Sub CopyToEditorCopiesTheSelectedObservationAndADraggedOne()
        ' The copy is appended after the Editor's starting observation, at index 1, and becomes
        ' the selected row; the later drag appends at index 2.
        Dim picked = Win.childMission.arraySol(0).arrayObservation(1)
        Click(picked.NameLabel)
        Press(Win.childMission.ToolBar3, "Copy to Editor")
        Assert.Equal(2, EditorRows.Length)
        AssertCopied(picked, EditorRows(1))
        Assert.True(EditorRows(1).isSelected)
        Assert.True(EditorRows(1).Visible)

        Dim dragged = Win.childMission.arraySol(2).arrayObservation(0)
        ' Drag returns the Effect that DragEnter set, and Copy here also means DragDrop ran.
        Assert.Equal(DragDropEffects.Copy, Drag(dragged.imgIcon, Win.childEditor.Panelmain))
        Assert.Equal(3, EditorRows.Length)
        AssertCopied(dragged, EditorRows(2))

        ' Text dragged in from another program is refused.
        Assert.Equal(DragDropEffects.None, Drag("notes", Win.childEditor.Panelmain))
        Assert.Equal(3, EditorRows.Length)
    End Sub

    <Fact>
    Public Sub CheckOutCopiesToTheEditorSharedAndLocksTheOriginal()
        ' Check-out copies the row like Copy to Editor, but also marks the copy shared and points
        ' its HopperCopy at the original, which becomes locked; LightGray shows the original is
        ' locked and no longer selected.
        Dim original = HopperRows(0)
        Click(original.NameLabel)
        Press(Win.childHopper.ToolBar3, "Check-Out of Hopper")
        Assert.Equal(2, EditorRows.Length)
        AssertCopied(original, EditorRows(1))
        Assert.True(EditorRows(1).isShared)
        Assert.Same(original, EditorRows(1).HopperCopy)
        Assert.True(original.isLocked)
        Assert.Equal(Color.LightGray, original.BackColor)

        Dim dragged = HopperRows(1)
        ' Dragging a Hopper row onto the Editor checks it out in the same way.
        Assert.Equal(DragDropEffects.Copy, Drag(dragged.imgIcon, Win.childEditor.Panelmain))
        Assert.Equal(3, EditorRows.Length)
        AssertCopied(dragged, EditorRows(2))
        Assert.True(EditorRows(2).isShared)
        Assert.True(dragged.isLocked)
    End Sub

    <Fact>
    Public Sub NewObservationAndNewActivityAddToTheEditor()
        ' The new observation is appended at index 1 and selected, so the later New Activity goes
        ' to it rather than to EditorRows(0), which the check below confirms.
        Press(Win.childEditor.ToolBar3, "New Observation")
        Dim added = EditorRows(1)
        Assert.Equal("New Observation", added.NameLabel.Text)
        Assert.True(added.isSelected)
        Assert.True(added.Visible)

        Press(Win.childEditor.ToolBar3, "New Activity")
        Dim activity = Assert.Single(added.arrayActivity)
        Assert.Equal("New Activity", activity.NameLabel.Text)
        Assert.True(added.isExpanded)
        Assert.True(activity.Visible)
        Assert.Null(EditorRows(0).arrayActivity.FirstOrDefault(Function(a) a.NameLabel.Text = "New Activity"))
        ' Exactly one ActivityProperties window exists after the two presses.
        Assert.Equal(1, Win.MdiChildren.OfType(Of ActivityProperties)().Count())
    End Sub

    <Fact>
    Public Sub CheckInUpdatesASharedOriginalOrAddsANewHopperObservation()
        Dim original = HopperRows(0)
        ' The old activity array is kept so the test can check later that check-in removes those
        ' controls instead of reusing them.
        Dim oldActivities = original.arrayActivity
        Click(original.NameLabel)
        Press(Win.childHopper.ToolBar3, "Check-Out of Hopper")
        Dim copy = EditorRows(1)
        Click(copy.NameLabel)
        Press(Win.childEditor.ToolBar3, "New Activity")
        copy.NameLabel.Text = "Renamed"
        copy.OwnerLabel.Text = "Geology"

        ' The Hopper refuses plain text just as the Editor does.
        Assert.Equal(DragDropEffects.None, Drag("notes", Win.childHopper.Panelmain))
        ' An observation that was not checked out, dragged onto the Hopper, becomes a new one there.
        Dim own = EditorRows(0)
        ' An Editor observation that was not checked out is moved, not copied: it becomes the
        ' fourth Hopper row and is selected there, and only the checked-out copy is left in the
        ' Editor.
        Assert.Equal(DragDropEffects.Copy, Drag(own.imgIcon, Win.childHopper.Panelmain))
        Assert.Equal(4, HopperRows.Length)
        AssertCopied(own, HopperRows(3))
        Assert.True(HopperRows(3).isSelected)
        Assert.Same(copy, Assert.Single(EditorRows))

        Click(copy.NameLabel)
        ' Checking in a shared copy writes its name, owner and activities back onto the original
        ' named by HopperCopy; no row is added (the count stays 4), the copy leaves the Editor
        ' panel, and the original ends up unlocked and selected.
        Press(Win.childEditor.ToolBar3, "Check-In to Hopper")
        Assert.False(Win.childEditor.Panelmain.Controls.Contains(copy))
        Assert.Equal(4, HopperRows.Length)
        Assert.Equal("Renamed", original.NameLabel.Text)
        Assert.Equal("Geology", original.OwnerLabel.Text)
        ' The two original activities come first, in their order, with the added one last.
        Assert.Equal(New String() {"MTES_20_MRAD_Elevation +30 degrees", "MTES_20_MRAD_Elevation -20 degrees", "New Activity"}, _
            Names(original.arrayActivity))
        Assert.All(oldActivities, Sub(a) Assert.False(Win.childHopper.Panelmain.Controls.Contains(a)))
        Assert.False(original.isLocked)
        Assert.True(original.isSelected)
        Assert.Equal(Color.CornflowerBlue, original.BackColor)
    End Sub

End Class
