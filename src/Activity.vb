''' <summary>
''' Base for activity rows. It stores every field in labels, but the subclasses place and add only
''' NameLabel.
''' </summary>
Public Class Activity
    Inherits DataTreeNode

    ' Label Components added to the general DataTreeNode
    Friend InstrumentLabel As New Label
    Friend PriorityLabel As New Label
    Friend TargetLabel As New Label
    Friend TargetTypeLabel As New Label


    '   CONSTRUCTOR
    Public Sub New(ByVal myName As String, _
            ByVal myInstrument As String, _
            ByVal myPriority As Integer, _
            ByVal myTarget As String, _
            ByVal myTargetType As String, _
            ByVal myParent As Palette)

        '   ActivityNode Initialization Statements
        ParentForm = myParent

        NameLabel.Text = myName
        InstrumentLabel.Text = myInstrument
        ' The Integer priority becomes its decimal text, so 3 becomes "3".
        PriorityLabel.Text = myPriority
        TargetLabel.Text = myTarget
        TargetTypeLabel.Text = myTargetType

        ' Setting the Activity visual node
        isSelected = False                      ' Init as False
        isExpanded = False                      ' Init as False
        isDetailed = False                      ' Init as False
        isVisible = False                       ' Init as False

    End Sub

End Class
