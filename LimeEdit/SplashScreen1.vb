Public Class SplashScreen1

    Private Sub SplashScreen1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & My.Settings.Version
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ' Main closes itself in its Load when an update is accepted; Mono's Show then throws, .NET's does not.
        Try
            Main.Show()
        Catch ex As ObjectDisposedException
        End Try
        Me.Close()
    End Sub
End Class
