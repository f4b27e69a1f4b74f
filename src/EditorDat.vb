''' <summary>
''' Data product row of the Editor, the twin of the Mission Library's MissionDat.
''' </summary>
Public Class EditorDat
    Inherits DataProduct

    Public Sub New(ByVal myName As String, ByVal myStatus As String, ByVal myParent As Palette)
        MyBase.New(myName, myStatus, myParent)
    End Sub

End Class
