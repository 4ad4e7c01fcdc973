''' <summary>
''' A small browser window built on a WebBrowser control. The toolbar buttons pass straight through
''' to navigation calls. After each page loads, the address box is updated to that page's address. A
''' timer runs from form load until the form starts closing and polls the browser's history to
''' enable or disable Back and Forward. The menu items can make the page editable in place with
''' javascript: URLs, save the page's HTML to a file, or copy the HTML into a new document in the
''' Main form.
''' </summary>
Public Class LimeBrowser

    Private Sub Back_Click(sender As System.Object, e As System.EventArgs) Handles Back.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub Forward_Click(sender As System.Object, e As System.EventArgs) Handles Forward.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub RefreshImage_Click(sender As System.Object, e As System.EventArgs) Handles RefreshImage.Click
        WebBrowser1.Refresh()
    End Sub

    Private Sub Go_Click(sender As System.Object, e As System.EventArgs) Handles Go.Click
        WebBrowser1.Navigate(ToolStripTextBox1.Text)
    End Sub

    Private Sub StopLoading_Click(sender As System.Object, e As System.EventArgs) Handles StopLoading.Click
        WebBrowser1.Stop()
    End Sub

    Private Sub WebBrowser1_DocumentComplete(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        ' Url holds the address actually loaded, so after a redirect the box shows the final page
        ' rather than what was typed.
        ToolStripTextBox1.Text = WebBrowser1.Url.ToString
    End Sub

    Private Sub LimeBrowser_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    Private Sub limebrowserclose() Handles MyBase.FormClosing
        ' Stopping the timer when the form starts closing prevents further ticks from updating
        ' buttons on a form that is going away.
        Timer1.Stop()
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The control raises no history-change event here, so polling on every tick keeps each
        ' button enabled only while there is history in that direction.
        If WebBrowser1.CanGoBack = True Then
            Back.Enabled = True
        Else
            Back.Enabled = False
        End If
        If WebBrowser1.CanGoForward = True Then
            Forward.Enabled = True
        Else
            Forward.Enabled = False
        End If
    End Sub

    Private Sub EditPageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditPageToolStripMenuItem.Click
        ' The trailing void 0 makes the script return undefined, so the browser keeps the current
        ' page instead of replacing it with the script's result.
        WebBrowser1.Navigate("javascript:document.body.contentEditable='true'; document.designMode='on'; void 0")
    End Sub

    Private Sub StopEditingPageToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles StopEditingPageToolStripMenuItem.Click
        WebBrowser1.Navigate("javascript:document.body.contentEditable='false'; document.designMode='off'; void 0")
    End Sub

    Private Sub SavePageAsHTMLToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SavePageAsHTMLToolStripMenuItem.Click
        SaveFileDialog1.FileName = WebBrowser1.DocumentTitle
        ' The empty branch covers a cancelled dialog or a blank name, and in that case nothing is
        ' written.
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK OrElse SaveFileDialog1.FileName = "" Then

        Else
            ' OpenMode.Output creates the file or overwrites it, and PrintLine adds a line break
            ' after the HTML.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, WebBrowser1.DocumentText)
            FileClose(1)
        End If
    End Sub

    Private Sub ImportPageToLimeEditToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImportPageToLimeEditToolStripMenuItem.Click
        Main.NewToolStripMenuItem.PerformClick()
        ' DocumentText is the page's HTML source, not the rendered text.
        Main.TalroZa1.Text = WebBrowser1.DocumentText
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub
End Class
