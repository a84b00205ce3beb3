''' <summary>
''' The splash shown while the program starts: the program's name and a status line that
''' Startup updates with SplashScreenCommand.updateStatus.
''' </summary>
Partial Public Class SplashScreen1
    Inherits SplashScreen

    Private ReadOnly StatusLabel As New DevExpress.XtraEditors.LabelControl With {.Dock = DockStyle.Bottom, .Height = 28, .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        ClientSize = New Size(450, 180)
        BackColor = Color.White
        Controls.Add(New DevExpress.XtraEditors.LabelControl With {.Text = Application.ProductName, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(Font.FontFamily, 16, FontStyle.Bold)})
        Controls.Add(StatusLabel)
    End Sub

    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        If TypeOf cmd Is SplashScreenCommand AndAlso CType(cmd, SplashScreenCommand) = SplashScreenCommand.updateStatus Then
            StatusLabel.Text = Convert.ToString(arg)
            StatusLabel.Refresh()
        End If
        MyBase.ProcessCommand(cmd, arg)
    End Sub
End Class
