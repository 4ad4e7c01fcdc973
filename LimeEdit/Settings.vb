''' <summary>
''' Edits the program's settings in a dialog. Load copies each stored setting into a check box, or
''' for the two colours into a label's back colour, and those controls hold the choices until
''' Button1 writes them back. The colour buttons open ColorDialog1 on the label's current colour.
''' Button1 saves, pushes the line-number, colouring and colour settings onto Main's editor and
''' calls Main.ReColor. Button2 closes without storing anything.
''' </summary>
Public Class Settings

    Private Sub Settings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CheckBox1.Checked = My.Settings.linenum
        CheckBox2.Checked = My.Settings.SyntaxHighlight
        CheckBox3.Checked = My.Settings.ColorRFS
        CheckBox4.Checked = My.Settings.autoupdate
        CheckBox5.Checked = My.Settings.startup
        CheckBox6.Checked = My.Settings.systray
        CheckBox7.Checked = My.Settings.EnterBR
        CheckBox8.Checked = My.Settings.RightClickTag
        Label1.BackColor = My.Settings.HTMLColor
        Label2.BackColor = My.Settings.NTC
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ColorDialog1.Color = Label1.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Label1.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ColorDialog1.Color = Label2.BackColor
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            Label2.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        My.Settings.linenum = CheckBox1.Checked
        My.Settings.SyntaxHighlight = CheckBox2.Checked
        My.Settings.ColorRFS = CheckBox3.Checked
        My.Settings.autoupdate = CheckBox4.Checked
        My.Settings.startup = CheckBox5.Checked
        My.Settings.systray = CheckBox6.Checked
        My.Settings.EnterBR = CheckBox7.Checked
        My.Settings.RightClickTag = CheckBox8.Checked
        My.Settings.HTMLColor = Label1.BackColor
        My.Settings.NTC = Label2.BackColor
        ' Save runs before the editor is updated, so the editor gets the values just stored. Only
        ' four of the ten settings reach the editor here; the others are only stored for later
        ' use.
        My.Settings.Save()
        Main.TalroZa1.Sidebar_ShowLineNumbers = My.Settings.linenum
        Main.TalroZa1.TextEditor_ColorCode = My.Settings.SyntaxHighlight
        Main.TalroZa1.TextEditor_KeywordTextColor = My.Settings.HTMLColor
        Main.TalroZa1.TextEditor_NormalTextColor = My.Settings.NTC
        Main.ReColor()
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
