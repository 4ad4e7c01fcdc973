''' <summary>
''' Lists the .html files in the Templates folder beside the program and loads the chosen one into
''' Main's editor as a document with no file.
''' </summary>
Public Class Templates

    Private Sub Templates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If IO.Directory.Exists(Application.StartupPath & "\Templates") Then
            ' The list holds FileInfo objects, which Button1 depends on when it late-binds
            ' SelectedItem.FullName. If there is no Templates folder, the list stays empty.
            ListBox1.Items.AddRange(New IO.DirectoryInfo(Application.StartupPath & "\Templates").GetFiles("*.html"))
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedItem Is Nothing Then
            MsgBox("Please choose a template")
        Else
            Main.TalroZa1.Text = IO.File.ReadAllText(ListBox1.SelectedItem.FullName)
            My.Settings.Opened = ""
            Main.ReColor()
            Me.Close()
        End If
    End Sub
End Class
