Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Threading
Imports talroZa

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Code Window Options"

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If My.Settings.Opened = "" Then
            MsgBox("Please save your document first")
        Else
            FileOpen(1, My.Settings.Opened, OpenMode.Output)

            PrintLine(1, TalroZa1.Text)
            FileClose(1)
        End If
        ReColor()
    End Sub

    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Shortcuts
        'New
        If e.KeyCode = Keys.N And e.Modifiers = Keys.Control Then
            NewToolStripMenuItem.PerformClick()
        End If
        'Save
        If e.KeyCode = Keys.S And e.Modifiers = Keys.Control Then
            SaveToolStripMenuItem.PerformClick()
        End If
        'Save As
        If e.KeyCode = Keys.S And e.Modifiers = Keys.Control + Keys.Shift Then
            SaveAsToolStripMenuItem.PerformClick()
        End If
        'open
        If e.KeyCode = Keys.O And e.Modifiers = Keys.Control Then
            OpenToolStripMenuItem.PerformClick()
        End If
        'Find
        If e.KeyCode = Keys.F And e.Modifiers = Keys.Control Then
            FindToolStripMenuItem.PerformClick()
        End If
        'FindReplace
        If e.KeyCode = Keys.R And e.Modifiers = Keys.Control Then
            FindReplaceToolStripMenuItem.PerformClick()
        End If
        'Goto Line
        If e.KeyCode = Keys.G And e.Modifiers = Keys.Control Then
            GotoLineToolStripMenuItem.PerformClick()
        End If
        'Info
        If e.KeyCode = Keys.I And e.Modifiers = Keys.Control Then
            FileInfoToolStripMenuItem.PerformClick()
        End If
    End Sub
#End Region

    Private Sub ShowCodeFormattingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        WebBrowser1.DocumentText = TalroZa1.Text
        WebBrowser1.DocumentText = TalroZa1.Text
        If My.Settings.Opened = "" Then
            If WebBrowser1.DocumentTitle = "" Then
                My.Settings.Opened = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LimeEdit Projects\UntitledHTMLDocument.html"
            Else
                My.Settings.Opened = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LimeEdit Projects\" & WebBrowser1.DocumentTitle & ".html"
            End If
        Else

        End If

    End Sub

    Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TextBox1.Text = TalroZa1.Text
        If WebBrowser1.DocumentTitle = "" Then
            Me.Text = My.Settings.Opened & " - " & "Untitled HTML Document - LimeEdit HTML Editor " & My.Settings.Version
        Else
            Me.Text = My.Settings.Opened & " - " & WebBrowser1.DocumentTitle & " - " & "LimeEdit HTML Editor " & My.Settings.Version

        End If
    End Sub

    Private Sub InBrowserFormattingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InBrowserFormattingToolStripMenuItem.Click
        If WebBrowser1.DocumentText = "" Then
            format.Editor.DocumentHTML = " "
            format.Show()

        Else

            format.Editor.DocumentHTML = TalroZa1.Text

            format.Show()
        End If
    End Sub

    Private Sub PreviewInBrowserToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewInBrowserToolStripMenuItem.Click

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click

        If IO.File.Exists(Application.StartupPath & "\Update.exe") Then
            If My.Computer.Network.IsAvailable = True Then
                Dim request As Net.WebClient = New System.Net.WebClient
                Dim response As String
                Try
                    response = request.DownloadString("http://www.html-editor.example/update.php")
                Catch ex As WebException
                    MsgBox("Error, Try Again Later")
                    Exit Sub
                End Try
                If response.Contains(Application.ProductVersion) Then
                    MsgBox("No New Updates :D")

                Else

                    Dim answer As MsgBoxResult = MsgBox("An update is available" & vbNewLine & vbNewLine & "Do you want to update?.", MsgBoxStyle.OkCancel)

                    If answer = MsgBoxResult.Ok Then

                        FileOpen(1, Application.StartupPath & "\Update.exe", OpenMode.Binary)

                        Dim buf As String = Space(LOF(1))
                        FileGet(1, buf)
                        FileClose(1)

                        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\TempFolder")
                        Thread.Sleep(300)

                        Dim PathDir As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\TempFolder"
                        ' Binary mode does not truncate, so an older, longer copy is deleted first.
                        File.Delete(PathDir & "\Downloader.exe")
                        FileOpen(1, PathDir & "\Downloader.exe", OpenMode.Binary, OpenAccess.ReadWrite)
                        FilePut(1, buf & "@@Tutorial@@" & Application.ExecutablePath)
                        FileClose(1)
                        Me.Close()
                        System.Diagnostics.Process.Start(PathDir & "\Downloader.exe") ' this is where we call the downloader to disbable the Update.exe file so that we can overwrite it with the downloaded update'

                    Else
                        MsgBox("You should update soon for advanced features")
                    End If
                End If

            Else
                MsgBox("You do not have internet access")

            End If
        Else
            MsgBox("Update.exe not found, please reinstall LimeEdit")

        End If

    End Sub

    Private Sub HeaderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeaderToolStripMenuItem.Click

    End Sub

    Private Sub LinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkToolStripMenuItem.Click

    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.FirstRun = True Then
            ProjectFolderCreate()
        End If
        Dim template As String = "<!DOCTYPE HTML PUBLIC '-//W3C//DTD HTML 4.0 Transitional//EN'>" & vbNewLine & "<HTML>" & vbNewLine & "<HEAD>" & vbNewLine & "<TITLE>Untitled HTML Document</TITLE>" & vbNewLine & "<META content='text/html; charset=utf-8' http-equiv=Content-Type>" & vbNewLine & "<META name=GENERATOR content='MSHTML 8.00.7600.16535'>" & vbNewLine & "</HEAD>" & vbNewLine & "<BODY>" & vbNewLine & vbNewLine & "</BODY>" & vbNewLine & "</HTML>"
        CheckForUpdate()
        ' An accepted update closes Main: Mono disposes it at once, where .NET waits until Load ends.
        If IsDisposed Then Exit Sub
        My.Settings.Opened = ""
        If My.Settings.linenum = True Then
            TalroZa1.Sidebar_ShowLineNumbers = True
        Else
            TalroZa1.Sidebar_ShowLineNumbers = False
        End If
        If My.Settings.SyntaxHighlight = True Then
            TalroZa1.TextEditor_NormalTextColor = Color.Blue
            TalroZa1.TextEditor_ColorCode = True
        Else
            TalroZa1.TextEditor_NormalTextColor = Color.Black
            TalroZa1.TextEditor_ColorCode = False
        End If
        TalroZa1.TextEditor_KeywordTextColor = My.Settings.HTMLColor
        TalroZa1.TextEditor_NormalTextColor = My.Settings.NTC
        If Command() <> "" Then
            Dim _cmd As String = Command.Replace("""", "")
            If IO.File.Exists(_cmd) Then

                Dim formatr As BinaryFormatter = New BinaryFormatter

                Dim readStream As Stream = File.OpenRead(_cmd)
                readStream.Close()
                Dim fl As String = ""
                Dim line As String = ""
                Try

                    FileOpen(1, _cmd, OpenMode.Input)
                    While Not EOF(1)
                        line = LineInput(1)
                        fl = fl & line & vbCrLf
                    End While

                    If Not _cmd.EndsWith(".html") And Not _cmd.EndsWith(".htm") Then
                        MsgBox("LimeEdit will open non HTML files, but you will need to save as a .html/.htm document.")
                    End If
                    TalroZa1.Text = fl
                    WebBrowser1.DocumentText = fl
                    My.Settings.Opened = _cmd
                    ReColor()
                    TalroZa1.Enabled = True
                Catch ex As Exception
                    MsgBox("Could not open " & _cmd & vbNewLine & ex.Message)
                Finally

                    FileClose(1)

                End Try
            End If
        Else

            If My.Settings.startup = True Then
                TalroZa1.Text = template

                startup.Show()

            Else
                TalroZa1.Text = template
                TalroZa1.Enabled = True

            End If
        End If
        ReColor()
        My.Settings.FirstRun = False
        My.Settings.Save()
        My.Settings.Reload()

    End Sub

    Private Sub Main_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.FormClosing

    End Sub

    Private Sub OptionsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem1.Click
        Settings.Show()
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://docs.html-editor.example/help.html")

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        Me.WindowState = FormWindowState.Maximized
        ShowInTaskbar = True

    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        WindowState = FormWindowState.Maximized

    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click

        System.Diagnostics.Process.Start("http://docs.html-editor.example/")

    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        NotifyIcon1.Visible = False
        Application.Exit()

    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem1.Click
        CheckUpdate.Show()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim fl As String = ""
        Dim line As String = ""
        Try

            FileOpen(1, My.Settings.Opened, OpenMode.Input)
            While Not EOF(1)
                line = LineInput(1)
                fl = fl & line & vbNewLine

            End While

        Catch

        Finally
            FileClose(1)

        End Try
        TextBox2.Text = fl
        If My.Settings.systray = True Then

            If MessageBox.Show("What do you want to do? If you choose to exit you will loose all unsaved work..." & vbNewLine & vbNewLine & "Yes = Minimize to System Tray" & vbNewLine & "No = Exit LimeEdit", "Update", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Me.NotifyIcon1.Visible = True
                Me.WindowState = FormWindowState.Minimized
                Me.ShowInTaskbar = False

            Else
                e.Cancel = False
                ' Mono's Application.Exit raises Closing again on this form: it must not ask again.
                RemoveHandler Me.Closing, AddressOf Form1_Closing
                ' A tray icon left visible holds or breaks Mono's exit, as the tray's own Exit knows.
                NotifyIcon1.Visible = False
                Application.Exit()
            End If
        Else
            If My.Settings.Opened = "" Then

            ElseIf TextBox2.Text = TalroZa1.Text Then

            ElseIf MessageBox.Show("Do you want to save your changes?", "Save Changes", _
                MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes _
            Then
                SaveFileDialog1.FileName = WebBrowser1.DocumentTitle

                ' Cancelling the dialog saves nothing and keeps LimeEdit open.
                If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then SaveFileDialog1.FileName = ""
                If SaveFileDialog1.FileName <> "" Then
                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)

                    PrintLine(1, TalroZa1.Text)
                    FileClose(1)
                    My.Settings.Opened = SaveFileDialog1.FileName

                Else
                    e.Cancel = True
                End If
            Else
                RemoveHandler Me.Closing, AddressOf Form1_Closing
                Application.Exit()

            End If
        End If
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        SourceImport.Show()

    End Sub

    Private Sub ImportStylesheetCSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportStylesheetCSSToolStripMenuItem.Click
        CSSImport.Show()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub FaviconToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaviconToolStripMenuItem.Click
        favicon.Show()
    End Sub

    Private Sub IEToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IEToolStripMenuItem.Click
        If IO.Directory.Exists("C:\Program Files\Internet Explorer\") = True Then
            If My.Settings.Opened = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\LimeEdit Projects\UntitledHTMLDocument.html" Then
                MsgBox("Please save your document first")
                Exit Sub
            Else
                Shell("""C:\Program Files\Internet Explorer\iexplore.exe""" + " " + """" + My.Settings.Opened + """", AppWinStyle.NormalFocus)
            End If

        Else
            MsgBox("Internet Explorer not found in Installed Programs")

        End If
    End Sub

    Private Sub FireFoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FireFoxToolStripMenuItem.Click
        Dim FileLocation As String = My.Settings.Opened
        System.Diagnostics.Process.Start(FileLocation)

    End Sub

    Private Sub HideCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideCodeToolStripMenuItem.Click
        ' .NET shows the preview when both panels would be collapsed; Mono collapses both.
        SplitContainer1.Panel2Collapsed = False
        SplitContainer1.Panel1Collapsed = True
        MenuStrip2.Visible = True

    End Sub

    Private Sub ShowCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCodeToolStripMenuItem.Click
        SplitContainer1.Panel1Collapsed = False
        MenuStrip2.Visible = False
    End Sub

    Private Sub FreeWebHostingToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FreeWebHostingToolStripMenuItem.Click
        publish.Show()

    End Sub

    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        TalroZa1.SelectedText = "<B>" & TalroZa1.SelectedText & "</B>"

    End Sub

    Private Sub UnderlinedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlinedToolStripMenuItem.Click
        TalroZa1.SelectedText = "<U>" & TalroZa1.SelectedText & "</U>"

    End Sub

    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        TalroZa1.SelectedText = "<EM>" & TalroZa1.SelectedText & "</EM>"

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        TalroZa1.SelectedText = "&lt;"

    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        TalroZa1.SelectedText = "&gt;"

    End Sub

    Private Sub OpenCSSEditorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenCSSEditorToolStripMenuItem.Click
        Csseditor.Show()
    End Sub

    Private Sub TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableToolStripMenuItem.Click

    End Sub

    Private Sub InsertRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<tr>" & TalroZa1.SelectedText & "</tr>"

    End Sub

    Private Sub InsertColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        TalroZa1.SelectedText = "<td>" & TalroZa1.SelectedText & "</td>"

    End Sub

    Private Sub TalroZa1_press(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TalroZa1.KeyPress
        If e.KeyChar = vbCr Then
            If My.Settings.EnterBR = True Then
                TalroZa1.SelectedText = ("<br>")

            Else

            End If
        End If

    End Sub

    Private Sub TalroZa1_RightClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TalroZa1.MouseUp
        If My.Settings.RightClickTag Then

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ListBox1.Location = Cursor.Position
                ListBox1.Show()
            Else

            End If

        Else

        End If

    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        TalroZa1.SelectedText = ListBox1.SelectedItem
        ListBox1.Visible = False
    End Sub

    Private Sub GoToLimeEditFTPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoToLimeEditFTPToolStripMenuItem.Click
        Process.Start("http://www.html-editor.example/ftp/")
    End Sub

    Private Sub ReportBugsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportBugsToolStripMenuItem.Click

        BugsReport.Show()

    End Sub

    Private Sub ButtonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToolStripMenuItem.Click

        Dim butnName As String = InputBox("Please enter the text to be shown on the button", "Button Value")
        If butnName = "" Then
            Exit Sub
        Else
            TalroZa1.SelectedText = "<input type='button' value='" & butnName & "'>"
        End If

    End Sub

    Private Sub TextboxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextboxToolStripMenuItem.Click
        Dim butnName As String = InputBox("Please enter the text to be in the TextBox" + vbNewLine + "Leave empty to be blank", "Textbox Text")
        If butnName = "" Then
            Exit Sub
        Else
            TalroZa1.SelectedText = "<input type='text' value='" & butnName & "'>"
        End If

    End Sub

    Private Sub TextfeildToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextfeildToolStripMenuItem.Click
        Dim butnName As String = InputBox("Please enter the text to be in the TextField" + vbNewLine + "Leave empty to be blank", "Textfield Text")
        If butnName = "" Then
            Exit Sub
        Else
            TalroZa1.SelectedText = "<textarea>" & butnName & "</textarea>"
        End If
    End Sub

    Private Sub YoutubeVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YoutubeVideoToolStripMenuItem.Click

    End Sub

    Private Sub TemplatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplatesToolStripMenuItem.Click
        Templates.Show()
    End Sub

    Private Sub WebImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BookmarksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BookmarksToolStripMenuItem.Click
        FormImports.Show()
    End Sub

    Private Sub NewTableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTableToolStripMenuItem.Click
        TalroZa1.SelectedText = "<table border='1'>" & vbNewLine & vbNewLine & "</table>"

    End Sub

    Private Sub AddRowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddRowToolStripMenuItem.Click
        TalroZa1.SelectedText = "<tr>" & vbNewLine & TalroZa1.SelectedText & vbNewLine & "</tr>"
    End Sub

    Private Sub AddColumnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddColumnToolStripMenuItem.Click
        TalroZa1.SelectedText = "<td>" & vbNewLine & TalroZa1.SelectedText & vbNewLine & "</td>"

    End Sub

    Private Sub AddBothToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBothToolStripMenuItem.Click
        Dim addColumn As String = vbNewLine & "<td>" & vbNewLine & TalroZa1.SelectedText & vbNewLine & "</td>" & vbNewLine
        Dim rowText As String = "<tr>" & addColumn & "</tr>"
        TalroZa1.SelectedText = rowText

    End Sub

    Private Sub Add1x1TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim addColumn As String = vbNewLine & "<td>" & vbNewLine & "Text1" & vbNewLine & "</td>" & vbNewLine
        Dim rowText As String = "<tr>" & addColumn & "</tr>"
        TalroZa1.SelectedText = "<table border='1'>" & vbNewLine & rowText & vbNewLine & "</table>"

    End Sub

    Private Sub Add2x2TableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<table border='1'>" & vbNewLine & "<tr>" & vbNewLine & "<td>Text</td>" & vbNewLine & "<td>Text2</td>" & vbNewLine & "</tr>" & "<tr>" & vbNewLine & "<td>Text3</td>" & vbNewLine & "<td>Text4</td>" & vbNewLine & "</table>"

    End Sub

    Private Sub ButtonToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonToolStripMenuItem1.Click
        TalroZa1.SelectedText = "<button>" & TalroZa1.SelectedText & "</button>"

    End Sub

    Private Sub TextFieldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextFieldToolStripMenuItem.Click
        TalroZa1.SelectedText = "<textarea>" & TalroZa1.SelectedText & "</textarea>"

    End Sub

    Private Sub LimePaint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimePaint.Click
        If IO.File.Exists(Application.StartupPath & "\LimePaint.exe") Then
            MsgBox("LimePaint only offers basic features, for more advanced photo editing I would recommend:" & vbNewLine & vbNewLine & "Paint.net" & vbNewLine & "Photoshop" & vbNewLine & "GIMP")
            System.Diagnostics.Process.Start(Application.StartupPath & "\LimePaint.exe")

        Else
            MsgBox("LimePaint is currently not found in your LimeEdit directory!" & vbNewLine & "Please reinstall LimeEdit")
        End If
    End Sub

    Private Sub DifferentProcessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DifferentProcessToolStripMenuItem.Click
        If IO.File.Exists(Application.StartupPath & "\LimeEdit.exe") Then

            ' Mono takes the new process's folder from the last "/" of this path, so it needs no "\".
            System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "LimeEdit.exe"))
        Else
            MsgBox("LimeEdit.exe has been renamed, therefore we could not open a new window." & vbNewLine & "The open in same process tool will work either way.")
        End If
    End Sub

    Private Sub SameProcessToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SameProcessToolStripMenuItem.Click
        Dim newWindow As New Main()
        newWindow.Show()
    End Sub

    Private Sub AudioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioToolStripMenuItem.Click
        audioimport.Show()
    End Sub

    Private Sub SystemInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SystemInfoToolStripMenuItem.Click
        systeminfo.Show()
    End Sub

    Private Sub ClickHereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClickHereToolStripMenuItem.Click
        MsgBox("LimeEdit is pretty good as is, but what we would like is  an Easy Table adder." & vbNewLine & "This is the only object our team is having trouble with." & vbNewLine & "If you know how to make or have seen a tutorial on one, please email me at 'admin@html-editor.example'.", MsgBoxStyle.Information)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListBox1.Visible = False
    End Sub

    Private Sub ListBox1_Clickoff(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.MouseLeave
        ListBox1.Visible = False
    End Sub

End Class
