Imports System.IO

Public Class publish


    Private Sub publish_Load(ByVal sender As System.Object, _
           ByVal e As System.EventArgs) Handles MyBase.Load
        'If the directory already exists, this method does nothing.
        System.IO.Directory.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects")

        ' TextBox2 is read-only, so only this default and Button3 set it.
        Me.TextBox2.Text = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\LimeEdit Projects"

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Does the name box have text?
        If Me.TextBox1.Text = "" Then
            'No show error
            MsgBox("Please name your project")
        Else
            'Yes
            'Hide and show the few buttons
            Me.TextBox1.Visible = False
            Me.Label1.Visible = False
            Me.Button1.Visible = False
            ' The publish button appears only here, after the name check, so saving always has a
            ' non-empty name.
            Me.btn.Visible = True
            Me.btn1.Visible = True
        End If

    End Sub

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click
        Process.Start("http://www.000webhost.com/AFFILIATE_ID.html")

    End Sub

    Private Sub btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn.Click
        'This is where the code happens
        'Variables
        Dim pathtoopen As String
        ' Builds folder + "\" + name + ".html", e.g. "Docs\LimeEdit Projects" and "home" give
        ' "Docs\LimeEdit Projects\home.html".
        pathtoopen = TextBox2.Text + "\" + TextBox1.Text + ".html" 'path to open

        'Check if path is blank
        If TextBox2.Text = "" Then
            'Yes show error
            MsgBox("Please enter a path")
        Else
            'No
            'SETTING UP FILE
            FileOpen(1, pathtoopen, OpenMode.Output) 'open file

            'Print contents of html to file
            PrintLine(1, Main.TalroZa1.Text)

            ' Closing frees file number 1 so a later publish can open it again.
            FileClose(1)

            ' The form closes whether or not the FTP page opens.
            If CheckBox1.Checked = True Then
                Process.Start("http://www.webeditor.example/ftp/")
                Me.Close()
            Else
                'Dont open FTP
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Using myOpenDialog As New OpenFileDialog

            'Set up attributes for the Open dialogbox.

            myOpenDialog.DefaultExt = "html"
            myOpenDialog.Filter = "All Files|*.*"

            'Show Open dialog. 
            myOpenDialog.FileName = TextBox1.Text
            If myOpenDialog.ShowDialog() <> DialogResult.OK Then Exit Sub   ' Show the dialog.
            ' The chosen file's folder replaces the one in TextBox2, which the save step uses as its base path.
            TextBox2.Text = Path.GetDirectoryName(myOpenDialog.FileName)
        End Using

    End Sub
End Class
