''' <summary>
''' Shows a visual editing window for the page held by the main window, hiding Main while it is
''' open. Loading starts a timer that keeps this window's caption in step with the title of the page
''' in Main's WebBrowser1. Menu items hand undo, clipboard and formatting commands to the DHTML
''' editing control through ExecCommand. Back copies the editor's markup into Main's TalroZa1 and
''' WebBrowser1, then closes, and the closing handler shows Main again.
''' </summary>
Public Class format
    Private Sub format_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main window stays hidden until this window closes, by Back or by its close button.
        My.Forms.Main.Hide()
        ' The caption is not set here but on every tick, so it follows Main's page title for as
        ' long as this window is open.
        Timer1.Enabled = True
    End Sub

    Private Sub format_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close, so Main reappears whether the window is left by Back or by its
        ' close button.
        My.Forms.Main.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' An empty title falls back to a fixed caption; a title of "Home" gives "Home - LimeEdit
        ' WYSIWYG Editor".
        If My.Forms.Main.WebBrowser1.DocumentTitle = "" Then
            Me.Text = "Untitled HTML Document - LimeEdit WYSIWYG Editor"
        Else
            Me.Text = My.Forms.Main.WebBrowser1.DocumentTitle + " - LimeEdit WYSIWYG Editor"
        End If
    End Sub

    Private Sub BackToLimeEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackToLimeEditToolStripMenuItem.Click
        ' The same markup goes to both the zendatra and the preview. It is read before Close
        ' so the editor still holds the page.
        My.Forms.Main.TalroZa1.Text = Editor.DocumentHTML
        My.Forms.Main.WebBrowser1.DocumentText = Editor.DocumentHTML
        My.Forms.Main.Show()
        ' Closing raises FormClosed, which calls Show on Main a second time; Main is already
        ' visible by then.
        Me.Close()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        ' Each menu item maps to one editing command on the control, acting on its current
        ' selection or its own undo history.
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO)
    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO)
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT)
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE)
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL)
    End Sub

    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD)
    End Sub

    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC)
    End Sub

    Private Sub UnderlinedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnderlinedToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE)
    End Sub

    Private Sub ImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImageToolStripMenuItem.Click
        Editor.ExecCommand(DHTMLEDLib.DHTMLEDITCMDID.DECMD_IMAGE)
    End Sub

    Private Sub ParagraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParagraphToolStripMenuItem.Click
        ' The whole markup is reassigned with an empty paragraph added to the end of the string,
        ' wherever the caret is.
        Editor.DocumentHTML += "<p></p>"
    End Sub
End Class
