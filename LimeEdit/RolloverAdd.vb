''' <summary>
''' Builds a rollover image tag from two chosen image files and inserts it at the selection of
''' Main's editor. Both browse buttons share OpenFileDialog1, and each copies the chosen name into
''' its own text box. The insert button requires both boxes to be filled, then closes the form.
''' </summary>
Public Class RolloverAdd

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If TextBox1.Text = "" Then
            MsgBox("Please specify the image")
        ElseIf TextBox2.Text = "" Then
            MsgBox("Please specify the mouse over image")
        Else
            ' With off.png and on.png, the tag shows off.png, switches to on.png while the pointer
            ' is over it, and goes back when the pointer leaves.
            Main.TalroZa1.SelectedText = "<img src='" & TextBox1.Text & "' onmouseover=""this.src='" & TextBox2.Text & "'"" onmouseout=""this.src='" & TextBox1.Text & "'"">"
            Me.Close()
        End If
    End Sub
End Class
