Public Class EnterReplace

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Please enter the text to replace")
        Else
            Main.TalroZa1.Text = Main.TalroZa1.Text.Replace(TextBox1.Text, "<br>" & vbNewLine)
            Main.ReColor()
            Me.Close()
        End If
    End Sub
End Class
