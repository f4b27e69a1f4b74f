''' <summary>
''' MDI child window of MainWin. Nothing passes it data yet, so it shows only its title.
''' </summary>
Public Class Navigator
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Me.Text = "Navigator"
    End Sub

End Class
