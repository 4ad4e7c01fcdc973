Imports LimeEdit.My

Public Class FormsATests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so these settings are put in place and Main is
    ''' shown before every test.
    ''' </summary>
    Public Sub New()
        MySettings.Default.FirstRun = False
        MySettings.Default.startup = False
        MyProject.Forms.Main.Show()
    End Sub

    <Fact>
    Public Sub SettingsSaveAppliesChosenValuesToEditorAndSettings()
        Dim form = MyProject.Forms.Settings
        form.Show()
        ' Using the opposite of the stored value makes sure the click really changes linenum,
        ' whatever earlier tests left.
        Dim lines As Boolean = Not MySettings.Default.linenum
        form.CheckBox1.Checked = lines
        form.Label1.BackColor = Color.Purple
        form.Label2.BackColor = Color.Teal
        ' Button1 saves and then applies, so one click must change both the editor's properties
        ' and the stored settings.
        form.Button1.PerformClick()
        Assert.Equal(lines, MyProject.Forms.Main.TalroZa1.Sidebar_ShowLineNumbers)
        Assert.Equal(Color.Purple, MyProject.Forms.Main.TalroZa1.TextEditor_KeywordTextColor)
        Assert.Equal(Color.Teal, MyProject.Forms.Main.TalroZa1.TextEditor_NormalTextColor)
        Assert.Equal(lines, MySettings.Default.linenum)
        Assert.Equal(Color.Teal, MySettings.Default.NTC)
    End Sub

    <Fact>
    Public Sub ClosingStartupEnablesEditor()
        ' Disabling the editor first means only the FormClosed handler can make the assertion
        ' pass.
        MyProject.Forms.Main.TalroZa1.Enabled = False
        MyProject.Forms.startup.Show()
        MyProject.Forms.startup.Close()
        Assert.True(MyProject.Forms.Main.TalroZa1.Enabled)
    End Sub

    <Fact>
    Public Sub LimeBrowserExitClosesIt()
        Dim form = MyProject.Forms.LimeBrowser
        form.Show()
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub ClipboardInfoClearEmptiesClipboard()
        ' The form is expected to show the clipboard text when shown, and Button1 to empty both
        ' the clipboard and the box.
        Clipboard.SetText("copied")
        Dim form = MyProject.Forms.ClipboardInfo
        form.Show()
        Assert.Contains("copied", form.TextBox1.Text)
        form.Button1.PerformClick()
        Assert.False(Clipboard.ContainsText())
        Assert.Equal("", form.TextBox1.Text)
    End Sub
End Class
