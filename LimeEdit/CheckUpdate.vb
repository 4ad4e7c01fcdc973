Public Class CheckUpdate

    Private Sub CheckUpdate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "Running version: " & Application.ProductVersion
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Main.CheckForUpdatesToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
