Public Class FormImports

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ListBox1.Items.Clear()
            For Each link As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(OpenFileDialog1.FileName), "<A\s+HREF=""([^""]*)""[^>]*>(.*?)</A>", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
                ListBox1.Items.Add("<a href='" & link.Groups(1).Value & "'>" & link.Groups(2).Value & "</a>")
            Next
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListBox1.SelectedItems.Count = 0 Then
            MsgBox("Please choose the bookmarks to insert")
        Else
            Dim links As String = ""
            For Each link As String In ListBox1.SelectedItems
                links = links & link & vbNewLine
            Next
            Main.TalroZa1.SelectedText = links
            Me.Close()
        End If
    End Sub
End Class
