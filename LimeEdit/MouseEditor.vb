''' <summary>
''' Edits a copy of Main's text in AxInkEdit1, previews it in WebBrowser1 on each change, and writes
''' it back to Main.TalroZa1 before closing.
''' </summary>
Public Class MouseEditor
    Private Sub BackToCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToCodeToolStripMenuItem.Click
        Main.TalroZa1.Text = AxInkEdit1.Text
        Main.Show()
        Me.Close()
    End Sub

    Private Sub AxInkEdit1_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxInkEdit1.Change
        WebBrowser1.DocumentText = AxInkEdit1.Text
    End Sub

End Class
