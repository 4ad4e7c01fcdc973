Public Class SplashScreen1

    Private Sub SplashScreen1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & My.Settings.Version
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Main.Show()
        Me.Close()
    End Sub
End Class
