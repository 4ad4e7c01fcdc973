Public Class FontForm

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Typed as keystrokes; input 3 gives <font size=3>.
        My.Computer.Keyboard.SendKeys("<font size=" & TextBox1.Text & ">")
        Me.Close()
    End Sub
End Class
