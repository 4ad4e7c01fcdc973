''' <summary>
''' Downloads an update archive to a path the user picks and reports the outcome in message boxes.
''' On load, the form reads its own executable into a string and splits it at the marker text. It
''' then shows the save dialog and starts an asynchronous download. The completion handler sorts the
''' result into cancelled, failed or finished. A cancelled dialog closes the form, and an error
''' while starting the download ends the whole program.
''' </summary>
Public Class Form1
    Private Const FileSplit As String = "@@Tutorial@@"
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FileOpen(1, Application.ExecutablePath, _
        OpenMode.Binary, OpenAccess.Read)
        ' Sizing the string to the file's length lets FileGet read the whole executable in one
        ' call.
        Dim strContents As String = Space(CInt(LOF(1)))
        FileGet(1, strContents)
        FileClose(1)
        Dim str() As String
        str = Split(strContents, FileSplit)
        Try
            Dim wcDownload As System.Net.WebClient
            wcDownload = New System.Net.WebClient

            AddHandler wcDownload.DownloadProgressChanged, AddressOf OnDownloadProgressChanged
            AddHandler wcDownload.DownloadFileCompleted, AddressOf OnFileDownloadCompleted
            ' The result is kept in the form's own DialogResult property, which the check below
            ' reads back.
            DialogResult = SaveFileDialog1.ShowDialog
            Dim url As New Uri("http://www.updates.example/LimeEdit3.1Setup.zip")
            If DialogResult = Windows.Forms.DialogResult.OK Then
                wcDownload.DownloadFileAsync(url, SaveFileDialog1.FileName)
            Else
                MsgBox("Update Cancelled", MsgBoxStyle.Critical)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox("Error, Try Again Later")
            End
        End Try

    End Sub
    Private Sub OnDownloadProgressChanged(ByVal sender As Object, ByVal e As Net.DownloadProgressChangedEventArgs)
    End Sub
    Private Sub OnFileDownloadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)
        ' Cancellation is tested first, so a cancelled download is reported only as cancelled.
        If e.Cancelled Then
            MsgBox("Update Cancelled", MsgBoxStyle.Critical)
        ElseIf e.Error IsNot Nothing Then
            MsgBox("Error, Try Again Later")
        Else
            MsgBox("Update Successfull, to install update please follow the steps below" + vbNewLine + vbNewLine + "1)Extract Files" + vbNewLine + "2)Close LimeEdit(In taskbar, rightclick)" + vbNewLine + "3)Run Setup" + vbNewLine + "4)Start LimeEdit :D")
            ' The form closes only on success; after a cancel or error it stays open.
            Me.Close()
        End If
    End Sub
End Class
