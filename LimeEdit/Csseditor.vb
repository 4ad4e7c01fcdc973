''' <summary>
''' Edits a style sheet in TalroZa1, saving it to disk and loading it through file number 1, and
''' links it into the HTML held by Main's TalroZa1. The file names left in the open and save dialogs
''' serve as shared state. Import and preview use the open dialog's path if it is set, otherwise the
''' save dialog's path, and refuse to run when neither is set. Preview switches between the editor
''' and WebBrowser1, which shows Main's HTML with a link tag to that file in front of it. The
''' clipboard, undo, find and go-to-line menu items call TalroZa1 directly.
''' </summary>
Public Class Csseditor

    Private Sub BackToHTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToHTMLToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub SaveStyleSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveStyleSheetToolStripMenuItem.Click
        SaveFileDialog1.FileName = "Style"
        ' Cancelling clears the default name so nothing is written, and an empty save name also
        ' makes Import and Preview treat the sheet as unsaved unless a file was opened.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
        If SaveFileDialog1.FileName = "" Then
            'Nothing
        Else
            ' PrintLine adds a line ending after the text. File number 1 is shared with the open
            ' handler, so it must be closed before either handler runs again.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, TalroZa1.Text)
            FileClose(1)
        End If
    End Sub

    Private Sub OpenStyleSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenStyleSheetToolStripMenuItem.Click
        Dim userfile As String = ""
        Dim filey As String = ""
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then
            'Nothing
        Else
        End If
        Try

            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            ' Each line is read without its ending and gets vbCrLf added back, so the loaded text
            ' always ends with a line break; for example, a file holding "a{}" with no newline
            ' loads as "a{}" plus CRLF.
            Do While Not EOF(1)
                filey = LineInput(1)
                userfile = userfile & filey & vbCrLf
            Loop
            TalroZa1.Text = userfile
        Catch ex As Exception
            MsgBox("Could not open " & OpenFileDialog1.FileName & vbNewLine & ex.Message)
        Finally
            ' Finally closes file 1 even when opening or reading failed, so the number can be used
            ' again.
            FileClose(1)
        End Try
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        TalroZa1.Cut()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        TalroZa1.Undo()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        TalroZa1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        TalroZa1.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        TalroZa1.SelectAll()
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        TalroZa1.ShowFindDialog()
    End Sub

    Private Sub FindReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindReplaceToolStripMenuItem.Click
        TalroZa1.ShowFindReplaceDialog()
    End Sub

    Private Sub GotoLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GotoLineToolStripMenuItem.Click
        Dim LineNumber As Integer
        ' TryParse turns down non-numeric input and the empty string InputBox returns on cancel,
        ' so only parsed integers reach GoToLine; their range is not checked here.
        If Integer.TryParse(InputBox("Line Number:", "Go to line"), LineNumber) Then
            TalroZa1.GoToLine(LineNumber)
        End If
    End Sub

    Private Sub ImportToHTMLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToHTMLToolStripMenuItem.Click
        ' The opened file's path wins: after any file is opened, that path is linked even if the
        ' sheet was later saved under another name.
        If OpenFileDialog1.FileName = "" Then
            If SaveFileDialog1.FileName = "" Then
                MsgBox("Please Save StyleSheet First")
            ElseIf SaveFileDialog1.FileName <> "" Then
                ' Replaces the current selection in Main's editor with a link tag holding the full
                ' local path, for example href='C:\css\Style.css', then closes this form.
                Main.TalroZa1.SelectedText = "<link rel='stylesheet' type='text/css' href='" & SaveFileDialog1.FileName & "'>"
                Me.Close()

            End If
        ElseIf OpenFileDialog1.FileName <> "" Then
            Main.TalroZa1.SelectedText = "<link rel='stylesheet' type='text/css' href='" & OpenFileDialog1.FileName & "'>"
            Me.Close()


        End If
    End Sub

    Private Sub PreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewToolStripMenuItem.Click
        If OpenFileDialog1.FileName = "" Then
            If SaveFileDialog1.FileName = "" Then
                MsgBox("You must save first")
            Else
                ' WebBrowser1's visibility is the toggle state. The menu text changes to name the
                ' next action, Edit or Preview.
                If WebBrowser1.Visible = False Then
                    ' The preview shows Main's HTML styled by the file on disk, so edits to this
                    ' sheet appear only after they are saved.
                    WebBrowser1.DocumentText = "<link rel='stylesheet' type='text/css' href='" & SaveFileDialog1.FileName & " '>" & vbCrLf & Main.TalroZa1.Text
                    WebBrowser1.Visible = True
                    PreviewToolStripMenuItem.Text = "Edit"
                    TalroZa1.Visible = False
                Else
                    PreviewToolStripMenuItem.Text = "Preview"
                    TalroZa1.Visible = True
                    WebBrowser1.Visible = False
                End If
            End If
        Else
            ' Same toggle as above, but linked to the opened file's path.
            If WebBrowser1.Visible = False Then
                WebBrowser1.DocumentText = "<link rel='stylesheet' type='text/css' href='" & OpenFileDialog1.FileName & " '>" & vbCrLf & Main.TalroZa1.Text
                WebBrowser1.Visible = True
                PreviewToolStripMenuItem.Text = "Edit"
                TalroZa1.Visible = False
            Else
                PreviewToolStripMenuItem.Text = "Preview"
                TalroZa1.Visible = True
                WebBrowser1.Visible = False
            End If
        End If
    End Sub

    Private Sub ImportStyleFromWebToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim url As String = InputBox("Please enter url of the .css file:", "Import CSS from web")
        ' Replaces the editor text with WebBrowser1's current document text.
        TalroZa1.Text = WebBrowser1.DocumentText
    End Sub
End Class
