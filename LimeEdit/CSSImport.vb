Public Class CSSImport

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then
            MsgBox("Please specify a stylesheet")
        Else
            Main.TalroZa1.SelectedText = "<link rel='stylesheet' type='text/css' href='" & TextBox1.Text & "'>"
            Me.Close()
        End If
    End Sub
End Class
