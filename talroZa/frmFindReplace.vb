''' <summary>
''' Provides a find and replace dialog that works on the RTF control of the talroZa code box given
''' through OwnerCodeBox, which must be set before any button is used. DialogType picks which of two
''' panels is shown, and both panels share one search string and the same downward and upward search
''' routines. Each search runs from the current selection and, on a hit, selects the match in the
''' control so the next search continues past it. Replace and Replace All change the control's text
''' and then call RecolorCode on the owner.
''' </summary>
Public Class frmFindReplace

    ''' <summary>
    ''' A 1-based position for InStr or InStrRev, worked out again at the start of every search.
    ''' </summary>
    Private FindStartPosition As Integer
    ''' <summary>
    ''' Set by whichever of txtFind or txtFindWhat changed last, so both panels search for the same
    ''' string.
    ''' </summary>
    Private SearchText As String
    Private m_CodeBox As talroZa
    Private m_DialogType As DialogTypeValue = DialogTypeValue.Find


    Friend Enum DialogTypeValue
        Find
        Replace
    End Enum


#Region "Structure and Properties"

    ''' <summary>
    ''' Setting this property also resizes the form and swaps the panels through UpdateForm.
    ''' </summary>
    Friend Property DialogType() As DialogTypeValue
        Get
            DialogType = Me.m_DialogType
        End Get
        Set(ByVal Value As DialogTypeValue)
            Me.m_DialogType = Value
            Me.UpdateForm()
        End Set
    End Property

    ''' <summary>
    ''' Fills both find boxes from the current selection, so their TextChanged handlers set
    ''' SearchText and enable the find buttons whenever the text changes.
    ''' </summary>
    Public WriteOnly Property OwnerCodeBox() As talroZa
        Set(ByVal Value As talroZa)
            Me.m_CodeBox = Value
            Me.txtFind.Text = Me.m_CodeBox.RTF.SelectedText
            Me.txtFindWhat.Text = Me.m_CodeBox.RTF.SelectedText
        End Set
    End Property

    ''' <summary>
    ''' The Replace layout is 32 pixels taller than the Find layout to make room for the replacement
    ''' row, and only one panel is visible at a time.
    ''' </summary>
    Private Sub UpdateForm()
        If Me.m_DialogType = DialogTypeValue.Find Then
            Me.Size = New Size(368, 128)
            Me.Text = " Find"
            Me.Panel_Replace.Visible = False
            Me.Panel_Find.Visible = True
        Else
            Me.Size = New Size(368, 160)
            Me.Text = " Replace"
            Me.Panel_Replace.Visible = True
            Me.Panel_Find.Visible = False
        End If

    End Sub

#End Region

#Region "Find Capabilities"

    Private Sub FindTextDownward()

        ' SelectionStart is 0-based and InStr is 1-based, so adding the selection's length and 1
        ' starts right after the selection and the current match is not found again; with no
        ' selection the search starts at the caret. Example: a match selected at index 4 with
        ' length 2 resumes the search at position 7, which is index 6.
        Me.FindStartPosition = (Me.m_CodeBox.RTF.SelectionStart + Me.m_CodeBox.RTF.SelectionLength + 1)
        ' When the selection runs to the end of the text, nothing is left below it to search.
        If Me.FindStartPosition > Me.m_CodeBox.RTF.Text.Length Then

            MessageBox.Show("No occurances of """ & Me.SearchText & """ were found", "Finished Find", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        Else
            Dim ThisPosition As Integer

            ' Each panel has its own match case box, so the dialog type decides which one counts.
            ' And binds tighter than Or here. Binary compares case-sensitively and Text ignores
            ' case.
            If Me.chkFindMatchCase.Checked And Me.m_DialogType = DialogTypeValue.Find Or Me.chkReplaceMatchCase.Checked And Me.m_DialogType = DialogTypeValue.Replace Then
                ThisPosition = InStr(Me.FindStartPosition, Me.m_CodeBox.RTF.Text, Me.SearchText, CompareMethod.Binary)
            Else
                ThisPosition = InStr(Me.FindStartPosition, Me.m_CodeBox.RTF.Text, Me.SearchText, CompareMethod.Text)
            End If

            If ThisPosition <> 0 Then
                ' InStr returns a 1-based position and Select takes a 0-based index, so a result
                ' of 7 selects from index 6.
                Me.m_CodeBox.RTF.Select(ThisPosition - 1, Me.SearchText.Length)
            Else
                MessageBox.Show("No occurances of """ & Me.SearchText & """ were found", "Finished Find", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            End If
        End If
    End Sub

    Private Sub FindTextUpward()

        ' InStrRev only looks at text ending at or before this 1-based position, which is the last
        ' character before the selection, so the current selection is not found again.
        Me.FindStartPosition = Me.m_CodeBox.RTF.SelectionStart

        ' With the caret at index 0 there is no text before it, and InStrRev does not accept a
        ' start of 0.
        If Me.FindStartPosition <= 0 Then
            MessageBox.Show("No occurances of """ & Me.SearchText & """ were found", "Finished Find", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
        Else
            Dim ThisPosition As Integer

            If Me.chkFindMatchCase.Checked And Me.m_DialogType = DialogTypeValue.Find Or Me.chkReplaceMatchCase.Checked And Me.m_DialogType = DialogTypeValue.Replace Then
                ThisPosition = InStrRev(Me.m_CodeBox.RTF.Text, Me.SearchText, Me.FindStartPosition, CompareMethod.Binary)
            Else
                ThisPosition = InStrRev(Me.m_CodeBox.RTF.Text, Me.SearchText, Me.FindStartPosition, CompareMethod.Text)
            End If

            If ThisPosition <> 0 Then
                Me.m_CodeBox.RTF.Select(ThisPosition - 1, Me.SearchText.Length)
            Else
                MessageBox.Show("No occurances of """ & Me.SearchText & """ were found", "Finished Find", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.DefaultDesktopOnly)
            End If
        End If
    End Sub

    ''' <summary>
    ''' optDown chooses the direction. Either way the search starts from the current selection, not
    ''' from where the last search stopped.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFind.Click

        If Me.optDown.Checked Then
            Me.FindTextDownward()

        Else
            Me.FindTextUpward()
        End If

    End Sub

    Private Sub cmdCancelFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelFind.Click
        Me.Close()
    End Sub

    Private Sub txtFind_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFind.TextChanged
        ' Because the button is disabled for empty text, no search starts from it with an empty
        ' SearchText.
        Me.cmdFind.Enabled = Not (Me.txtFind.Text = "")
        Me.SearchText = Me.txtFind.Text
    End Sub

#End Region

#Region "Replace Capabilities"

    Private Sub txtFindWhat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFindWhat.TextChanged
        Me.cmdReplaceFind.Enabled = Not (Me.txtFindWhat.Text = "")
        Me.SearchText = Me.txtFindWhat.Text
    End Sub

    ''' <summary>
    ''' Same routing as cmdFind_Click, using this panel's own direction option.
    ''' </summary>
    Private Sub cmdReplaceFind_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplaceFind.Click
        If Me.optReplaceDown.Checked Then
            Me.FindTextDownward()

        Else
            Me.FindTextUpward()
        End If
    End Sub


    Private Sub cmdReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        ' Set the position to replace text
        Dim LastPos As Integer = Me.m_CodeBox.RTF.SelectionStart
        ' This replaces whatever is selected, usually the last match found. Because the
        ' replacement ends up selected, the next downward search resumes after it.
        Me.m_CodeBox.RTF.SelectedText = Me.txtReplace.Text

        ' Recolor the code
        Me.m_CodeBox.RecolorCode()

        ' Reselect the last position
        Me.m_CodeBox.RTF.Select(LastPos, Me.txtReplace.Text.Length)

    End Sub

    ''' <summary>
    ''' Works on the whole text and ignores both the selection and the search direction.
    ''' </summary>
    Private Sub cmdReplaceAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplaceAll.Click
        ' Set the position to replace text
        Dim LastPos As Integer = Me.m_CodeBox.RTF.SelectionStart

        ' Match case picks a binary or a text comparison. A count of -1 replaces every occurrence.
        Me.m_CodeBox.RTF.Text = Replace(Me.m_CodeBox.RTF.Text, Me.txtFindWhat.Text, Me.txtReplace.Text, 1, -1, If(Me.chkReplaceMatchCase.Checked, CompareMethod.Binary, CompareMethod.Text))

        ' Recolor the code
        Me.m_CodeBox.RecolorCode()

        ' Reselect the last position
        Me.m_CodeBox.RTF.SelectionStart = LastPos

    End Sub

    Private Sub cmdCancelReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancelReplace.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both replace buttons stay disabled until some replacement text has been typed.
    ''' </summary>
    Private Sub txtReplace_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReplace.TextChanged
        Me.cmdReplace.Enabled = Not (Me.txtReplace.Text = "")
        Me.cmdReplaceAll.Enabled = Me.cmdReplace.Enabled
    End Sub

#End Region

    Private Sub frmFindReplace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
