Imports System.Text

Module modExportToHtml
    ''' <summary>
    ''' Builds HTML from the box's text. With ColorCode True, HTML_Body also replaces the box's text
    ''' with the generated markup.
    ''' </summary>
    Public Function GetExportCode(ByVal IncludeHeader As Boolean, ByVal IncludeFooter As Boolean, ByVal ColorCode As Boolean, ByVal RTF As RichTextBox, ByVal KeyWordColor As System.Drawing.Color, ByVal CommentColor As System.Drawing.Color, ByVal NormalTextColor As System.Drawing.Color, ByVal KeywordList As String, ByVal KeywordDelimiter As String, ByVal CommentCharacter As String, ByVal TextFont As System.Drawing.Font) As String
        Dim HTMLCode As New StringBuilder
        Dim HTMLCode_Header As String
        Dim HTMLCode_Footer As String
        '
        Dim HTML_BeginFont_Comment As String
        Dim HTML_BeginFont_KeyWord As String
        Dim HTML_BeginFont_NormalText As String
        Dim HTML_EndFont As String
        '
        HTMLCode_Header = "<html><head><title>Source Code</title></head><body style=""font-family:" & TextFont.Name & "; font-size:" & TextFont.SizeInPoints & "pt;"">"
        HTMLCode_Footer = "</body></html>"
        '
        If ColorCode = True Then
            'Color Coding
            'Prepare some tags for the Coloring
            HTML_BeginFont_KeyWord = "<font color=""" & ColorTranslator.ToHtml(KeyWordColor) & """>"
            ' ColorTranslator.ToHtml gives a colour name or #RRGGBB and drops alpha; for example,
            ' Color.FromArgb(0, 128, 0) gives "#008000".
            HTML_BeginFont_Comment = "<font color=""" & ColorTranslator.ToHtml(CommentColor) & """>"
            HTML_BeginFont_NormalText = "<font color=""" & ColorTranslator.ToHtml(NormalTextColor) & """>"
            HTML_EndFont = "</font>"
            'Now make the coloring code
            With HTMLCode
                If IncludeHeader = True Then .Append(HTMLCode_Header)
                .Append(HTML_Body(RTF, HTML_BeginFont_KeyWord, HTML_BeginFont_Comment, HTML_BeginFont_NormalText, HTML_EndFont, KeywordList, KeywordDelimiter, CommentCharacter))
                If IncludeFooter = True Then .Append(HTMLCode_Footer)
            End With
        Else
            With HTMLCode
                If IncludeHeader = True Then .Append(HTMLCode_Header)
                ' &, < and > are escaped, then LF becomes <br> and each tab becomes five &nbsp;.
                .Append(Replace(Replace(Replace(Replace(Replace(RTF.Text, "&", "&amp;"), "<", "&lt;"), ">", "&gt;"), vbLf, "<br>"), vbTab, "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"))
                If IncludeFooter = True Then .Append(HTMLCode_Footer)
            End With
        End If
        '
        Return HTMLCode.ToString
        '
    End Function
    ''' <summary>
    ''' Same as GetExportCode, but header and footer are always included and the result is written
    ''' to FilePath.
    ''' </summary>
    Public Sub ExportCode(ByVal FilePath As String, ByVal ColorCode As Boolean, ByVal RTF As RichTextBox, ByVal KeyWordColor As System.Drawing.Color, ByVal CommentColor As System.Drawing.Color, ByVal NormalTextColor As System.Drawing.Color, ByVal KeywordList As String, ByVal KeywordDelimiter As String, ByVal CommentCharacter As String, ByVal TextFont As System.Drawing.Font)
        Dim HTMLCode As New StringBuilder
        Dim HTMLCode_Header As String
        Dim HTMLCode_Footer As String
        '
        Dim HTML_BeginFont_Comment As String
        Dim HTML_BeginFont_KeyWord As String
        Dim HTML_BeginFont_NormalText As String
        Dim HTML_EndFont As String
        '
        HTMLCode_Header = "<html><head><title>Source Code</title></head><body style=""font-family:" & TextFont.Name & "; font-size:" & TextFont.SizeInPoints & "pt;"">"
        HTMLCode_Footer = "</body></html>"
        '
        If ColorCode = True Then
            'Color Coding
            'Prepare some tags for the Coloring
            HTML_BeginFont_KeyWord = "<font color=""" & ColorTranslator.ToHtml(KeyWordColor) & """>"
            HTML_BeginFont_Comment = "<font color=""" & ColorTranslator.ToHtml(CommentColor) & """>"
            HTML_BeginFont_NormalText = "<font color=""" & ColorTranslator.ToHtml(NormalTextColor) & """>"
            HTML_EndFont = "</font>"
            'Now make the coloring code
            With HTMLCode
                .Append(HTMLCode_Header)
                .Append(HTML_Body(RTF, HTML_BeginFont_KeyWord, HTML_BeginFont_Comment, HTML_BeginFont_NormalText, HTML_EndFont, KeywordList, KeywordDelimiter, CommentCharacter))
                .Append(HTMLCode_Footer)
            End With
        Else
            With HTMLCode
                .Append(HTMLCode_Header)
                .Append(Replace(Replace(Replace(Replace(Replace(RTF.Text, "&", "&amp;"), "<", "&lt;"), ">", "&gt;"), vbLf, "<br>"), vbTab, "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;"))
                .Append(HTMLCode_Footer)
            End With
        End If
        WriteFile(FilePath, HTMLCode.ToString)
        '
    End Sub
    Private Sub WriteFile(ByVal FilePath As String, ByVal FileContent As String)
        ' FileMode.Create truncates an existing file, so the seek to the end lands at 0 and the
        ' file holds only FileContent.
        Dim fs As System.IO.FileStream = New System.IO.FileStream(FilePath, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim sw As System.IO.StreamWriter = New System.IO.StreamWriter(fs)
        ' Set the stream position to the end of the file. 
        With sw
            .BaseStream.Seek(0, System.IO.SeekOrigin.End)
            .Write(FileContent)
            .Flush()
            .Close()
        End With
        fs.Close()
        '
    End Sub
    Private Function HTML_Body(ByVal RTF As RichTextBox, ByVal KeywordTag As String, ByVal CommentTag As String, ByVal NormalTag As String, ByVal EndTag As String, ByVal KeywordList As String, ByVal KeywordDelimiter As String, ByVal CommentCharacter As String) As String
        Dim TmpWord As String
        Dim TmpChar As String
        Dim TmpString As String
        Dim LineString As String
        Dim TotalString As New StringBuilder
        Dim InQuote As Boolean
        '
        Dim KeyWordArray() As String

        KeyWordArray = Split(KeywordList, KeywordDelimiter)
        ' Locks painting of the whole desktop. LockUpdate(False) must follow on every path, or
        ' screen redraws stay blocked.
        Call LockUpdate(True)
        With RTF
            ' Upper bound is the last line index. Empty text gives -1, so the loop does not run.
            For i As Integer = 0 To .Lines.GetUpperBound(0) 'For each Line of the RTF
                ' Tabs become five spaces, matching the &nbsp; run at the end of the loop. The
                ' trailing space acts as a delimiter, so the last word on the line is still
                ' flushed and tested.
                TmpString = Replace(Replace(.Lines(i), vbLf, ""), vbTab, "     ") & " "
                TmpWord = ""
                LineString = ""
                For X As Integer = 1 To Len(TmpString) 'Parse Each Line For Words and Spaces
                    TmpChar = Mid(TmpString, X, 1)
                    ' A space, dot or parenthesis ends a word. The delimiter is kept in the output
                    ' right after the word.
                    If TmpChar = " " Or TmpChar = "." Or TmpChar = "(" Or TmpChar = ")" Then
                        ' IsKeyword uses a binary search, so KeywordList must be sorted ascending
                        ' under the default string comparison; otherwise keywords can be missed.
                        If IsKeyword(KeyWordArray, TmpWord) = True Then
                            TmpWord = KeywordTag & TmpWord & EndTag
                        End If
                        LineString &= TmpWord & TmpChar
                        TmpWord = ""
                    Else
                        'Quote Idenifier
                        If TmpChar = """" Then InQuote = Not InQuote
                        'Comment Idenifier
                        If CommentCharacter <> "" AndAlso TmpChar & Mid(TmpString, X + 1, Len(CommentCharacter) - 1) = CommentCharacter Then
                            ' Outside a quote, the rest of the line from here is wrapped in the
                            ' comment tag. The loop then stops, so no keyword colouring happens
                            ' after it.
                            If InQuote = False Then
                                TmpWord &= CommentTag & Replace(Replace(Replace(Replace(Mid(TmpString, X), "&", "&amp;"), """", "&quot;"), "<", "&lt;"), ">", "&gt;") & EndTag
                                LineString &= TmpWord & " "
                                Exit For
                            End If
                        End If

                        'Try to add the HTML char for the chars below
                        If TmpChar = """" Then TmpChar = "&quot;"
                        ' Escaping comes after the quote and comment tests, so those tests see the
                        ' raw characters. Each test compares the whole TmpChar, so "&quot;" is not
                        ' turned into "&amp;quot;".
                        If TmpChar = "&" Then TmpChar = "&amp;"
                        If TmpChar = "<" Then TmpChar = "&lt;"
                        If TmpChar = ">" Then TmpChar = "&gt;"

                        TmpWord &= TmpChar
                    End If
                Next
                ' Five-space runs, which include converted tabs, become five &nbsp;.
                LineString = Replace(LineString, "     ", "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;") & "<br>"
                TotalString.Append(LineString)
            Next
            'Use The new string and clear the text from the box
            .Clear()
            ' The box now holds the HTML markup, and that text is what gets returned.
            .Text = TotalString.ToString
        End With
        '
        Call LockUpdate(False)
        '
        Return RTF.Text 'Return the Value
    End Function

    Private Function IsKeyword(ByVal KeyWordArray As Array, ByVal Word As String) As Boolean
        If Array.BinarySearch(KeyWordArray, Trim(Word)) < 0 Then
            Return False
        Else
            Return True
        End If
    End Function
End Module
