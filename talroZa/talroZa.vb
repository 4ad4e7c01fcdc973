' Wraps a RichTextBox named RTF in a user control that adds a painted line-number sidebar,
' per-line syntax colouring, a one-step undo snapshot and HTML export. A keystroke first reaches
' RTF_KeyDown, which marks the box modified, records paste and undo keys and takes the undo
' snapshot. RTF_KeyUp then recolours either the caret line through ParseText or the span between
' the previous and current caret through ParsePastedText. ParseText colours a copy of the line in
' the hidden RTF_Temp box and splices that RTF back over the line in RTF. CurrentPosition,
' StartPosition, PasteFlag, UndoFlag and RTF_Temp are state shared by these handlers, and the
' child controls' key, mouse and text events are re-raised as the control's own.
Imports System.Text.RegularExpressions

Public Class talroZa

    ''' <summary>
    ''' Last first-visible line seen by RTF_SelectionChanged, cached so the sidebar is repainted
    ''' only when that line actually changes.
    ''' </summary>
    Private RTF_FirstVisibleLine As Integer


    ''' <summary>
    ''' Keyword list with each delimiter replaced by "|", ready to drop into the alternation group
    ''' of the keyword regex in ParseText.
    ''' </summary>
    Dim RegexKeywordList As String

    ''' <summary>
    ''' Caret offsets taken at consecutive KeyUp events (or set by Paste, AppendText and
    ''' RecolorCode); ParsePastedText recolours every line between StartPosition and
    ''' CurrentPosition.
    ''' </summary>
    Dim CurrentPosition As Integer
    Dim StartPosition As Integer
    ''' <summary>
    ''' Set in RTF_KeyDown for Ctrl+V and Ctrl+Z and read in RTF_KeyUp to choose between recolouring
    ''' the line, recolouring a pasted span or restoring the undo snapshot.
    ''' </summary>
    Dim PasteFlag As Boolean
    Dim UndoFlag As Boolean

    ''' <summary>
    ''' Single-level undo: the whole RTF markup and caret offset captured before an edit; a position
    ''' of -1 means there is nothing to restore.
    ''' </summary>
    Dim UndoHistory As String
    Dim UndoHistoryPosition As Integer = -1

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~
    'Line Numbering Sidebar Stuff
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private m_Sidebar_ShowLineNumbers As Boolean = True
    Private m_Sidebar_BackGroundColor As Color = Color.Gray
    Private m_Sidebar_ForeColor As Color = Color.White
    ''' <summary>
    ''' Brush used by DrawLineNumber; Sidebar_ForeColor updates its colour in place rather than
    ''' replacing it.
    ''' </summary>
    Private m_Sidebar_Brush As New SolidBrush(Color.White)
    Private m_Sidebar_Font As New Font("Verdana", 7)

    '~~~~~~~~~~~~~~~~~~~~~~~~~~~
    'Text Editor Stuff
    '~~~~~~~~~~~~~~~~~~~~~~~~~~~
    Private m_TextEditor_NormalTextColor As Color = Color.Black
    Private m_TextEditor_KeywordTextColor As Color = Color.Blue
    Private m_TextEditor_CommentTextColor As Color = Color.Green
    Private m_TextEditor_Font As New Font("Verdana", 8)
    Private m_TextEditor_KeywordList As String = ""
    Private m_TextEditor_KeywordDelimiter As String = ""
    Private m_TextEditor_CommentCharacter As String = ""
    Private m_TextEditor_ColorCode As Boolean = True

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' User painting, painting only in WM_PAINT and double buffering together avoid flicker
        ' when the sidebar is invalidated on every scroll and keystroke; ResizeRedraw repaints the
        ' whole control on resize.
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
    End Sub

#Region "RTF Events"
#Region "Private"
    ''' <summary>
    ''' Scrolling changes which line numbers are visible, so the sidebar must be redrawn.
    ''' </summary>
    Private Sub RTF_VScroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.VScroll
        If m_Sidebar_ShowLineNumbers = True Then
            LockUpdate(True)
            Panel_LineNumbers.Invalidate()
            LockUpdate(False)
        End If

    End Sub
Private Sub RTF_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.SelectionChanged
        Dim CurrentFirstVisibleLine As Integer = FirstVisibleLine()

        ' Selection changes fire for every caret move; comparing first visible lines skips the
        ' repaint unless the view has scrolled.
        If RTF_FirstVisibleLine <> CurrentFirstVisibleLine Then
            RTF_FirstVisibleLine = CurrentFirstVisibleLine
            If m_Sidebar_ShowLineNumbers = True Then
                LockUpdate(True)
                Panel_LineNumbers.Invalidate()
                LockUpdate(False)
            End If
        End If

    End Sub
    Private Sub RTF_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.Resize

        If m_Sidebar_ShowLineNumbers = True Then
            LockUpdate(True)
            Panel_LineNumbers.Invalidate()
            LockUpdate(False)
        End If

        ' Re-raises the inner box's resize as this control's Resize event.
        OnResize(e)

    End Sub
''' <summary>
''' Runs before the key is applied to the text, so the undo snapshot below holds the text as it was
''' before this keystroke.
''' </summary>
Private Sub RTF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTF.KeyDown

        Dim LineCountChanged As Boolean = False

        ' Both flags are cleared on every key so only the key just pressed can trigger the paste
        ' or undo path in RTF_KeyUp.
        PasteFlag = False
        UndoFlag = False

        ' Ctrl+X, Ctrl+V and Ctrl+Z mark the box modified so RTF_KeyUp will act on them, and flag
        ' a possible line-count change for the sidebar; Ctrl+A leaves Modified as it was.
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.A
                    RTF.Modified = RTF.Modified
                Case Keys.X
                    RTF.Modified = True
                    LineCountChanged = True
                Case Keys.V
                    PasteFlag = True
                    RTF.Modified = True
                    LineCountChanged = True
                Case Keys.Z
                    UndoFlag = True
                    RTF.Modified = True
                    LineCountChanged = True
            End Select
        Else
            ' Keys in this list leave Modified as it was, so RTF_KeyUp does no recolouring for
            ' them; any other key pressed without Ctrl marks the text modified.
            Select Case e.KeyCode
                Case Keys.Alt, Keys.Apps, Keys.Attn, Keys.BrowserBack, Keys.BrowserFavorites, Keys.BrowserForward, Keys.BrowserHome, Keys.BrowserRefresh, Keys.BrowserSearch, Keys.BrowserStop, Keys.Cancel, Keys.Capital, Keys.Capital, Keys.Clear, Keys.Control, Keys.ControlKey, Keys.Crsel, Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9, Keys.Down, Keys.End, Keys.EraseEof, Keys.Escape, Keys.Execute, Keys.Exsel, Keys.F1, Keys.F10, Keys.F11, Keys.F12, Keys.F13, Keys.F14, Keys.F15, Keys.F16, Keys.F17, Keys.F18, Keys.F19, Keys.F2, Keys.F20, Keys.F21, Keys.F22, Keys.F23, Keys.F24, Keys.F3, Keys.F4, Keys.F5, Keys.F6, Keys.F7, Keys.F8, Keys.F9, Keys.FinalMode, Keys.KanaMode, Keys.KanaMode, Keys.HanjaMode, Keys.Help, Keys.Home, Keys.IMEAccept, Keys.IMEConvert, Keys.IMEModeChange, Keys.IMENonconvert, Keys.Insert, Keys.JunjaMode, Keys.KanaMode, Keys.HanjaMode, Keys.KeyCode, Keys.LaunchApplication1, Keys.LaunchApplication2, Keys.LaunchMail, Keys.LButton, Keys.LControlKey, Keys.Left, Keys.LMenu, Keys.LShiftKey, Keys.LWin, Keys.MButton, Keys.MediaNextTrack, Keys.MediaPlayPause, Keys.MediaPreviousTrack, Keys.MediaStop, Keys.Menu, Keys.Modifiers, Keys.Next, Keys.NoName, Keys.None, Keys.NumLock, Keys.Pa1, Keys.Next, Keys.Prior, Keys.Pause, Keys.Play, Keys.Print, Keys.Snapshot, Keys.Prior, Keys.ProcessKey, Keys.RButton, Keys.RControlKey, Keys.Right, Keys.RMenu, Keys.RShiftKey, Keys.RWin, Keys.Scroll, Keys.Select, Keys.SelectMedia, Keys.Shift, Keys.ShiftKey, Keys.Snapshot, Keys.Up, Keys.VolumeDown, Keys.VolumeMute, Keys.VolumeUp, Keys.XButton1, Keys.XButton2, Keys.Zoom
                    RTF.Modified = RTF.Modified
                Case Else
                    RTF.Modified = True
            End Select

            ' Every key pressed without Ctrl, including navigation keys, overwrites the undo
            ' snapshot, so Undo only returns to the state before the most recent such key.
            UndoHistory = RTF.Rtf
            UndoHistoryPosition = RTF.SelectionStart

        End If

        If m_Sidebar_ShowLineNumbers = True Then
            ' Only keys that can add or remove lines trigger a sidebar repaint here; scrolling and
            ' resizing are handled by their own events.
            If e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back Or e.KeyCode = Keys.Return Or LineCountChanged = True Then

                LockUpdate(True)
                Panel_LineNumbers.Invalidate()
                LockUpdate(False)

            End If
        End If

        ' Re-raises the key event so code using this control can handle it.
        Me.OnKeyDown(e)

    End Sub
Private Sub RTF_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RTF.KeyPress

        Me.OnKeyPress(e)

    End Sub
    Private Sub RTF_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RTF.KeyUp

        ' Shifts the caret history by one step: StartPosition gets the previous KeyUp position and
        ' CurrentPosition the new one, giving ParsePastedText the span a paste just inserted. For
        ' example, caret at 10 before pasting 25 characters gives StartPosition 10 and
        ' CurrentPosition 35.
        StartPosition = CurrentPosition
        CurrentPosition = RTF.SelectionStart

        If m_TextEditor_ColorCode = True Then

            ' ParseText ends by resetting Modified to False, so this branch runs once per
            ' modifying key rather than on every KeyUp.
            If RTF.Modified = True Then

                If Not UndoFlag Then

                    If Not PasteFlag Then

                        ParseText(LineText())

                        ' ParseText moved the selection, so the caret goes back. No colour is set
                        ' with no selection: Mono's RichTextBox then fails to draw the line, and the
                        ' next KeyUp recolours the line anyway.
                        RTF.SelectionStart = CurrentPosition

                    Else

                        ' Pasted images, files or other non-text clipboard data are not parsed for
                        ' colouring.
                        If IsPastedText() Then
                            ParsePastedText(False)
                        End If

                        ' Cleared here so a later non-paste KeyUp takes the single-line path
                        ' again.
                        PasteFlag = False

                    End If

                Else

                    ' Ctrl+Z is handled by restoring this control's own snapshot.
                    Undo()

                End If

            End If

        End If

        Me.OnKeyUp(e)

    End Sub
Private Sub RTF_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.TextChanged

        Me.OnTextChanged(e)

    End Sub
#End Region
#End Region

#Region "Private Routines"
    ''' <summary>
    ''' Draws numbers starting from the first visible line, so the sidebar follows the scroll
    ''' position of RTF.
    ''' </summary>
    Private Sub Panel_LineNumbers_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_LineNumbers.Paint

        If m_Sidebar_ShowLineNumbers Then
            DrawLineNumber(e.Graphics, FirstVisibleLine())
        End If

    End Sub
    ''' <summary>
    ''' The control itself has nothing to edit, so focus is passed straight to the inner box.
    ''' </summary>
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)

        RTF.Focus()

    End Sub
    ''' <summary>
    ''' These handlers forward mouse events from the frame, splitter, sidebar and editor so callers
    ''' see them as events of this control.
    ''' </summary>
    Private Sub Panel_Frame_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Frame.MouseEnter
        Me.OnMouseEnter(e)
    End Sub
    Private Sub Panel_Frame_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Frame.MouseLeave
        Me.OnMouseLeave(e)
    End Sub
    Private Sub Panel_Frame_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Frame.MouseMove
        Me.OnMouseMove(e)
    End Sub
    Private Sub Splitter_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitter.MouseMove
        Me.OnMouseMove(e)
    End Sub
    Private Sub Panel_LineNumbers_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_LineNumbers.MouseEnter
        Me.OnMouseEnter(e)
    End Sub
    Private Sub Panel_LineNumbers_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_LineNumbers.MouseMove
        Me.OnMouseMove(e)
    End Sub
    Private Sub Panel_LineNumbers_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_LineNumbers.MouseLeave
        Me.OnMouseLeave(e)
    End Sub
    Private Sub RTF_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.MouseEnter
        Me.OnMouseEnter(e)
    End Sub
    Private Sub RTF_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RTF.MouseLeave
        Me.OnMouseLeave(e)
    End Sub
    Private Sub RTF_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RTF.MouseMove
        Me.OnMouseMove(e)
    End Sub
    Private Sub Panel_Frame_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Frame.MouseDown
        OnMouseDown(e)

    End Sub
    Private Sub Panel_Frame_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Frame.MouseUp
        Me.OnMouseUp(e)

    End Sub
    Private Sub Panel_LineNumbers_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_LineNumbers.MouseDown
        OnMouseDown(e)

    End Sub
    Private Sub Panel_LineNumbers_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_LineNumbers.MouseUp
        Me.OnMouseUp(e)

    End Sub
    Private Sub RTF_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RTF.MouseDown
        OnMouseDown(e)

    End Sub
    Private Sub RTF_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RTF.MouseUp
        Me.OnMouseUp(e)

    End Sub
#End Region

#Region "Public Properties"
    'Line Numbering Sidebar
    <System.ComponentModel.Description("Gets and sets the visibility of the line number sidebar."), System.ComponentModel.Category("Line Numbering Sidebar")> _
    Public Property Sidebar_ShowLineNumbers() As Boolean

        Get
            Return m_Sidebar_ShowLineNumbers
        End Get
        Set(ByVal Value As Boolean)
            ' Hiding the panel and splitter removes the sidebar; the paint and invalidate paths
            ' also check this flag so no drawing happens while hidden.
            m_Sidebar_ShowLineNumbers = Value

            If m_Sidebar_ShowLineNumbers = True Then
                Panel_LineNumbers.Visible = True
                Splitter.Visible = True
            Else
                Panel_LineNumbers.Visible = False
                Splitter.Visible = False
            End If

        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the background color of the line number sidebar."), System.ComponentModel.Category("Line Numbering Sidebar")> _
    Public Property Sidebar_BackgroundColor() As Color

        Get
            Return m_Sidebar_BackGroundColor
        End Get
        Set(ByVal Value As Color)
            m_Sidebar_BackGroundColor = Value
            Panel_LineNumbers.BackColor = m_Sidebar_BackGroundColor
            Splitter.BackColor = m_Sidebar_BackGroundColor
        End Set

    End Property
    <System.ComponentModel.Category("Line Numbering Sidebar"), System.ComponentModel.Description("Gets and sets the font color of the line number sidebar.")> _
    Public Property Sidebar_ForeColor() As Color

        Get
            Return m_Sidebar_ForeColor
        End Get
        Set(ByVal Value As Color)
            m_Sidebar_ForeColor = Value
            Panel_LineNumbers.ForeColor = m_Sidebar_ForeColor
            ' Keeps the brush DrawLineNumber paints with in step with the chosen colour.
            m_Sidebar_Brush.Color = m_Sidebar_ForeColor
        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the font of the line number sidebar."), System.ComponentModel.Category("Line Numbering Sidebar")> _
    Public Property Sidebar_Font() As Font

        Get
            Return m_Sidebar_Font
        End Get
        Set(ByVal Value As Font)
            m_Sidebar_Font = Value
            Panel_LineNumbers.Font = m_Sidebar_Font
        End Set

    End Property

    'Text Editor
    <System.ComponentModel.Category("Text Editor"), System.ComponentModel.Description("Gets and sets the font color of the text editor for regular text.")> _
    Public Property TextEditor_NormalTextColor() As Color

        Get
            Return m_TextEditor_NormalTextColor
        End Get
        Set(ByVal Value As Color)
            m_TextEditor_NormalTextColor = Value
            RTF.ForeColor = m_TextEditor_NormalTextColor
            RTF_Temp.ForeColor = m_TextEditor_NormalTextColor
        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the font color of the text editor for keywords."), System.ComponentModel.Category("Text Editor")> _
    Public Property TextEditor_KeywordTextColor() As Color

        Get
            Return m_TextEditor_KeywordTextColor
        End Get
        Set(ByVal Value As Color)
            ' Only stores the colour; text already coloured keeps its old colour until it is
            ' reparsed, for example by RecolorCode.
            m_TextEditor_KeywordTextColor = Value
        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the font color of the text editor for comments."), System.ComponentModel.Category("Text Editor")> _
Public Property TextEditor_CommentTextColor() As Color

        Get
            Return m_TextEditor_CommentTextColor
        End Get
        Set(ByVal Value As Color)
            m_TextEditor_CommentTextColor = Value
        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the font of the text editor."), System.ComponentModel.Category("Text Editor")> _
    Public Property TextEditor_Font() As Font

        Get
            Return m_TextEditor_Font
        End Get
        Set(ByVal Value As Font)
            ' Both boxes get the same font, since ParseText copies RTF from RTF_Temp back into
            ' RTF.
            m_TextEditor_Font = Value
            RTF.Font = m_TextEditor_Font
            RTF_Temp.Font = m_TextEditor_Font
        End Set

    End Property
    Public Overrides Property ContextMenu() As System.Windows.Forms.ContextMenu

        Get
            Return RTF.ContextMenu
        End Get
        Set(ByVal Value As System.Windows.Forms.ContextMenu)
            RTF.ContextMenu = Value
        End Set

    End Property
    <System.ComponentModel.Category("Text Editor"), System.ComponentModel.Description("Gets and sets the keyword list.")> _
    Public Property TextEditor_KeywordList() As String

        Get
            Return m_TextEditor_KeywordList
        End Get
        Set(ByVal Value As String)
            m_TextEditor_KeywordList = Value
            ' Builds the regex alternation, e.g. list "Dim;As;End" with delimiter ";" gives
            ' "Dim|As|End". The delimiter setter does not rebuild this, so set the delimiter
            ' before the list. Keywords go into the pattern as written, so characters with regex
            ' meaning are read as regex syntax.
            RegexKeywordList = Replace(m_TextEditor_KeywordList, m_TextEditor_KeywordDelimiter, "|", 1)
        End Set

    End Property
    <System.ComponentModel.Category("Text Editor"), System.ComponentModel.Description("Gets and sets the delimiter for the keyword list.")> _
    Public Property TextEditor_KeywordDelimiter() As String

        Get
            Return m_TextEditor_KeywordDelimiter
        End Get
        Set(ByVal Value As String)
            m_TextEditor_KeywordDelimiter = Value
        End Set

    End Property
    <System.ComponentModel.Category("Text Editor"), System.ComponentModel.Description("Gets and sets the character used signify a single line comment.")> _
    Public Property TextEditor_CommentCharacter() As String

        Get
            Return m_TextEditor_CommentCharacter
        End Get
        Set(ByVal Value As String)
            m_TextEditor_CommentCharacter = Value
        End Set

    End Property
    <System.ComponentModel.Description("Gets and sets the if code should be colored."), System.ComponentModel.Category("Text Editor")> _
    Public Property TextEditor_ColorCode() As Boolean

        Get
            Return m_TextEditor_ColorCode
        End Get
        Set(ByVal Value As Boolean)
            m_TextEditor_ColorCode = Value
        End Set

    End Property
    <System.ComponentModel.Category("Text Editor"), System.ComponentModel.Description("Gets and sets if URLs should be automatically formated.")> _
    Public Property TextEditor_DetectUrls() As Boolean

        Get
            Return RTF.DetectUrls
        End Get
        Set(ByVal Value As Boolean)
            RTF.DetectUrls = Value
        End Set

    End Property

    'General Overrides
    Public Overrides Property Text() As String

        Get
            Return RTF.Text
        End Get
        Set(ByVal Value As String)
            RTF.Text = Value
        End Set

    End Property
    ''' <summary>
    ''' Replaces the whole content with RTF markup; unlike LoadFile it leaves the undo snapshot as
    ''' it was.
    ''' </summary>
    Public WriteOnly Property SetRTF() As String

        Set(ByVal Value As String)
            RTF.Rtf = Value
        End Set

    End Property
#End Region

#Region "Public Routines"

    'Open/Close
    Public Sub LoadFile(ByVal Path As String)

        ' A freshly loaded document has no earlier state, so the undo snapshot is discarded and
        ' Undo becomes a no-op.
        RTF.LoadFile(Path)
        UndoHistory = Nothing
        UndoHistoryPosition = -1

    End Sub
    Public Sub LoadFile(ByVal Path As String, ByVal FileType As System.Windows.Forms.RichTextBoxStreamType)

        RTF.LoadFile(Path, FileType)
        UndoHistory = Nothing
        UndoHistoryPosition = -1

    End Sub
    Public Sub LoadFile(ByVal Data As IO.Stream, ByVal FileType As System.Windows.Forms.RichTextBoxStreamType)

        RTF.LoadFile(Data, FileType)
        UndoHistory = Nothing
        UndoHistoryPosition = -1

    End Sub
    Public Sub SaveFile(ByVal Path As String)

        RTF.SaveFile(Path)

    End Sub
    Public Sub SaveFile(ByVal Path As String, ByVal FileType As System.Windows.Forms.RichTextBoxStreamType)

        RTF.SaveFile(Path, FileType)

    End Sub
    Public Sub SaveFile(ByVal Data As System.IO.Stream, ByVal FileType As System.Windows.Forms.RichTextBoxStreamType)

        RTF.SaveFile(Data, FileType)

    End Sub

    'Export with colored syntax
    Public Function ConvertToHTML() As String

        ' RTF_Temp is shared scratch space with ParseText; it is overwritten with plain text here,
        ' so its colouring is rebuilt from the current keyword, comment and colour settings rather
        ' than taken from RTF.
        RTF_Temp.Clear()
        RTF_Temp.Text = RTF.Text

        'Convert HTML
        Return GetExportCode(True, True, True, RTF_Temp, m_TextEditor_KeywordTextColor, m_TextEditor_CommentTextColor, m_TextEditor_NormalTextColor, m_TextEditor_KeywordList, m_TextEditor_KeywordDelimiter, m_TextEditor_CommentCharacter, m_TextEditor_Font)

    End Function
    Public Function ConvertToHTML(ByVal IncludeHeader As Boolean, ByVal IncludeFooter As Boolean, ByVal ColorCode As Boolean) As String

        RTF_Temp.Clear()
        RTF_Temp.Text = RTF.Text

        'Convert HTML
        Return GetExportCode(IncludeHeader, IncludeFooter, ColorCode, RTF_Temp, m_TextEditor_KeywordTextColor, m_TextEditor_CommentTextColor, m_TextEditor_NormalTextColor, m_TextEditor_KeywordList, m_TextEditor_KeywordDelimiter, m_TextEditor_CommentCharacter, m_TextEditor_Font)

    End Function
    Public Sub ExportToHtml(ByVal Path As String)

        RTF_Temp.Clear()
        RTF_Temp.Text = RTF.Text

        ExportCode(Path, True, RTF_Temp, m_TextEditor_KeywordTextColor, m_TextEditor_CommentTextColor, m_TextEditor_NormalTextColor, m_TextEditor_KeywordList, m_TextEditor_KeywordDelimiter, m_TextEditor_CommentCharacter, m_TextEditor_Font)

    End Sub
    Public Sub ExportToHtml(ByVal Path As String, ByVal ColorCode As Boolean)

        RTF_Temp.Clear()
        RTF_Temp.Text = RTF.Text

        ExportCode(Path, ColorCode, RTF_Temp, m_TextEditor_KeywordTextColor, m_TextEditor_CommentTextColor, m_TextEditor_NormalTextColor, m_TextEditor_KeywordList, m_TextEditor_KeywordDelimiter, m_TextEditor_CommentCharacter, m_TextEditor_Font)

    End Sub

    'Edit
#Region "Edit Methods"
    Public Sub Paste()

        ' Snapshot taken before the paste so Undo can restore the pre-paste text and caret.
        UndoHistory = RTF.Rtf
        UndoHistoryPosition = RTF.SelectionStart

        Dim pastevar As System.Windows.Forms.IDataObject
        pastevar = Clipboard.GetDataObject()

        ' When the clipboard holds HTML, the plain-text format is pasted instead, so no HTML
        ' formatting is brought in.
        If pastevar.GetDataPresent(DataFormats.Html, False) = True Then
            RTF.Paste(DataFormats.GetFormat(DataFormats.Text))
        Else
            RTF.Paste()
        End If

        If m_TextEditor_ColorCode = True Then
            ' ParsePastedText(True) relies on CurrentPosition still holding the caret from the
            ' last KeyUp to know where the pasted span began.
            If IsPastedText() Then
                ParsePastedText(True)
            End If
        End If

        ' Cleared so the KeyUp that follows a keyboard shortcut does not parse the same paste
        ' again.
        PasteFlag = False

    End Sub
    Public Sub Paste(ByVal clipFormat As DataFormats.Format)

        UndoHistory = RTF.Rtf
        UndoHistoryPosition = RTF.SelectionStart

        RTF.Paste(clipFormat)

        If m_TextEditor_ColorCode = True Then
            If IsPastedText() Then
                ParsePastedText(True)
            End If
        End If

        PasteFlag = False

    End Sub
    Public Sub Undo()

        ' Restores the full RTF and caret from the snapshot, then resets the position to -1, so a
        ' second Undo in a row does nothing.
        If UndoHistoryPosition <> -1 Then

            RTF.Rtf = UndoHistory
            RTF.SelectionStart = UndoHistoryPosition

            If m_Sidebar_ShowLineNumbers = True Then

                LockUpdate(True)
                Panel_LineNumbers.Invalidate()
                LockUpdate(False)

            End If

            ' Clears the Ctrl+Z flag so later KeyUp events do not restore again.
            UndoFlag = False
            UndoHistoryPosition = -1

        End If

    End Sub
    Public Sub Copy()

        RTF.Copy()

    End Sub
    Public Sub Cut()

        ' Cut, AppendText and Clear all take the snapshot before changing the text, so Undo
        ' returns to the state before the call.
        UndoHistory = RTF.Rtf
        UndoHistoryPosition = RTF.SelectionStart

        RTF.Cut()

        If m_Sidebar_ShowLineNumbers = True Then

            LockUpdate(True)
            Panel_LineNumbers.Invalidate()
            LockUpdate(False)

        End If


    End Sub
    Public Sub SelectAll()

        RTF.SelectAll()

    End Sub
    Public Sub SelectText(ByVal start As Integer, ByVal length As Integer)
        RTF.Select(start, length)
    End Sub
    Public Sub AppendText(ByVal text As String)

        UndoHistory = RTF.Rtf
        UndoHistoryPosition = RTF.SelectionStart

        ' Appended text may span several lines, so the range from the last recorded caret to the
        ' new one is recoloured like a paste.
        RTF.AppendText(text)

        If m_TextEditor_ColorCode = True Then
            ParsePastedText(True)
        End If

    End Sub
    Public Sub Clear()

        UndoHistory = RTF.Rtf
        UndoHistoryPosition = RTF.SelectionStart

        RTF.Clear()

        If m_Sidebar_ShowLineNumbers = True Then

            LockUpdate(True)
            Panel_LineNumbers.Invalidate()
            LockUpdate(False)

        End If

    End Sub
    Public Function Find(ByVal TextToFind As String) As Integer

        ' These overloads return RichTextBox.Find's result directly: the offset of the first
        ' match, or -1 when the text is not found.
        Return RTF.Find(TextToFind)

    End Function
    Public Function Find(ByVal TextToFind As String, ByVal Options As System.Windows.Forms.RichTextBoxFinds) As Integer

        Return RTF.Find(TextToFind, Options)

    End Function
    Public Function Find(ByVal TextToFind As String, ByVal StartPosition As Integer, ByVal Options As System.Windows.Forms.RichTextBoxFinds) As Integer

        Return RTF.Find(TextToFind, StartPosition, Options)

    End Function
    Public Function Find(ByVal TextToFind As String, ByVal StartPosition As Integer, ByVal EndPosition As Integer, ByVal Options As System.Windows.Forms.RichTextBoxFinds) As Integer
        Return RTF.Find(TextToFind, StartPosition, EndPosition, Options)
    End Function
#End Region

    'Formating
    Public Function FirstVisibleLine() As Integer

        Return modRTF_Net.FirstVisibleLine(RTF)

    End Function
    Public Function LineCount() As Integer

        Return modRTF_Net.LineCount(RTF)

    End Function
    Public Function LineLength() As Integer

        Return modRTF_Net.LineLength(RTF)

    End Function
    Public Function LineNumber() As Integer

        Return modRTF_Net.LineNumber(RTF)

    End Function
    Public Function LineStartPosition() As Integer

        Return modRTF_Net.LineStartPosition(RTF)

    End Function
    Public Function LineText() As String

        Return modRTF_Net.LineText(RTF)

    End Function
    ''' <summary>
    ''' Converted to modRTF_Net.LinePosition by underlying value in GoToLine, so End is 0 and Front
    ''' is 1 and must map by number.
    ''' </summary>
    Public Enum LinePosition As Byte
        LinePosition_End
        LinePosition_Front
    End Enum
    Public Sub GoToLine(ByVal LineNumber As Integer, ByVal LinePosition As LinePosition)

        ' Without a position argument the overload below moves to the end of the line.
        modRTF_Net.GoToLine(RTF, LineNumber, CType(LinePosition, modRTF_Net.LinePosition))

    End Sub
    Public Sub GoToLine(ByVal LineNumber As Integer)

        modRTF_Net.GoToLine(RTF, LineNumber, modRTF_Net.LinePosition.LinePosition_End)

    End Sub
    Public Sub RecolorCode()

        If m_TextEditor_ColorCode = True Then
            LockUpdate(True)

            Dim StartSelection As Integer
            StartSelection = RTF.SelectionStart

            ' Setting the span from offset 1 to the text length makes ParsePastedText sweep every
            ' line from the first to the last; the caller's caret is restored afterwards.
            CurrentPosition = Len(RTF.Text)
            StartPosition = 1


            ParsePastedText(False)


            RTF.SelectionStart = StartSelection


            LockUpdate(False)
        End If

    End Sub

    'Dialogs
    Public Sub ShowFindDialog()

        Dim myDialog As New frmFindReplace

        ' Keeps the selection highlighted while focus is in the find dialog, so matches stay
        ' visible.
        RTF.HideSelection = False

        With myDialog
            .TopMost = True
            .DialogType = frmFindReplace.DialogTypeValue.Find
            .OwnerCodeBox = Me
            ' Shown modeless and topmost, with OwnerCodeBox pointing back to this control, so
            ' editing can continue while the dialog is open.
            .Show()
            .txtFind.Focus()
        End With

    End Sub
    Public Sub ShowFindReplaceDialog()

        Dim myDialog As New frmFindReplace

        RTF.HideSelection = False

        With myDialog
            .TopMost = True
            .DialogType = frmFindReplace.DialogTypeValue.Replace
            .OwnerCodeBox = Me
            .Show()
            .txtFindWhat.Focus()
        End With

    End Sub
#End Region

#Region "Hidden Properties"
    ''' <summary>
    ''' These overrides hide the inherited appearance properties from the designer and ignore
    ''' assignments through their empty setters; the TextEditor_ and Sidebar_ properties style the
    ''' inner controls instead.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> Public Overrides Property Font() As Font
        Get
            Return MyBase.Font
        End Get
        Set(ByVal Value As Font)

        End Set
    End Property
    <System.ComponentModel.Browsable(False)> Public Overrides Property ForeColor() As Drawing.Color
        Get
            Return MyBase.ForeColor
        End Get
        Set(ByVal Value As System.Drawing.Color)

        End Set
    End Property
    <System.ComponentModel.Browsable(False)> Public Overrides Property BackColor() As System.Drawing.Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As System.Drawing.Color)

        End Set
    End Property
    <System.ComponentModel.Browsable(False)> Public Overrides Property BackgroundImage() As System.Drawing.Image
        Get
            Return MyBase.BackgroundImage
        End Get
        Set(ByVal Value As System.Drawing.Image)

        End Set
    End Property
    <System.ComponentModel.Browsable(False)> Public Property SelectedText() As String
        Get
            Return RTF.SelectedText
        End Get
        Set(ByVal Value As String)
            RTF.SelectedText = Value
        End Set
    End Property
    <System.ComponentModel.Browsable(False)> Public Property SelectedRTF() As String
        Get
            Return RTF.SelectedRtf
        End Get
        Set(ByVal Value As String)
            RTF.SelectedRtf = Value
        End Set
    End Property
#End Region

#Region "Private Subroutines"
    Private Sub DrawLineNumber(ByVal g As Graphics, ByVal LineNumber As Integer)

        'Paint Line Numbers

        Dim y As Integer = 1, LineCount As Integer
        ' Counts lines so rows below the end of the text are left blank instead of numbered.
        LineCount = modRTF_Net.LineCount(RTF)

        'Make LineNumber have a Base count of One instead of Zero.
        LineNumber += 1

        ' Clearing to the sidebar colour first erases numbers left from the previous scroll
        ' position.
        g.Clear(m_Sidebar_BackGroundColor)

        Do While (1 = 1)

            ' Past the last text line the loop keeps stepping down the panel but draws only empty
            ' strings.
            If LineNumber <= LineCount Then
                g.DrawString(LineNumber.ToString(), Panel_LineNumbers.Font, m_Sidebar_Brush, 3, y)
            Else
                g.DrawString("", Panel_LineNumbers.Font, m_Sidebar_Brush, 3, y)
            End If

            LineNumber += 1
            ' Each row advances by the font height plus one pixel. With height 12 and a 100-pixel
            ' panel, rows are drawn at y = 1, 14, 27, 40, 53, 66 and 79, then y = 92 exceeds 85
            ' and the loop stops.
            y = y + Panel_LineNumbers.Font.Height + 1

            If y > Panel_LineNumbers.DisplayRectangle.Height - 15 Then
                Exit Do
            End If

        Loop

    End Sub
    ''' <summary>
    ''' Colours a single line: keywords first, then quoted strings back to normal colour, then
    ''' comments, all in RTF_Temp; the result replaces the caret line in RTF. Later passes overwrite
    ''' earlier ones, so a keyword inside a string or comment ends up in the string or comment
    ''' colour.
    ''' </summary>
    Private Sub ParseText(ByVal Text As String)

        Dim Colored As Boolean, TempChar As String = "", u As Integer = 0, CommentStart As Integer = 0
        Dim rm As Match
        Dim InQuote As Boolean = False

        Dim pattern As String

        'KEYWORDS PATTERN
        pattern = "\b(" & RegexKeywordList & ")\s*\b"

        ' The line is coloured in the hidden RTF_Temp so selection changes during parsing never
        ' disturb the caret or selection in RTF.
        RTF_Temp.Clear()
        RTF_Temp.Text = Text

        LockUpdate(True)

        'Parse Keywords
        With RTF_Temp

            ' The pattern is case-sensitive, and the \s*\b tail lets a match include trailing
            ' spaces, so "If x" colours "If " up to the x.
            For Each rm In Regex.Matches(.Text, pattern, RegexOptions.Multiline)

                .Select(rm.Index, rm.Length)
                .SelectionColor = m_TextEditor_KeywordTextColor
                Colored = True

            Next

            'Parse Strings

            pattern = Chr(34) & "+.*" & Chr(34) & "+"

            ' The greedy pattern runs from the first double quote on the line to the last, so in
            ' say "a" and "b" the text between the two strings is also reset to normal colour.
            For Each rm In Regex.Matches(.Text, pattern, RegexOptions.Singleline)

                .Select(rm.Index, rm.Length)
                .SelectionColor = m_TextEditor_NormalTextColor
                Colored = True
                ' From here InQuote only records that a quote was seen. It decides which of the
                ' two comment passes below runs.
                InQuote = True

            Next


            'Parse Comments
            CommentStart = InStr(.Text, m_TextEditor_CommentCharacter)

            ' InStr returns a 1-based position, hence the -1 when selecting; when no quote was
            ' found, everything from the first comment character to the end is coloured.
            If CommentStart > 0 AndAlso m_TextEditor_CommentCharacter <> "" Then

                ' If this line is part of Block comment then..
                If Not InQuote Then

                    ' The length is the whole line length measured from the comment start, which
                    ' is enough to cover the rest of the line.
                    .Select(CommentStart - 1, Len(.Text))

                    .SelectionColor = m_TextEditor_CommentTextColor

                    Colored = True

                Else
                    ' Reused as a real in-string toggle for the character walk below.
                    InQuote = False

                    'Parse Block Comments

                    For u = 1 To Len(RTF_Temp.Text)

                        ' Each double quote flips InQuote, so a comment character inside a string
                        ' is skipped. With comment character ' the line x = "it's" ' note colours
                        ' only from the second apostrophe.
                        TempChar = Mid$(RTF_Temp.Text, u, 1)

                        'Check if we our current position is in a String
                        If TempChar = Chr(34) Then

                            If InQuote = True Then
                                InQuote = False
                            Else
                                InQuote = True
                            End If

                        ElseIf TempChar & Mid$(RTF_Temp.Text, u + 1, Len(m_TextEditor_CommentCharacter) - 1) = m_TextEditor_CommentCharacter Then
                            'If We are not in a string, see if we are at the start of a comment

                            If InQuote = False Then
                                ' Colours from the comment start to the end of the line; the walk
                                ' continues, so a later comment character outside quotes recolours
                                ' part of the same span.
                                .Select(u - 1, Len(RTF_Temp.Text))
                                .SelectionColor = m_TextEditor_CommentTextColor
                                Colored = True
                            End If

                        End If

                    Next u


                End If

            End If


        End With

        RTF_Temp.SelectAll()

        ' A line with no keyword, string or comment is painted in normal colour so a line that
        ' lost its keyword loses the keyword colour too.
        If Colored = False Then

            With RTF_Temp
                .SelectAll()
                .SelectionColor = m_TextEditor_NormalTextColor
            End With

        End If

        ' Selects the caret line in RTF so assigning SelectedRtf replaces exactly that line with
        ' the coloured copy.
        RTF.Select(LineStartPosition, LineLength)
        ' Mono's RichTextBox ends the copied RTF with a paragraph mark, which would add a line
        ' break, fails to insert an empty line (which has nothing to colour) and leaves the text
        ' after the insertion selected.
        If Text <> "" Then RTF.SelectedRtf = Replace(RTF_Temp.SelectedRtf, "\par" & vbLf & "}", "}")
        RTF.SelectionLength = 0

        LockUpdate(False)
        ' Marks the text as handled so the next KeyUp does not reparse until RTF_KeyDown sets
        ' Modified again.
        RTF.Modified = False

    End Sub
    ''' <summary>
    ''' Treats the clipboard as text unless it holds any of the listed image, audio, file or binary
    ''' formats.
    ''' </summary>
    Private Function IsPastedText() As Boolean

        Dim pastevar As System.Windows.Forms.IDataObject, PastedText As Boolean
        pastevar = Clipboard.GetDataObject()

        If (pastevar.GetDataPresent(DataFormats.Bitmap, False) Or pastevar.GetDataPresent(DataFormats.Dib, False) Or pastevar.GetDataPresent(DataFormats.Dif, False) Or pastevar.GetDataPresent(DataFormats.EnhancedMetafile, False) Or pastevar.GetDataPresent(DataFormats.FileDrop, False) Or pastevar.GetDataPresent(DataFormats.MetafilePict, False) Or pastevar.GetDataPresent(DataFormats.Palette, False) Or pastevar.GetDataPresent(DataFormats.PenData, False) Or pastevar.GetDataPresent(DataFormats.Riff, False) Or pastevar.GetDataPresent(DataFormats.Serializable, False) Or pastevar.GetDataPresent(DataFormats.SymbolicLink, False) Or pastevar.GetDataPresent(DataFormats.Tiff, False) Or pastevar.GetDataPresent(DataFormats.WaveAudio, False)) = True Then
            PastedText = False
        Else
            PastedText = True
        End If

        Return PastedText
    End Function
    ''' <summary>
    ''' Recolours every line between StartPosition and CurrentPosition, one ParseText call per line.
    ''' </summary>
    Private Sub ParsePastedText(ByVal UpdatePositionVariables As Boolean)

        Dim SLine As Integer, ELine As Integer, i As Integer

        LockUpdate(True)

        ' True when called outside a KeyUp, where the caret history has not been advanced yet.
        If UpdatePositionVariables = True Then
            StartPosition = CurrentPosition
            CurrentPosition = RTF.SelectionStart
        End If

        ' Moves the caret to each end of the span only to read its line number; the caret is put
        ' back to CurrentPosition afterwards.
        RTF.SelectionStart = StartPosition
        SLine = LineNumber()
        RTF.SelectionStart = CurrentPosition
        ELine = LineNumber()

        ' GoToLine is given i + 1, so the loop treats LineNumber's result as one lower than
        ' GoToLine's numbering. StartPosition is reused inside the loop to hold each line's caret
        ' while ParseText moves the selection.
        If ELine > SLine Then
            For i = SLine To ELine
                modRTF_Net.GoToLine(RTF, i + 1, modRTF_Net.LinePosition.LinePosition_End)
                StartPosition = RTF.SelectionStart
                ParseText(LineText)
                RTF.SelectionStart = StartPosition
            Next

            RTF.SelectionStart = CurrentPosition
        Else
            ' A span within one line needs only the caret line reparsed.
            ParseText(LineText)
            RTF.SelectionStart = CurrentPosition
        End If

        LockUpdate(False)
    End Sub
#End Region


End Class
