Public Class FontForm

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Typed as keystrokes; input 3 gives <font size=3>. Braces around SendKeys' own characters
        ' (+ ^ % ~ ( ) { } [ ]) type them as themselves.
        My.Computer.Keyboard.SendKeys("<font size=" & System.Text.RegularExpressions.Regex.Replace(TextBox1.Text, "[+^%~(){}\[\]]", "{$0}") & ">")
        Me.Close()
    End Sub
End Class
