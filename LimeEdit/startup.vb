''' <summary>
''' Offers New or Open at start by clicking Main's own menu items. However the form is closed, its
''' FormClosed handler re-enables Main's editor.
''' </summary>
Public Class startup

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Main.NewToolStripMenuItem.PerformClick()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Main.OpenToolStripMenuItem.PerformClick()
        Me.Close()
    End Sub

    Private Sub startup_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.TalroZa1.Enabled = True
    End Sub
End Class
