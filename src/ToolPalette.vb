''' <summary>
''' MDI child window of MainWin. Nothing passes it data yet, so it shows only its title.
''' </summary>
Public Class ToolPalette
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        Me.Text = "ToolPalette"
    End Sub

End Class
