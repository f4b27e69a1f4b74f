Public Class StartTests
    Inherits Frame

    <Fact>
    Public Sub StartShowsTheFrameWithItsPalettesAndWindows()
        Assert.True(Win.IsMdiContainer)
        Assert.Equal(New String() {"File", "Edit", "View", "Tools", "Window", "Help"}, _
            Win.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
        For Each child As Form In New Form() {Win.childMission, Win.childHopper, Win.childEditor, _
                Win.childNavigator, Win.childToolbar, Win.childViewer}
            Assert.Same(Win, child.MdiParent)
            Assert.True(child.Visible)
        Next

        ' Stacked down the right edge, each palette starting where the one above ends.
        Assert.True(Win.childMission.Left > Win.childViewer.Left + Win.ClientSize.Width / 2)
        Assert.Equal(Win.childMission.Left, Win.childHopper.Left)
        Assert.Equal(Win.childMission.Left, Win.childEditor.Left)
        Assert.Equal(Win.childMission.Bottom, Win.childHopper.Top)
        Assert.Equal(Win.childHopper.Bottom, Win.childEditor.Top)

        Assert.Equal(New String() {"Sol 1", "Sol 2", "Sol 3", "Sol 4", "Sol 5"}, _
            Win.childMission.arraySol.Select(Function(s) s.NameLabel.Text).ToArray())
        Assert.All(Win.childMission.arraySol, Sub(s) Assert.True(s.Visible))
        Assert.Equal(New String() {"Mini-TES_Mineralogy_Post_Backup Brushed", "Pre_Brush_IDD_Spectroscopy_Humphrey", _
            "Post_Backup_Pancam_Brushed_Humphrey"}, _
            Win.childHopper.arraySol(0).arrayObservation.Select(Function(o) o.NameLabel.Text).ToArray())
        Assert.All(Win.childHopper.arraySol(0).arrayObservation, Sub(o) Assert.True(o.Visible))
        Dim editorObs = Assert.Single(Win.childEditor.arraySol(0).arrayObservation)
        Assert.Equal("Mini-TES_Sky_Stare_Low_Angle_p10_AND_Ground", editorObs.NameLabel.Text)
        Assert.True(editorObs.Visible)
    End Sub

End Class
