' Stand-in for the DHTML Editing control (AxDHTMLEDLib / DHTMLEDLib), a Windows component that
' format.vb hosts as its WYSIWYG editor. Here it is a plain text box: DocumentHTML is its text and
' ExecCommand does the commands format.vb sends on that text. Undo and Redo are the stand-in's own:
' Mono's RichTextBox Undo loses or garbles the text.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DHTMLEDLib
    Public Enum DHTMLEDITCMDID
        DECMD_UNDO
        DECMD_REDO
        DECMD_COPY
        DECMD_CUT
        DECMD_PASTE
        DECMD_SELECTALL
        DECMD_BOLD
        DECMD_ITALIC
        DECMD_UNDERLINE
        DECMD_IMAGE
    End Enum
End Namespace

Namespace AxDHTMLEDLib
    Public Class AxDHTMLEdit
        Inherits RichTextBox
        Implements ISupportInitialize

        Public Sub New()
            Multiline = True
            ScrollBars = RichTextBoxScrollBars.Both
        End Sub

        <Browsable(False)> Public Property OcxState As AxHost.State

        ' The text before each change (a command or typing), and the undone ones for Redo.
        Private ReadOnly Undone As New Stack(Of String), Redone As New Stack(Of String)
        Private Last As String = ""
        Private InCommand As Boolean

        Public Property DocumentHTML As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
                ' A new document starts with no history.
                Undone.Clear()
                Redone.Clear()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not InCommand Then Keep(Last)
            Last = Text
            MyBase.OnTextChanged(e)
        End Sub

        Private Sub Keep(ByVal Before As String)
            If Before = Text Then Return
            Undone.Push(Before)
            Redone.Clear()
        End Sub

        Private Sub Restore(ByVal Taken As Stack(Of String), ByVal Given As Stack(Of String))
            If Taken.Count = 0 Then Return
            Given.Push(Text)
            Text = Taken.Pop()
        End Sub

        Public Sub ExecCommand(ByVal cmdID As DHTMLEDLib.DHTMLEDITCMDID)
            Dim Before As String = Text
            InCommand = True
            Select Case cmdID
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO
                    Restore(Undone, Redone)
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO
                    Restore(Redone, Undone)
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_COPY
                    Copy()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_CUT
                    Cut()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_PASTE
                    Paste()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_SELECTALL
                    SelectAll()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_BOLD
                    SelectedText = "<B>" & SelectedText & "</B>"
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_ITALIC
                    SelectedText = "<I>" & SelectedText & "</I>"
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDERLINE
                    SelectedText = "<U>" & SelectedText & "</U>"
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_IMAGE
                    SelectedText = "<IMG src=''>"
            End Select
            InCommand = False
            If cmdID <> DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO AndAlso cmdID <> DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO Then Keep(Before)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
