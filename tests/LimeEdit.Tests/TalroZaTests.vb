Imports System.IO
Imports System.Reflection

' The code editor control as LimeEdit's main window holds it: on a shown form, with the user32
' stand-in answering its line messages.
Public Class TalroZaTests
    Implements IDisposable

    ''' <summary>
    ''' A shown form gives the editor a window handle and a layout, as it has on Main.
    ''' </summary>
    Private ReadOnly Host As New Form()
    Private ReadOnly Editor As New talroZa.talroZa()

    Public Sub New()
        Editor.Dock = DockStyle.Fill
        ' Keywords are "body" and "html", separated by "|", and comments start at "<!--". The
        ' three distinct colours let tests tell keyword, comment and plain text apart by
        ' SelectionColor.
        Editor.TextEditor_KeywordDelimiter = "|"
        Editor.TextEditor_KeywordList = "body|html"
        Editor.TextEditor_CommentCharacter = "<!--"
        Editor.TextEditor_KeywordTextColor = Color.Red
        Editor.TextEditor_CommentTextColor = Color.Green
        Editor.TextEditor_NormalTextColor = Color.Blue
        Host.Controls.Add(Editor)
        Host.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToArray copies the open forms first, because closing a form changes
        ' Application.OpenForms during the loop. This also closes find dialogs that tests leave
        ' open.
        For Each Dialog As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Dialog IsNot Host Then Dialog.Close()
        Next
        Host.Close()
    End Sub

    Private Sub Press(ByVal Key As Keys, ByVal EventName As String)
        ' Raises a protected key event on the inner RTF box by reflection, without typing any
        ' character.
        GetType(Control).GetMethod(EventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Editor.RTF, {New KeyEventArgs(Key)})
    End Sub

    Private Function ColorAt(ByVal Index As Integer) As Color
        ' Reading a colour moves the selection to that one character.
        Editor.SelectText(Index, 1)
        Return Editor.RTF.SelectionColor
    End Function

    <Fact>
    Public Sub LineFiguresFollowTheCaretAndGoToLineMovesIt()
        ' "line one" takes offsets 0–7, the LF 8, "second line" 9–19, the LF 20 and "three" 21–25.
        ' Offset 12 lies in the second line, yet LineNumber gives 1, so it counts from zero.
        Editor.Text = "line one" & vbLf & "second line" & vbLf & "three"
        Editor.SelectText(12, 0)

        Assert.Equal(3, Editor.LineCount())
        Assert.Equal(1, Editor.LineNumber())
        Assert.Equal(9, Editor.LineStartPosition())
        Assert.Equal(11, Editor.LineLength())
        Assert.Equal("second line", Editor.LineText())

        Editor.GoToLine(3)
        Assert.Equal(26, Editor.RTF.SelectionStart)
        Editor.GoToLine(1, talroZa.talroZa.LinePosition.LinePosition_Front)
        Assert.Equal(0, Editor.RTF.SelectionStart)
    End Sub

    <Fact>
    Public Sub GoToLineLeavesNothingSelected()
        Editor.Text = "alpha" & vbLf & "beta" & vbLf & "gamma" & vbLf & "delta" & vbLf & "end"
        Editor.SelectText(0, 5)

        Editor.GoToLine(4)
        Assert.Equal(22, Editor.RTF.SelectionStart)
        Assert.Equal(0, Editor.RTF.SelectionLength)
    End Sub

    <Fact>
    Public Sub AnEditedLineIsColouredAsItIsTyped()
        ' "<html> y <!-- note" starts at offset 2, so offset 3 is in "html", 9 is "y" and 13 is in
        ' "<!--". Caret 20 is at that line's end.
        Editor.Text = "x" & vbLf & "<html> y <!-- note" & vbLf & "end"
        Editor.SelectText(20, 0)
        ' Modified plus a key-up makes the editor recolour the caret's line as when typing. The
        ' text and the empty selection must be unchanged afterwards.
        Editor.RTF.Modified = True
        Press(Keys.A, "OnKeyUp")

        Assert.Equal("x" & vbLf & "<html> y <!-- note" & vbLf & "end", Editor.Text)
        Assert.Equal(0, Editor.RTF.SelectionLength)
        Assert.Equal(Color.Red.ToArgb(), ColorAt(3).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), ColorAt(9).ToArgb())
        Assert.Equal(Color.Green.ToArgb(), ColorAt(13).ToArgb())
    End Sub

    <Fact>
    Public Sub ALineTypedAtTheEndOfTheTextIsStillDrawn()
        Editor.TextEditor_NormalTextColor = Color.Black
        ' Each character is typed between a key-down and a key-up at the end of the text. The test
        ' passes if DrawToBitmap then paints without throwing.
        For Each Typed As Char In "x html:"
            Press(Keys.A, "OnKeyDown")
            Editor.SelectedText = Typed
            Press(Keys.A, "OnKeyUp")
        Next

        Assert.Equal("x html:", Editor.Text)
        Editor.RTF.DrawToBitmap(New Bitmap(200, 50), New Rectangle(0, 0, 200, 50))
    End Sub

    <Fact>
    Public Sub WithNoCommentCharacterNoLineIsAComment()
        ' "a = ""b""" holds 7 characters, so offset 8 is "c". With no marker, neither line may
        ' take the comment colour after a full recolour and a line recolour.
        Editor.TextEditor_CommentCharacter = ""
        Editor.Text = "a = ""b""" & vbLf & "c"
        Editor.RecolorCode()
        Editor.SelectText(8, 0)
        Editor.RTF.Modified = True
        Press(Keys.A, "OnKeyUp")

        Assert.Equal(Color.Blue.ToArgb(), ColorAt(0).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), ColorAt(8).ToArgb())
    End Sub

    <Fact>
    Public Sub ACommentMarkerInsideQuotesIsNotAComment()
        ' Offset 7 falls inside the quoted "<!--", so it stays plain. Offset 14 falls in the
        ' unquoted marker, so it is a comment.
        Editor.Text = "a = ""<!-- b"" <!-- c"
        Editor.RecolorCode()

        Assert.Equal(Color.Blue.ToArgb(), ColorAt(7).ToArgb())
        Assert.Equal(Color.Green.ToArgb(), ColorAt(14).ToArgb())
    End Sub

    <Fact>
    Public Sub UndoRestoresTheTextBeforeTheLastKeyOnlyOnce()
        Editor.Text = "abc"
        Editor.SelectText(3, 0)
        ' The key-down before typing "d" records "abc" as the undo point.
        Press(Keys.D, "OnKeyDown")
        Editor.SelectedText = "d"
        Assert.Equal("abcd", Editor.Text)

        ' Mono's RichTextBox ends the text that it reads from RTF with a line break.
        Editor.Undo()
        Assert.Equal("abc", Editor.Text.TrimEnd(vbLf))
        Editor.SelectedText = "e"
        ' After "e" is typed without a key-down, Undo has nothing recorded left and keeps "abce".
        Editor.Undo()
        Assert.Equal("abce", Editor.Text.TrimEnd(vbLf))
    End Sub

    <Fact>
    Public Sub UndoBeforeAnyEditLeavesTheText()
        ' Setting Text records no undo point, so an immediate Undo changes nothing.
        Editor.Text = "line one" & vbLf & "line two"

        Editor.Undo()
        Assert.Equal("line one" & vbLf & "line two", Editor.Text)
    End Sub

    Private Function Dialog() As Form
        ' Single fails the test unless exactly one form named frmFindReplace is open.
        Return Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "frmFindReplace")
    End Function

    Private Function Part(Of T As Control)(ByVal Name As String) As T
        ' Controls.Find with True also searches nested containers, and the first match is used.
        Return CType(Dialog().Controls.Find(Name, True)(0), T)
    End Function

    <Fact>
    Public Sub FindSearchesDownAndUpFromTheSelection()
        Editor.Text = "ab ab ab"
        Editor.SelectText(0, 0)
        Editor.ShowFindDialog()
        ' "AB" against "ab" shows the search ignores case here. Each Find starts after the current
        ' match, giving 0, 3 and 6, and searching up from 6 finds 3.
        Part(Of TextBox)("txtFind").Text = "AB"

        Part(Of Button)("cmdFind").PerformClick()
        Assert.Equal(0, Editor.RTF.SelectionStart)
        Part(Of Button)("cmdFind").PerformClick()
        Assert.Equal(3, Editor.RTF.SelectionStart)
        Part(Of Button)("cmdFind").PerformClick()
        Assert.Equal(6, Editor.RTF.SelectionStart)

        Part(Of RadioButton)("optUp").Checked = True
        Part(Of Button)("cmdFind").PerformClick()
        Assert.Equal(3, Editor.RTF.SelectionStart)
        Assert.Equal(2, Editor.RTF.SelectionLength)
    End Sub

    <Fact>
    Public Sub ReplaceChangesTheSelectionAndReplaceAllEveryMatch()
        Editor.Text = "ab ab ab"
        ' Offsets 3–4 are the middle "ab", so Replace changes only that. Replace All then turns
        ' the two remaining "ab" into "x" and leaves "cd".
        Editor.SelectText(3, 2)
        Editor.ShowFindReplaceDialog()
        Part(Of TextBox)("txtReplace").Text = "cd"

        Part(Of Button)("cmdReplace").PerformClick()
        Assert.Equal("ab cd ab", Editor.Text)

        Part(Of TextBox)("txtFindWhat").Text = "ab"
        Part(Of TextBox)("txtReplace").Text = "x"
        Part(Of Button)("cmdReplaceAll").PerformClick()
        Assert.Equal("x cd x", Editor.Text)
    End Sub

    <Fact>
    Public Sub HtmlExportColoursKeywordsAndEscapesOrKeepsThePlainText()
        Editor.Text = "html <b> & body"

        ' With the third argument True, keywords are wrapped in font tags named by colour and each
        ' line ends " <br>". False gives plain "<br>". Either way "<", ">" and "&" are escaped and
        ' the editor text is unchanged.
        Dim Coloured As String = Editor.ConvertToHTML(False, False, True)
        Assert.Equal("<font color=""Red"">html</font> &lt;b&gt; &amp; <font color=""Red"">body</font> <br>", Coloured)
        Assert.Equal("html <b> & body", Editor.Text)

        Editor.Text = "a<b" & vbLf & "c"
        Assert.Equal("a&lt;b<br>c", Editor.ConvertToHTML(False, False, False))

        Dim Path As String = IO.Path.GetTempFileName()
        ' With only a path, the export wraps the coloured form in a page titled "Source Code".
        ' Passing False writes the plain form instead.
        Editor.ExportToHtml(Path)
        Assert.StartsWith("<html><head><title>Source Code</title></head>", File.ReadAllText(Path))
        Assert.EndsWith("a&lt;b <br>c <br></body></html>", File.ReadAllText(Path))
        Editor.ExportToHtml(Path, False)
        Assert.EndsWith(">a&lt;b<br>c</body></html>", File.ReadAllText(Path))
        File.Delete(Path)
    End Sub

    <Fact>
    Public Sub HtmlExportStartsACommentOnlyAtTheWholeMarker()
        ' The marker must match whole, so the single "/" in "</p>" stays plain and only "// c" is
        ' wrapped in the comment colour.
        Editor.TextEditor_CommentCharacter = "//"
        Editor.Text = "<p> Hi & bye </p> // c"

        Assert.Equal("&lt;p&gt; Hi &amp; bye &lt;/p&gt; <font color=""Green"">// c </font> <br>", Editor.ConvertToHTML(False, False, True))
    End Sub

    <Fact>
    Public Sub SaveFileAndLoadFileKeepTheText()
        Dim Path As String = IO.Path.GetTempFileName()
        Editor.Text = "<html>" & vbLf & "</html>"
        Editor.SaveFile(Path, RichTextBoxStreamType.PlainText)
        Editor.Text = ""

        Editor.LoadFile(Path, RichTextBoxStreamType.PlainText)
        ' TrimEnd allows for the trailing LF that Mono's RichTextBox adds when it reads text back.
        Assert.Equal("<html>" & vbLf & "</html>", Editor.Text.TrimEnd(vbLf))
        File.Delete(Path)
    End Sub

    <Fact>
    Public Sub UndoAfterLoadFileLeavesTheLoadedText()
        Dim Path As String = IO.Path.GetTempFileName()
        Editor.Text = "first doc"
        Editor.SelectText(0, 5)
        ' Cut leaves " doc", which is then saved. After LoadFile, Undo must return neither
        ' "second" nor "first doc".
        Editor.Cut()
        Editor.SaveFile(Path)
        Editor.Text = "second"

        Editor.LoadFile(Path)
        Editor.Undo()
        Assert.Equal(" doc", Editor.Text.TrimEnd(vbLf))
        File.Delete(Path)
    End Sub
End Class
