' Wraps Win32 edit-control messages, sent through SendMessage to a RichTextBox's handle, to report
' the caret's line, that line's start and length, the total line count and the first visible line.
' GoToLine combines these: it validates a one-based line number against LineCount, then moves the
' caret to that line's start or end and focuses the box. WordCount counts regex word matches in
' the whole text.
Imports System.Text.RegularExpressions

Module modRTF_Net

    Private Const EM_LINEINDEX As Short = &HBB
    Private Const EM_LINELENGTH As Short = &HC1
    Private Const EM_LINEFROMCHAR As Short = &HC9
    Private Const EM_GETLINECOUNT As Short = &HBA
    Private Const EM_GETFIRSTVISIBLELINE As Short = &HCE
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
       (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, _
        ByVal lParam As Integer) As Integer

    Public Enum LinePosition As Byte
        LinePosition_End = 0
        LinePosition_Front = 1
    End Enum

    Public ReadOnly Property LineNumber(ByVal rtf As RichTextBox) As Integer
        Get

            ' A wParam of -1 asks for the line holding the caret; the result is zero-based, which
            ' LineText and LineStartPosition rely on.
            Return SendMessage(rtf.Handle.ToInt32, EM_LINEFROMCHAR, -1, 0)
        End Get
    End Property

    Public ReadOnly Property LineText(ByVal rtf As RichTextBox) As String
        Get
            Try
                ' Any exception, such as an index past the last line, yields an empty string.
                Return rtf.Lines.GetValue(LineNumber(rtf))
            Catch ex As Exception
                Return ""
            End Try
        End Get
    End Property

    Public ReadOnly Property LineStartPosition(ByVal rtf As RichTextBox) As Integer
        Get
            Return SendMessage(rtf.Handle.ToInt32, EM_LINEINDEX, LineNumber(rtf), 0)
        End Get
    End Property

    Public ReadOnly Property LineLength(ByVal rtf As RichTextBox) As Integer
        Get

            ' EM_LINELENGTH takes a character index and returns the length of the line containing
            ' it, so the result follows SelectionStart rather than LineNumber.
            Return SendMessage(rtf.Handle.ToInt32, EM_LINELENGTH, rtf.SelectionStart, 0)

        End Get
    End Property

    Public ReadOnly Property LineCount(ByVal rtf As RichTextBox) As Integer
        Get
            Return SendMessage(rtf.Handle.ToInt32, EM_GETLINECOUNT, 0, 0)
        End Get
    End Property

    Public ReadOnly Property FirstVisibleLine(ByVal rtf As RichTextBox) As Integer
        Get
            Return SendMessage(rtf.Handle.ToInt32, EM_GETFIRSTVISIBLELINE, 0, 0)
        End Get
    End Property

    Public Sub GoToLine(ByVal rtf As RichTextBox, ByVal LineNumber As Integer, _
        Optional ByVal LinePosition As LinePosition = LinePosition.LinePosition_End)

        If IsNumeric(LineNumber) Then

            Dim nCount As Integer = modRTF_Net.LineCount(rtf)
            ' The valid range is 1 to LineCount; out-of-range input shows a message and returns
            ' without moving the caret.
            If LineNumber > nCount Or LineNumber < 1 Then
                MessageBox.Show("Not a valid line number", "Not Valid", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
                Return
            End If

            rtf.SelectionStart = SendMessage(rtf.Handle.ToInt32, EM_LINEINDEX, LineNumber - 1, 0)
            rtf.SelectionLength = 0
            If LinePosition = LinePosition.LinePosition_End Then
                ' LineLength reads the SelectionStart just set, so this adds the target line's own
                ' length, placing the caret at its end.
                rtf.SelectionStart = rtf.SelectionStart + modRTF_Net.LineLength(rtf)

            End If
        Else

            MessageBox.Show("Not a valid line number", "Not Valid", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        End If

        rtf.Focus()
    End Sub

    ' /// <summary>
    ' /// Gets the total number of words in the control
    ' /// </summary>
    Public ReadOnly Property WordCount(ByVal rtf As RichTextBox) As Integer
        Get
            Dim count As Integer = 0

            ' \w+ matches runs of letters, digits and underscores, so "can't stop" counts as three
            ' words.
            For Each wordMatch As Match In Regex.Matches(rtf.Text, "\w+")
                count = count + 1
            Next
            Return count
        End Get
    End Property
End Module
