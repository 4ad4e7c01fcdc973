' Menu handlers of the main editor form. They build HTML snippets from fixed text and InputBox
' answers and write them into TalroZa1 through SelectedText, open helper forms, and copy the
' opened file path or the preview title to the clipboard. An empty answer, which is also what a
' cancelled InputBox returns, ends a handler before anything is written. MouseEditor gets the
' editor text before it is shown and writes it back when the user returns to the code.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub LikeBoxToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LikeBoxToolStripMenuItem.Click
        Const HTML_STUFF As String = "http://www.facebook.com/plugins/like.php?href="
        ' The answer is appended to the plugin address as typed, so an answer X makes the iframe
        ' src end in href=X. An empty answer inserts nothing.
        Dim URL As String = InputBox("Please enter the URL of the website to like.", "Input FB Like Box", "")
        If URL = "" Then
            Exit Sub
        End If
        TalroZa1.SelectedText = ("<iframe src='" & HTML_STUFF & URL & "' scrolling='no' frameborder='0' " & "style='border:none; width:450px; height:80px'></iframe>")
    End Sub

    Private Sub CommentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentsToolStripMenuItem.Click
        MsgBox("Please be aware the login button will not show in LimeEdit", MsgBoxStyle.Information)
        TalroZa1.SelectedText = ("<div id=fb-root></div><script src='http://connect.facebook.net/en_US/all.js#appId=APP_ID&amp;xfbml=1'></script><fb:login-button show-faces='false' width='200' max-rows='1'></fb:login-button>")
    End Sub

    Private Sub VideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoToolStripMenuItem.Click
        ' The video id is everything after the recognised prefix, cut with Mid at one past the
        ' prefix length. The full http form is 31 characters, so Mid starts at 32; the www form is
        ' 24 characters, giving 25; the bare youtube.com form is 20 characters, giving 21.
        Dim RESPONSE As String = InputBox("Please enter the URL of the youtube video:", "Insert Youtube Video", "")
        If RESPONSE = "" Then Exit Sub
        ' An answer that matches none of the three prefixes, such as an https address, falls
        ' through every branch and inserts nothing.
        If RESPONSE.StartsWith("http://www.youtube.com/watch?v=") Then
            TalroZa1.SelectedText = "<iframe title='YouTube video player' width='480' height='390' src='http://www.youtube.com/embed/" & Mid(RESPONSE, 32) & "' frameborder='0' allowfullscreen></iframe>"
        ElseIf RESPONSE.StartsWith("www.youtube.com/watch?v=") Then
            TalroZa1.SelectedText = "<iframe title='YouTube video player' width='480' height='390' src='http://www.youtube.com/embed/" & Mid(RESPONSE, 25) & "' frameborder='0' allowfullscreen></iframe>"
        ElseIf RESPONSE.StartsWith("youtube.com/watch?v=") Then
            TalroZa1.SelectedText = "<iframe title='YouTube video player' width='480' height='390' src='http://www.youtube.com/embed/" & Mid(RESPONSE, 21) & "' frameborder='0' allowfullscreen></iframe>"
        End If
    End Sub

    Private Sub SubscribeButtonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubscribeButtonToolStripMenuItem.Click
        Const HTML_STUFF As String = "<iframe id='fr' src='http://www.youtube.com/subscribe_widget?p="
        Const HTML_END As String = "' style='overflow: hidden; height: 105px; width: 300px; border: 0;' scrolling='no' frameBorder='0'></iframe>"
        ' The user name sits unchanged between HTML_STUFF and HTML_END and becomes the p parameter
        ' of the widget address. An empty answer inserts nothing.
        Dim ANSWER As String = InputBox("What is your youtube UserName?", "Add youtube subscribe button", "")
        If ANSWER = "" Then Exit Sub
        TalroZa1.SelectedText = (HTML_STUFF & ANSWER & HTML_END)
    End Sub

#Region "Source Code Changes"
    Private Sub LimeBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimeBrowserToolStripMenuItem.Click
        LimeBrowser.Show()
    End Sub

    Private Sub RedirectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedirectToolStripMenuItem.Click
        Const HTML As String = "<meta http-equiv='refresh' content='"
        Const HTML2 As String = ";URL="
        Const HTML3 As String = "' />"
        ' Only a Yes to the warning continues, and both prompts must be non-empty. DELAY and URL
        ' are joined as typed, so a delay of 5 and a URL X give a content attribute of 5;URL=X.
        If MsgBox("We recomend to add redirects last as it will redirect the preview to the desired site.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim DELAY As String = InputBox("Delay in Seconds:", "Redirect", "")
            If DELAY = "" Then
                Exit Sub
            End If
            Dim URL As String = InputBox("URL to Redirect to:", "Redirect", "")
            If URL = "" Then
                Exit Sub
            End If
            TalroZa1.SelectedText = (HTML & DELAY & HTML2 & URL & HTML3)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ShowStartupScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStartupScreenToolStripMenuItem.Click
        startup.Show()
        ' This handler disables the zendatra and does not re-enable it.
        TalroZa1.Enabled = False
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        RolloverAdd.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        ' The editor text is copied into MouseEditor before the form is shown. MouseEditor's
        ' back-to-code item copies AxInkEdit1.Text back into TalroZa1, so edits made there replace
        ' the main text.
        MouseEditor.AxInkEdit1.Text = TalroZa1.Text
        MouseEditor.Show()
    End Sub

#End Region

#Region "Copy Menues"
    Private Sub FilePathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilePathToolStripMenuItem.Click
        ' SetText raises an exception for empty text, so an empty My.Settings.Opened only leaves
        ' the clipboard cleared.
        My.Computer.Clipboard.Clear()
        If My.Settings.Opened <> "" Then My.Computer.Clipboard.SetText(My.Settings.Opened)
    End Sub

    Private Sub DocumentTitleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentTitleToolStripMenuItem.Click
        My.Computer.Clipboard.Clear()
        ' Same rule: a preview page without a title only leaves the clipboard cleared.
        If WebBrowser1.DocumentTitle <> "" Then My.Computer.Clipboard.SetText(WebBrowser1.DocumentTitle)
    End Sub

    Private Sub ClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClipboardToolStripMenuItem.Click
        ClipboardInfo.Show()
    End Sub

    Private Sub ReplaceWithNewLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReplaceWithNewLineToolStripMenuItem.Click
        EnterReplace.Show()
    End Sub
#End Region

#Region "Mouse and html"
    Private Sub RefreshColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshColorsToolStripMenuItem.Click
        TalroZa1.RecolorCode()
        TalroZa1.SelectAll()
    End Sub
#End Region

End Class
