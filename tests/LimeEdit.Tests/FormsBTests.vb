Imports LimeEdit.My

Public Class FormsBTests

    ''' <summary>
    ''' Main's editor, shared by the tests, which all expect their markup to land between the head
    ''' tags.
    ''' </summary>
    Private ReadOnly Editor As talroZa.talroZa

    Public Sub New()
        MySettings.Default.FirstRun = False
        MySettings.Default.startup = False
        MyProject.Forms.Main.Show()
        Editor = MyProject.Forms.Main.TalroZa1
        Editor.Text = "<head></head>"
        ' Offset 6 is the caret just after "<head>", with nothing selected, so each inserted piece
        ' lands between "<head>" and "</head>".
        Editor.SelectText(6, 0)
    End Sub

    <Fact>
    Public Sub AudioImportInsertsAPlayerOfTheChosenFile()
        Dim form = MyProject.Forms.audioimport
        form.Show()
        ' The apostrophe checks that the inserted VALUE holds it as &#39;, since a bare apostrophe
        ' would end the single-quoted attribute.
        form.TextBox1.Text = "/music/it's.mp3"
        form.Button2.PerformClick()

        Assert.Contains("<PARAM NAME='URL' VALUE='/music/it&#39;s.mp3'>", Editor.Text)
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub FaviconInsertsIconLinkAtCaret()
        Dim form = MyProject.Forms.favicon
        form.Show()
        form.TextBox1.Text = "http://example.com/favicon.ico"
        form.Button2.PerformClick()
        Assert.Equal("<head><link rel='shortcut icon' href='http://example.com/favicon.ico'></head>", Editor.Text)
    End Sub

    <Fact>
    Public Sub CSSImportInsertsStylesheetLinkAtCaret()
        Dim form = MyProject.Forms.CSSImport
        form.Show()
        form.TextBox1.Text = "style.css"
        form.Button2.PerformClick()
        Assert.Equal("<head><link rel='stylesheet' type='text/css' href='style.css'></head>", Editor.Text)
    End Sub

    <Fact>
    Public Sub CsseditorImportLinksTheSavedStyleSheet()
        Dim form = MyProject.Forms.Csseditor
        form.Show()
        ' The import is expected to link whatever path SaveFileDialog1 holds, written unchanged
        ' into href.
        form.SaveFileDialog1.FileName = "C:\site\style.css"
        form.ImportToHTMLToolStripMenuItem.PerformClick()
        Assert.Equal("<head><link rel='stylesheet' type='text/css' href='C:\site\style.css'></head>", Editor.Text)
    End Sub

    <Fact>
    Public Sub RolloverAddInsertsSwappingImage()
        Dim form = MyProject.Forms.RolloverAdd
        form.Show()
        form.TextBox1.Text = "images/off.png"
        form.TextBox2.Text = "images/on.png"
        form.Button3.PerformClick()
        ' The doubled quotes are VB escapes. The tag holds double-quoted onmouseover and
        ' onmouseout values with single-quoted src values, and off.png appears twice.
        Assert.Equal("<head><img src='images/off.png' onmouseover=""this.src='images/on.png'"" onmouseout=""this.src='images/off.png'""></head>", Editor.Text)
    End Sub

    <Fact>
    Public Sub TemplatesUsePutsChosenTemplateAsUntitledDocument()
        ' The test adds the file to the list itself, so it does not depend on Templates_Load
        ' having found the folder.
        Dim template As New IO.FileInfo(IO.Path.Combine(IO.Path.GetDirectoryName(GetType(LimeEdit.Main).Assembly.Location), "Templates", "Blank.html"))
        MySettings.Default.Opened = "C:\old.html"
        Dim form = MyProject.Forms.Templates
        form.Show()
        form.ListBox1.Items.Add(template)
        form.ListBox1.SelectedItem = template
        form.Button1.PerformClick()
        ' Line endings are normalised on both sides, because the editor may hold LF where the file
        ' has CRLF.
        Assert.Equal(IO.File.ReadAllText(template.FullName).Replace(vbCrLf, vbLf), Editor.Text.Replace(vbCrLf, vbLf))
        Assert.Equal("", MySettings.Default.Opened)
    End Sub

    <Fact>
    Public Sub SourceImportDownloadsPageAsUntitledDocument()
        ' Port 0 makes the OS pick a free port. Stopping the listener frees that port for the
        ' HttpListener below.
        Dim port As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim address = "http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/"
        port.Stop()
        Using server As New Net.HttpListener()
            server.Prefixes.Add(address)
            server.Start()
            ' The server answers one request on a worker thread, because DownloadString blocks the
            ' test thread inside PerformClick until the response closes.
            Dim serving = Threading.Tasks.Task.Run(Sub()
                                                       Dim context = server.GetContext()
                                                       Dim page = Text.Encoding.UTF8.GetBytes("<html><body>Served</body></html>")
                                                       context.Response.OutputStream.Write(page, 0, page.Length)
                                                       context.Response.Close()
                                                   End Sub)
            MySettings.Default.Opened = "C:\old.html"
            Dim form = MyProject.Forms.SourceImport
            form.Show()
            form.TextBox1.Text = address
            form.Button1.PerformClick()
            ' The wait lets the serving task finish before Using disposes the listener.
            serving.Wait(5000)
        End Using
        Assert.Equal("<html><body>Served</body></html>", Editor.Text)
        Assert.Equal("", MySettings.Default.Opened)
    End Sub

    <Fact>
    Public Sub FormImportsInsertsChosenBookmarksAsLinks()
        Dim form = MyProject.Forms.FormImports
        form.Show()
        form.ListBox1.Items.AddRange({"<a href='http://one.example/'>One</a>", "<a href='http://two.example/'>Two</a>", "<a href='http://three.example/'>Three</a>"})
        ' Selecting entries 0 and 2 but not 1 checks that only the chosen entries are inserted, in
        ' list order, each followed by a line break.
        form.ListBox1.SetSelected(0, True)
        form.ListBox1.SetSelected(2, True)
        form.Button2.PerformClick()
        ' Splitting on CRLF or LF makes the check hold whichever line break the editor uses.
        Assert.Equal({"<head><a href='http://one.example/'>One</a>", "<a href='http://three.example/'>Three</a>", "</head>"}, Editor.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub EnterReplaceTurnsEveryOccurrenceIntoBreak()
        Editor.Text = "one|two|three"
        Dim form = MyProject.Forms.EnterReplace
        form.Show()
        form.TextBox1.Text = "|"
        form.Button1.PerformClick()
        ' The expected lines show each "|" replaced by "<br>" plus a line break, with none added
        ' after "three".
        Assert.Equal({"one<br>", "two<br>", "three"}, Editor.Text.Split({vbCrLf, vbLf}, StringSplitOptions.None))
    End Sub
End Class
