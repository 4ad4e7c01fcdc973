''' <summary>
''' On every Timer1 tick, copies Main.TalroZa1's line count, line text, line length, selected text
''' and LineNumber plus one into labels.
''' </summary>
Public Class FileInfo

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
         Label2.Text = Main.TalroZa1.LineCount
         Label4.Text = Main.TalroZa1.LineText
         Label6.Text = Main.TalroZa1.LineLength
         Label8.Text = Main.TalroZa1.LineNumber + 1
         Label10.Text = Main.TalroZa1.SelectedText
    End Sub
End Class
