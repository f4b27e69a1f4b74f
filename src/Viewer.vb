''' <summary>
''' MDI child window of MainWin. Nothing passes it data yet, so it shows only its title.
''' </summary>
Public Class Viewer
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Me.Text = "Viewer"
    End Sub

End Class
