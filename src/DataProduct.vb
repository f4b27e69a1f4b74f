''' <summary>
''' Stores a data product's name and status as label text, links it to its Palette and clears the
''' view flags; subclasses supply layout and event wiring.
''' </summary>
Public Class DataProduct
    Inherits DataTreeNode

    Friend StatusLabel As New Label

    ' CONSTRUCTOR
    Public Sub New(ByVal myName As String, ByVal myStatus As String, ByVal myParent As Palette)

        ParentForm = myParent

        NameLabel.Text = myName
        StatusLabel.Text = myStatus

        ' Setting the DataProduct visual node defaults
        isSelected = False
        isExpanded = False
        isDetailed = False
        isVisible = False

    End Sub

End Class
