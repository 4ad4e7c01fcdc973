' Stand-in for the DHTML Editing control (AxDHTMLEDLib / DHTMLEDLib), a Windows component that
' format.vb hosts as its WYSIWYG editor. Here it is a plain text box: DocumentHTML is its text and
' ExecCommand does the commands format.vb sends on that text.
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

        Public Property DocumentHTML As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        Public Sub ExecCommand(ByVal cmdID As DHTMLEDLib.DHTMLEDITCMDID)
            Select Case cmdID
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_UNDO
                    Undo()
                Case DHTMLEDLib.DHTMLEDITCMDID.DECMD_REDO
                    Redo()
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
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
