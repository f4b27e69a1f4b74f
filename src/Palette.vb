''' <summary>
''' A docked tree palette: MissionLib, Hopper and Editor. Every tree row holds its palette as
''' DataTreeNode.ParentForm and reaches the panel, the frame and the windows it opens through it.
''' </summary>
Public Interface Palette

    ReadOnly Property TreePanel() As Panel
    ReadOnly Property TopWindow() As MainWin

    Function redraw()

    Sub openViewer(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Sub openDetails(ByVal sender As System.Object, ByVal e As System.EventArgs)

End Interface
