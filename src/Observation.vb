''' <summary>
''' Tree row for an observation. The constructor sets only text and flags; it does no layout and
''' wires no events.
''' </summary>
Public Class Observation
    Inherits DataTreeNode

    Friend OwnerLabel As New Label

    '   CONSTRUCTOR
    Public Sub New(ByVal myName As String, ByVal myOwner As String, _
        ByVal myParent As Palette)

        ParentForm = myParent

        NameLabel.Text = myName
        OwnerLabel.Text = myOwner

        ' Setting the Observation visual node defaults
        isSelected = False
        isExpanded = False
        isDetailed = False
        isVisible = False

    End Sub

    ' Beginning a Dragdrop event with a mouseclick
    Public Sub goDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        ' Drags the pressed control itself as a copy, so a drop target receives that Control.
        Dim myControl As Control = sender
        myControl.DoDragDrop(myControl, DragDropEffects.Copy)

    End Sub

End Class
