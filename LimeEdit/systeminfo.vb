''' <summary>
''' Fills a text box with the operating system, computer name, screen size, memory and runtime
''' version when the form loads.
''' </summary>
Public Class systeminfo

    Private Sub systeminfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Memory counts are bytes, integer-divided by 1048576 to give whole MB. For example,
        ' 8589934592 bytes shows as 8192 MB, and any part of a MB is dropped.
        TextBox1.Text = "Operating system: " & My.Computer.Info.OSFullName & vbNewLine & _
            "OS version: " & My.Computer.Info.OSVersion & vbNewLine & _
            "Computer name: " & My.Computer.Name & vbNewLine & _
            "Screen: " & My.Computer.Screen.Bounds.Width & " x " & My.Computer.Screen.Bounds.Height & vbNewLine & _
            "Total memory: " & My.Computer.Info.TotalPhysicalMemory \ 1048576 & " MB" & vbNewLine & _
            "Available memory: " & My.Computer.Info.AvailablePhysicalMemory \ 1048576 & " MB" & vbNewLine & _
            "Runtime version: " & Environment.Version.ToString()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
