Imports System.Net
Imports System.IO
Imports Microsoft.Win32
Partial Public Class Main

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Recolouring runs only when the ColorRFS setting is True. RecolorCode is followed by
    ''' SelectAll, so the whole editor text ends up selected afterwards. New, Save As and the second
    ''' Open handler all call this after they change the text or file.
    ''' </summary>
    Sub ReColor()
        If My.Settings.ColorRFS = True Then

            TalroZa1.RecolorCode()
            TalroZa1.SelectAll()
        Else

        End If
    End Sub
    Sub ProjectFolderCreate()


        ' The same Documents-folder path is built three times, so all three must change together.
        ' After CreateDirectory, the folder is checked again, and that second check alone decides
        ' which message box appears.
        If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects") = False Then
            Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects")
            If Directory.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects") = True Then
                MsgBox("LimeEdit Projects folder created successfully", MsgBoxStyle.Information, "Project folder creation successful")
            Else
                MsgBox("Error creating 'LimeEdit Projects' folder" + vbNewLine + "Please create it manually, FilePath:" + vbNewLine + vbNewLine + My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects", MsgBoxStyle.Exclamation, "Error creating project folder")

            End If
        Else
            MsgBox("The LimeEdit Projects folder already exists, so we will leave it alone :D", MsgBoxStyle.Information, "Already exists")

        End If
    End Sub
    ''' <summary>
    ''' Three checks must all pass before anything is downloaded: the autoupdate setting is True,
    ''' Update.exe sits beside the running program, and the network reports as available. If any of
    ''' them fails, the method returns silently.
    ''' </summary>
    Sub CheckForUpdate()
        If My.Settings.autoupdate = True Then
            If File.Exists(Application.StartupPath & "\Update.exe") Then


                If My.Computer.Network.IsAvailable Then
                    Dim newversion As String
                    Dim newversion2 As String
                    ' The reply comes back as one string. Only a WebException from the request is
                    ' caught here.
                    Dim MyWeb = New WebClient
                    ' The check at start is skipped when the update server cannot be reached.
                    Try
                        newversion = MyWeb.DownloadString("http://www.htmleditor.example/update.php")
                    Catch ex As WebException
                        Exit Sub
                    End Try
                    If (newversion.Contains(Application.ProductVersion)) Then

                    Else
                        If MessageBox.Show("An update is available" + vbNewLine + vbNewLine + "Do you want to update?.", "Update", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then


                            Dim Downloader As String


                            ' File number 1 is shared by every FileOpen in this class. It must be
                            ' closed before the next FileOpen on number 1, or that open fails
                            ' because the number is still in use.
                            FileOpen(1, Application.StartupPath & "\Update.exe", OpenMode.Binary)
                            ' Space(LOF(1)) makes a string exactly as long as Update.exe in bytes.
                            ' FileGet then fills that many characters, so the whole file is read
                            ' in one call.
                            newversion2 = Space(LOF(1))
                            FileGet(1, newversion2)
                            FileClose(1)
                            ' CreateDirectory on a folder that already exists does not fail, so
                            ' this line is harmless when TempFolder is left over from an earlier
                            ' run.
                            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TempFolder")
                            System.Threading.Thread.Sleep(300)
                            Downloader = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\TempFolder"


                            ' Binary mode does not truncate, so an older, longer copy is deleted first.
                            File.Delete(Downloader + "\Downloader.exe")
                            FileOpen(1, Downloader + "\Downloader.exe", OpenMode.Binary, OpenAccess.ReadWrite)
                            ' The copied contents of Update.exe are written first. The literal
                            ' marker comes next, and the full path of this executable is last. The
                            ' bytes are not changed in any other way.
                            FilePut(1, newversion2 & "@@Tutorial@@" & Application.ExecutablePath)
                            FileClose(1)
                            ' Close is requested before the launch, but the method keeps running
                            ' after it returns, so Process.Start still runs.
                            Me.Close()
                            Process.Start(Downloader + "\Downloader.exe")

                        Else
                            ' Declining the update makes the form visible and leaves the program
                            ' running as normal.
                            Me.Show()
                        End If

                    End If
                Else

                End If

            End If


        Else
        End If

    End Sub

    ''' <summary>
    ''' Assigning SelectedText replaces the current selection, or inserts at the caret when nothing
    ''' is selected. The single-tag handlers below all insert a fixed string this way.
    ''' </summary>
    Private Sub BodyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<body>"
    End Sub

    Private Sub BodyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</body>"
    End Sub

    Private Sub HeadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<head>"
    End Sub

    Private Sub HeadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</head>"
    End Sub

    Private Sub CenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<center>"
    End Sub

    Private Sub CenterToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</center>"
    End Sub

    Private Sub ColorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ColorDialog1.ShowDialog()
        ' The dialog result is not checked, so cancelling still inserts a tag using the dialog's
        ' current colour. Color.Name gives a known colour's name or an ARGB hex string. It differs
        ' from the ColorTranslator.ToHtml form used by the later colour handlers.
        TalroZa1.SelectedText = "<font color=" & ColorDialog1.Color.Name & ">"
    End Sub

    Private Sub FontToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</font>"
    End Sub


    Private Sub FontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<font>"
    End Sub

    Private Sub SizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FontForm.Show()
    End Sub

    Private Sub DivToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<div>"
    End Sub

    Private Sub DivToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</div>"
    End Sub

    Private Sub H1h1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Here the heading tags are inserted with one space between them, and the selection is
        ' replaced rather than wrapped.
        TalroZa1.SelectedText = "<h1> </h1>"
    End Sub

    Private Sub H2h2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<h2> </h2>"
    End Sub

    Private Sub H3h3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "<h3> </h3>"
    End Sub

    Private Sub NewLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TalroZa1.SelectedText = "</ br>"
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The starting text is a bare title element, with no html or body elements.
        TalroZa1.Text = "<title>New HTML Document</title>"
    End Sub


    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The window caption follows the preview browser's document title, not the editor text. An
        ' empty title falls back to "Untitled HTML Document", and the version always comes from
        ' My.Settings.Version.
        If WebBrowser1.DocumentTitle = "" Then
            Me.Text = "Untitled HTML Document - LimeEdit HTML Editor v" + My.Settings.Version
        Else
            Me.Text = WebBrowser1.DocumentTitle + " - LimeEdit HTML Editor v" + My.Settings.Version
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim TempTextFuk As String
        Dim TempTextFukF As String
        TempTextFuk = ""
        TempTextFukF = ""
        ' Cancelling the dialog leaves the editor untouched.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Not OpenFileDialog1.FileName = "" Then


        End If


        Try
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            ' The file is read line by line, and vbNewLine is added after every line, including
            ' the last. A file holding "a", a line break, then "b" becomes "a" vbNewLine "b"
            ' vbNewLine in the editor.
            Do While EOF(1) = False
                TempTextFukF = LineInput(1)
                TempTextFuk = TempTextFuk & TempTextFukF & vbNewLine

            Loop
            TalroZa1.Text = TempTextFuk
        Catch
        Finally
            ' Any error while reading is swallowed by the empty Catch. The Finally still releases
            ' file number 1.
            FileClose(1)
        End Try

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' AboutToolStripMenuItem_Click_1 also handles AboutToolStripMenuItem.Click, so each click runs
    ''' both handlers.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub VirticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VirticalToolStripMenuItem.Click
        SplitContainer1.Orientation = Orientation.Vertical
        ' The two layout menu items are kept mutually exclusive, so exactly one is checked after
        ' either click.
        VirticalToolStripMenuItem.Checked = True
        HorazontalToolStripMenuItem.Checked = False
    End Sub

    Private Sub HorazontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorazontalToolStripMenuItem.Click
        SplitContainer1.Orientation = Orientation.Horizontal

        VirticalToolStripMenuItem.Checked = False
        HorazontalToolStripMenuItem.Checked = True
    End Sub

    Private Sub BodybodyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BodybodyToolStripMenuItem.Click
        ' Cancelling the colour dialog returns before any text is changed.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If TalroZa1.SelectedText = "" Then

            ' With no selection, an open and a close tag are inserted with a blank line between
            ' them. ColorTranslator.ToHtml gives a colour name such as Red for known colours,
            ' otherwise a "#RRGGBB" value.
            TalroZa1.SelectedText = "<body bgcolor=" + ColorTranslator.ToHtml(ColorDialog1.Color) + ">" + vbNewLine + vbNewLine + "</body>"

        Else


            ' With a selection, the selected text is wrapped. The new text takes the selection's
            ' place in one assignment.
            TalroZa1.SelectedText = "<body bgcolor=" + ColorTranslator.ToHtml(ColorDialog1.Color) + ">" + TalroZa1.SelectedText + "</body>"
        End If
    End Sub

    Private Sub InsertLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InsertLinkToolStripMenuItem.Click
        ' The value from ToolStripTextBox2 is placed between single quotes exactly as typed. The
        ' selected text becomes the link body, which is empty when nothing is selected.
        TalroZa1.SelectedText = "<a href='" + ToolStripTextBox2.Text + "'>" + TalroZa1.SelectedText + "</a>"

    End Sub

    Private Sub InsertNameToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This variant puts the same value between double quotes, using Chr(34).
        TalroZa1.SelectedText = "<a href=" + Chr(34) + ToolStripTextBox2.Text + Chr(34) + ">" + TalroZa1.SelectedText + "</a>"

    End Sub

    Private Sub NewLineToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewLineToolStripMenuItem.Click
        ' A line break is added after the tag so the next typing starts on a new source line.
        TalroZa1.SelectedText = "<br>" & vbNewLine
    End Sub

    Private Sub H1h1ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H1h1ToolStripMenuItem.Click
        ' An empty selection yields an empty heading pair at the caret.
        TalroZa1.SelectedText = "<h1>" + TalroZa1.SelectedText + "</h1>"
    End Sub

    Private Sub H2h2ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H2h2ToolStripMenuItem.Click
        TalroZa1.SelectedText = "<h2>" + TalroZa1.SelectedText + "</h2>"

    End Sub

    Private Sub H3h3ToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles H3h3ToolStripMenuItem.Click
        TalroZa1.SelectedText = "<h3>" + TalroZa1.SelectedText + "</h3>"
    End Sub

    Private Sub DivdivToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DivdivToolStripMenuItem.Click
        ' The div, font, center and head handlers all follow the same rule. An empty selection
        ' gets an empty pair with a blank line inside, and a selection gets wrapped.
        If TalroZa1.SelectedText = "" Then
            TalroZa1.SelectedText = "<div>" + vbNewLine + vbNewLine + "</div>"

        Else
            TalroZa1.SelectedText = "<div>" + TalroZa1.SelectedText + "</div>"

        End If

    End Sub

    Private Sub FontfontToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontfontToolStripMenuItem.Click
        ' Returns without changes on cancel, like the body colour handler.
        If ColorDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        If TalroZa1.SelectedText = "" Then

            TalroZa1.SelectedText = "<font color=" + ColorTranslator.ToHtml(ColorDialog1.Color) + ">" + vbNewLine + vbNewLine + "</font>"

        Else


            TalroZa1.SelectedText = "<font color=" + ColorTranslator.ToHtml(ColorDialog1.Color) + ">" + TalroZa1.SelectedText + "</font>"
        End If
    End Sub

    Private Sub CentercenterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CentercenterToolStripMenuItem.Click
        If TalroZa1.SelectedText = "" Then

            TalroZa1.SelectedText = "<center>" + vbNewLine + vbNewLine + "</center>"

        Else


            TalroZa1.SelectedText = "<center>" + TalroZa1.SelectedText + "</center>"
        End If
    End Sub

    Private Sub HeadheadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HeadheadToolStripMenuItem.Click
        If TalroZa1.SelectedText = "" Then

            TalroZa1.SelectedText = "<head>" + vbNewLine + vbNewLine + "</head>"

        Else


            TalroZa1.SelectedText = "<head>" + TalroZa1.SelectedText + "</head>"
        End If
    End Sub

    Private Sub HidePreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HidePreviewToolStripMenuItem.Click
        ' Collapsing the preview replaces its page with a single space. Showing it again loads the
        ' current editor text, so the preview is only refreshed by this toggle.
        If SplitContainer1.Panel2Collapsed = False Then
            SplitContainer1.Panel2Collapsed = True
            WebBrowser1.DocumentText = " "
            HidePreviewToolStripMenuItem.Checked = True
        Else
            SplitContainer1.Panel2Collapsed = False
            WebBrowser1.DocumentText = TalroZa1.Text

            HidePreviewToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Dim CleanHTML As String
        ' The template uses Chr(39) single quotes for its attribute values and puts a vbNewLine
        ' between elements, with an empty line inside BODY for the caret.
        CleanHTML = "<!DOCTYPE HTML PUBLIC " + Chr(39) + "-//W3C//DTD HTML 4.0 Transitional//EN" + Chr(39) + ">" & vbNewLine & "<HTML>" & vbNewLine & "<HEAD>" & vbNewLine & "<TITLE>Untitled HTML Document</TITLE>" & vbNewLine & "<META content=" & Chr(39) & "text/html; charset=utf-8" & Chr(39) & " " & "http-equiv=Content-Type>" & vbNewLine & "<META name=GENERATOR content=" & Chr(39) & "MSHTML 8.00.7600.16535" & Chr(39) & ">" & vbNewLine & "</HEAD>" & vbNewLine & "<BODY>" & vbNewLine & vbNewLine & "</BODY>" & vbNewLine & "</HTML>"


        Dim SaveFirst As Integer
        ' Only Yes triggers a save. No goes straight on, and the current text is discarded.
        SaveFirst = MsgBox("Do you want to save the HTML document ?", vbYesNo)


        If SaveFirst = vbYes Then
            ' PerformClick raises the Save item's Click event at once, so that save finishes
            ' before the editor is cleared.
            SaveToolStripMenuItem.PerformClick()
        End If


        TalroZa1.Clear()
        TalroZa1.Text = CleanHTML
        Me.Text = "Untitled HTML Document - LimeEdit HTML Editor v" + My.Settings.Version

        ' Open and Save As store the file path in Opened. Emptying it here means no file is
        ' remembered for the new document.
        My.Settings.Opened = ""
        ReColor()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        TalroZa1.Undo()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        TalroZa1.SelectAll()
    End Sub

    Private Sub MakeHorizontalLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeHorizontalLineToolStripMenuItem.Click
        TalroZa1.SelectedText = "<hr>"
    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.Show()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        ' The browser preview's title is offered as the default file name.
        SaveFileDialog1.FileName = WebBrowser1.DocumentTitle

        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso Not SaveFileDialog1.FileName = "" Then


            ' Output mode creates the file or overwrites it. PrintLine writes the editor text
            ' followed by a line terminator.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, TalroZa1.Text)
            FileClose(1)

            My.Settings.Opened = SaveFileDialog1.FileName
        End If
        ' Recolouring runs whether or not the dialog was confirmed.
        ReColor()

    End Sub

    Private Sub OpenToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim TempTextFuk As String
        Dim TempTextFukF As String
        TempTextFuk = ""
        TempTextFukF = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Not OpenFileDialog1.FileName = "" Then
        End If


        Try
            FileOpen(1, OpenFileDialog1.FileName, OpenMode.Input)
            ' The text is rebuilt with vbNewLine after every line, the same way as the other Open
            ' handler.
            Do While EOF(1) = False
                TempTextFukF = LineInput(1)
                TempTextFuk = TempTextFuk & TempTextFukF & vbNewLine

            Loop
            TalroZa1.Text = TempTextFuk
            ' The path is recorded and the text recoloured only after the whole file has been
            ' read.
            My.Settings.Opened = OpenFileDialog1.FileName
            ReColor()
        Catch ex As Exception
            ' Unlike the other Open handler, a failure here shows the file name and the exception
            ' message.
            MsgBox("Could not open " & OpenFileDialog1.FileName & vbNewLine & ex.Message)
        Finally
            FileClose(1)
        End Try

    End Sub

    Private Sub ExitToolStripMenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Application.Exit ends the whole application, not just this form as Me.Close does.
        Application.Exit()
    End Sub


    Private Sub PreviewInBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox("To use Preview in Browser you must" + vbNewLine + "1. Save Document" + vbNewLine + "2. Click Preview In Browser" + vbNewLine + "3. Locate Where You Saved and Click the Document")
        ' Whatever file is picked is opened by the shell with its default handler, not by this
        ' program.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Process.Start(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub FromFileWontShowOnWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromFileWontShowOnWebToolStripMenuItem.Click
        ' Only a Cancel result returns early, so every other dialog result goes on to insert the
        ' tag.
        If OpenFileDialog2.ShowDialog() = System.Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' The full local path of the chosen file is placed in the src attribute, between
            ' single quotes.
            TalroZa1.SelectedText = "<img src=" + Chr(39) + OpenFileDialog2.FileName + Chr(39) + ">"
        End If

    End Sub

    Private Sub FromWebToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FromWebToolStripMenuItem.Click
        Dim WebLink As String
        WebLink = InputBox("Please Enter The URL of the image (*.jpg/*.png/*.gif)", "URL")
        ' InputBox returns an empty string both on Cancel and on an empty entry, so both leave the
        ' text unchanged.
        If WebLink = "" Then Exit Sub
        TalroZa1.SelectedText = "<img src=" + Chr(39) + WebLink + Chr(39) + ">"

    End Sub

    Private Sub GotoLineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GotoLineToolStripMenuItem.Click
        Dim LineNumber As Integer
        ' TryParse rejects input that is not a whole number. Any integer that parses, including
        ' zero or a negative value, is passed to GoToLine as typed.
        If Integer.TryParse(InputBox("Line Number:", "Go to line"), LineNumber) Then
            TalroZa1.GoToLine(LineNumber)
        End If
    End Sub

    Private Sub FileInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileInfoToolStripMenuItem.Click
        FileInfo.Show()
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        TalroZa1.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        TalroZa1.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        TalroZa1.Paste()
    End Sub

    Private Sub FindReplaceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindReplaceToolStripMenuItem.Click
        TalroZa1.ShowFindReplaceDialog()
    End Sub

    Private Sub FindToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindToolStripMenuItem.Click
        TalroZa1.ShowFindDialog()
    End Sub

    Private Sub WebsiteDToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteDToolStripMenuItem.Click
        MsgBox("Thankyou for using LimeEdit :D")
        ' The message is shown first, and the page opens in the default browser only after it is
        ' dismissed.
        Process.Start("http://www.htmleditor.example/")
    End Sub

    Private Sub FreeWebHostingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The message box must be closed before the shell opens the address.
        MsgBox("Thankyou for using 000WebHosting to host your LimeEdit Website :D")
        Process.Start("http://www.000webhost.com/REFERRAL_ID.html")
    End Sub

    Private Sub SupportForumsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportForumsToolStripMenuItem.Click
        ' Process.Start hands the address to the shell, which opens it in the default browser.
        Process.Start("http://www.htmleditor.example/forum")
    End Sub
End Class
