' Stand-in for LimePaint.exe, the separate paint program that the installed product keeps beside
' LimeEdit.exe and that View > LimePaint starts. This repository does not hold it: this window only
' says that it stands in for it.
Imports System.Windows.Forms

Module LimePaint
    Sub Main()
        Dim Window As New Form With {.Text = "LimePaint"}
        Window.Controls.Add(New Label With {.Text = "LimePaint stand-in: the paint program is not part of this build.", .Dock = DockStyle.Fill})
        Application.Run(Window)
    End Sub
End Module
