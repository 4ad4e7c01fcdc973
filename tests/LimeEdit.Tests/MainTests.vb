Imports System.IO
Imports System.Reflection
Imports LimeEdit.My

' The main window's own jobs, through its menu items and handlers as the program wires them.
Public Class MainTests
    Implements IDisposable

    ''' <summary>
    ''' Read once after Show. Tests that replace Main reach the new instance through
    ''' MyProject.Forms.Main instead.
    ''' </summary>
    Private ReadOnly Editor As talroZa.talroZa

    ''' <summary>
    ''' Setting these before Main is shown gives every test the same start: no update check setting,
    ''' line numbers and colouring on, Enter adds nothing, and the right-click list is on.
    ''' </summary>
    Public Sub New()
        MySettings.Default.FirstRun = False
        MySettings.Default.startup = False
        MySettings.Default.autoupdate = False
        MySettings.Default.linenum = True
        MySettings.Default.SyntaxHighlight = True
        MySettings.Default.EnterBR = False
        MySettings.Default.RightClickTag = True
        MyProject.Forms.Main.Show()
        Editor = MyProject.Forms.Main.TalroZa1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing disposes it, so the next test's
        ' constructor shows a new Main that reads the settings afresh.
        MyProject.Forms.Main = Nothing
    End Sub

    Private Shared Sub Raise(ByVal Target As Control, ByVal EventName As String, ByVal Args As EventArgs)
        ' Invokes a protected On… method of Control through reflection, which dispatches to the
        ' target's override. A test can raise key, mouse or click events as if the user had acted.
        GetType(Control).GetMethod(EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {Args})
    End Sub

    <Fact>
    Public Sub MainLoadAppliesTheSettings()
        ' Disposing the constructor's Main makes the Show below build a new one, whose Load reads
        ' the settings changed here.
        MyProject.Forms.Main = Nothing
        MySettings.Default.linenum = False
        MySettings.Default.SyntaxHighlight = False
        MySettings.Default.HTMLColor = Color.Green
        MySettings.Default.NTC = Color.Purple
        MySettings.Default.Opened = "old.html"
        MyProject.Forms.Main.Show()

        With MyProject.Forms.Main.TalroZa1
            Assert.False(.Sidebar_ShowLineNumbers)
            Assert.False(.TextEditor_ColorCode)
            Assert.Equal(Color.Green, .TextEditor_KeywordTextColor)
            Assert.Equal(Color.Purple, .TextEditor_NormalTextColor)
        End With
        ' Load is expected to clear Opened, so the new window starts with no file.
        Assert.Equal("", MySettings.Default.Opened)
        ' Green and Purple are replaced with Red and Blue, so later tests do not start with this
        ' test's colours.
        MySettings.Default.HTMLColor = Color.Red
        MySettings.Default.NTC = Color.Blue
    End Sub

    <Fact>
    Public Sub TheSplashEndsQuietlyWhenMainClosesItselfInItsLoad()
        MyProject.Forms.Main = Nothing
        MySettings.Default.systray = False
        ' As Main's update check does when an update is accepted.
        AddHandler MyProject.Forms.Main.Load, Sub() MyProject.Forms.Main.Close()
        Dim Splash As LimeEdit.SplashScreen1 = MyProject.Forms.SplashScreen1
        Splash.Show()
        ' Timer1_Tick is private, so it is invoked by reflection with the timer as sender. It
        ' calls Main.Show, whose Load now closes Main.
        GetType(LimeEdit.SplashScreen1).GetMethod("Timer1_Tick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Splash, {Splash.Timer1, EventArgs.Empty})

        ' IsDisposed shows that any ObjectDisposedException from Show was caught and Me.Close
        ' still ran.
        Assert.True(Splash.IsDisposed)
    End Sub

    <Fact>
    Public Sub StartHandsTheGivenFileToLimeEdit()
        ' Stand-ins for mono and python3 on the PATH record the script's call instead of starting a window.
        Dim Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        ' The mono script writes its arguments to a file named started, which is all the assertion
        ' reads. The python3 script does nothing.
        File.WriteAllText(Path.Combine(Folder, "mono"), "#!/bin/sh" & vbLf & "echo ""$@"" > """ & Folder & "/started""" & vbLf)
        File.WriteAllText(Path.Combine(Folder, "python3"), "#!/bin/sh" & vbLf)
        ' chmod makes both scripts executable, so the shell can run them once their folder is on
        ' PATH.
        Process.Start(New ProcessStartInfo("chmod", "+x mono python3") With {.UseShellExecute = False, .WorkingDirectory = Folder}).WaitForExit()
        ' start.sh is looked up two folders above the test output and run from the temporary
        ' folder, so page.html is a relative name there.
        Dim Start As New ProcessStartInfo("bash", Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../start.sh")) & " LimeEdit page.html") With {.UseShellExecute = False, .WorkingDirectory = Folder}
        ' Putting the folder first on PATH makes the script's mono and python3 calls reach the
        ' scripts written above.
        Start.EnvironmentVariables("PATH") = Folder & ":" & Environment.GetEnvironmentVariable("PATH")
        Process.Start(Start).WaitForExit()

        ' The expected arguments show start.sh running LimeEdit.exe with page.html turned into an
        ' absolute path under the working folder.
        Assert.Equal("LimeEdit.exe " & Folder & "/page.html", File.ReadAllText(Path.Combine(Folder, "started")).Trim())
        Directory.Delete(Folder, True)
    End Sub

    <Fact>
    Public Sub HideCodeWithThePreviewHiddenShowsThePreview()
        With MyProject.Forms.Main
            ' Hiding the preview and then the code must not leave both panes hidden. The preview
            ' panel is expected back, with MenuStrip2 shown.
            .HidePreviewToolStripMenuItem.PerformClick()
            .HideCodeToolStripMenuItem.PerformClick()
            Assert.False(.SplitContainer1.Panel2Collapsed)
            Assert.True(.MenuStrip2.Visible)

            .ShowCodeToolStripMenuItem.PerformClick()
            Assert.False(.SplitContainer1.Panel1Collapsed)
        End With
    End Sub

    <Fact>
    Public Sub SavedSettingsReadBackTheirValues()
        ' Save runs MySettings_SettingsSaving, which writes each value explicitly. Reload then
        ' shows whether values that no test here sets directly read back intact rather than empty
        ' or False.
        MySettings.Default.Save()
        MySettings.Default.Reload()
        Assert.Equal("3.0", MySettings.Default.Version)
        Assert.True(MySettings.Default.ColorRFS)
    End Sub

    <Fact>
    Public Sub TagsWrapTheSelectionOrOpenAnEmptyPair()
        ' With all the text selected, Bold wraps it. With an empty selection at 0, the div item
        ' inserts an empty pair around a blank line before the existing text.
        Editor.Text = "hello"
        Editor.SelectAll()
        MyProject.Forms.Main.BoldToolStripMenuItem.PerformClick()
        Assert.Equal("<B>hello</B>", Editor.Text)

        Editor.SelectText(0, 0)
        MyProject.Forms.Main.DivdivToolStripMenuItem.PerformClick()
        ' Removing CR makes the check hold whether the editor ends lines with CRLF or LF.
        Assert.Equal("<div>" & vbLf & vbLf & "</div><B>hello</B>", Editor.Text.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub InsertNewTableAddsATableAtTheCaret()
        Editor.Text = "<body></body>"
        ' Offset 6 is just after "<body>", so the table lands inside the body element.
        Editor.SelectText(6, 0)
        MyProject.Forms.Main.NewTableToolStripMenuItem.PerformClick()
        Assert.Equal("<body><table border='1'>" & vbLf & vbLf & "</table></body>", Editor.Text.Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditorToTheOpenedFile()
        ' GetTempFileName creates an empty file. Pointing Opened at it makes Save expected to
        ' write there.
        Dim Path As String = IO.Path.GetTempFileName()
        MySettings.Default.Opened = Path
        Editor.Text = "<p>saved</p>"
        MyProject.Forms.Main.SaveToolStripMenuItem.PerformClick()

        ' TrimEnd allows for a trailing line break the save may add.
        Assert.Equal("<p>saved</p>", File.ReadAllText(Path).TrimEnd())
        File.Delete(Path)
    End Sub

    <Fact>
    Public Sub FileInfoShowsTheCaretLine()
        Editor.Text = "<p>" & vbLf & "second"
        ' Offset 6 lies inside "second", which starts at offset 4 after "<p>" and the LF, so the
        ' caret is on the second line.
        Editor.SelectText(6, 0)
        MyProject.Forms.FileInfo.Show()
        ' The labels may fill in after Show returns, so messages are pumped for up to five seconds
        ' until Label4 holds the caret line's text.
        Dim Until As Date = Now.AddSeconds(5)
        While MyProject.Forms.FileInfo.Label4.Text <> "second" And Now < Until
            Application.DoEvents()
        End While

        With MyProject.Forms.FileInfo
            Assert.Equal("2", .Label2.Text)
            Assert.Equal("second", .Label4.Text)
            Assert.Equal("6", .Label6.Text)
            Assert.Equal("2", .Label8.Text)
        End With
        MyProject.Forms.FileInfo.Close()
    End Sub

    <Fact>
    Public Sub EnterAddsABreakTagOnlyWhenChosen()
        Editor.Text = "a"
        Editor.SelectText(1, 0)
        ' vbCr is the Enter key. Raising OnKeyPress runs only the handlers, not the control's own
        ' typing, so any change to the text comes from the editor's handler.
        Raise(Editor.RTF, "OnKeyPress", New KeyPressEventArgs(vbCr))
        Assert.Equal("a", Editor.Text)

        MySettings.Default.EnterBR = True
        ' With EnterBR on, the same key is expected to add "<br>" at the caret.
        Raise(Editor.RTF, "OnKeyPress", New KeyPressEventArgs(vbCr))
        Assert.Equal("a<br>", Editor.Text)
    End Sub

    <Fact>
    Public Sub RightClickListInsertsTheChosenTag()
        Dim List As ListBox = MyProject.Forms.Main.ListBox1
        Editor.Text = "text"
        Editor.SelectText(0, 0)
        ' A left-button release must not show the list. Only the right button opens it while
        ' RightClickTag is on.
        Raise(Editor.RTF, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.False(List.Visible)

        Raise(Editor.RTF, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.True(List.Visible)
        List.SelectedIndex = 0
        ' Double-clicking the first entry is expected to insert it at the caret, before "text",
        ' and hide the list again.
        Raise(List, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(List.Items(0) & "text", Editor.Text)
        Assert.False(List.Visible)
    End Sub

    <Fact>
    Public Sub TheWysiwygEditorFormatsTheSelectionAndGoesBackToTheSource()
        Dim Wysiwyg As LimeEdit.format = MyProject.Forms.format
        Wysiwyg.Show()
        ' Setting DocumentHTML also clears the WYSIWYG editor's undo history.
        Wysiwyg.Editor.DocumentHTML = "word"
        Wysiwyg.SelectAllToolStripMenuItem1.PerformClick()
        Wysiwyg.BoldToolStripMenuItem.PerformClick()
        ' Setting SelectedText leaves the caret after the inserted text with nothing selected, so
        ' the image tag follows "<B>word</B>" instead of replacing it.
        Wysiwyg.ImageToolStripMenuItem.PerformClick()
        ' Going back is expected to copy the WYSIWYG text into Main's editor and show Main again.
        Wysiwyg.BackToLimeEditToolStripMenuItem.PerformClick()

        Assert.Equal("<B>word</B><IMG src=''>", Editor.Text)
        Assert.True(MyProject.Forms.Main.Visible)
    End Sub

    <Fact>
    Public Sub ClosingTheWysiwygEditorShowsLimeEditAgain()
        Dim Wysiwyg As LimeEdit.format = MyProject.Forms.format
        Wysiwyg.Show()
        ' Showing format is expected to hide Main, and closing format must bring Main back.
        Assert.False(MyProject.Forms.Main.Visible)

        Wysiwyg.Close()
        Assert.True(MyProject.Forms.Main.Visible)
    End Sub

    <Fact>
    Public Sub CopyingAnEmptyFilePathOrTitleLeavesTheClipboardEmpty()
        ' Putting "old" on the clipboard first shows that the item cleared it, rather than leaving
        ' it untouched, when there is nothing to copy.
        Clipboard.SetText("old")
        MySettings.Default.Opened = ""
        MyProject.Forms.Main.FilePathToolStripMenuItem.PerformClick()
        Assert.False(Clipboard.ContainsText())

        Clipboard.SetText("old")
        MyProject.Forms.Main.DocumentTitleToolStripMenuItem.PerformClick()
        Assert.False(Clipboard.ContainsText())
    End Sub

    <Fact>
    Public Sub TheWysiwygEditorUndoesAndRedoesItsChanges()
        Dim Wysiwyg As LimeEdit.format = MyProject.Forms.format
        Wysiwyg.Show()
        ' The history starts empty here.
        Wysiwyg.Editor.DocumentHTML = "hello world"
        ' Offsets 6 to 10 are "world". Bold pushes "hello world" onto the undo stack, and Italic
        ' on the whole text pushes "hello <B>world</B>".
        Wysiwyg.Editor.Select(6, 5)
        Wysiwyg.BoldToolStripMenuItem.PerformClick()
        Wysiwyg.Editor.SelectAll()
        Wysiwyg.ItalicToolStripMenuItem.PerformClick()

        ' The first Undo pops "hello <B>world</B>" and moves the italic text to the redo stack.
        Wysiwyg.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("hello <B>world</B>", Wysiwyg.Editor.DocumentHTML)
        Wysiwyg.UndoToolStripMenuItem.PerformClick()
        ' This third Undo finds the undo stack empty and changes nothing, so Redo then restores
        ' only the bold step.
        Wysiwyg.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("hello world", Wysiwyg.Editor.DocumentHTML)
        Wysiwyg.RedoToolStripMenuItem.PerformClick()
        Assert.Equal("hello <B>world</B>", Wysiwyg.Editor.DocumentHTML)
        Wysiwyg.Close()
    End Sub

    <Fact>
    Public Sub RightClickShowsNoListWhenTurnedOff()
        MySettings.Default.RightClickTag = False
        ' With RightClickTag off, even a right-button release leaves the list hidden.
        Raise(Editor.RTF, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
        Assert.False(MyProject.Forms.Main.ListBox1.Visible)
    End Sub
End Class
