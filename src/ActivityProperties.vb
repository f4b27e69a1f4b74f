''' <summary>
''' Handles the base Load event with an empty handler, so loading adds no setup.
''' </summary>
Public Class ActivityProperties

    Private Sub ActivityProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
