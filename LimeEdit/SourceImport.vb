''' <summary>
''' Downloads the page at the typed address into Main's editor as a new document, then clears
''' My.Settings.Opened and recolours. If the download fails, it shows the error message and leaves
''' the form open.
''' </summary>
Public Class SourceImport

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Please enter a web address")
        Else
            Try
                Main.TalroZa1.Text = New System.Net.WebClient().DownloadString(TextBox1.Text)
            Catch ex As Exception
                MsgBox("Could not download " & TextBox1.Text & vbNewLine & ex.Message)
                Exit Sub
            End Try
            My.Settings.Opened = ""
            Main.ReColor()
            Me.Close()
        End If
    End Sub
End Class
