''' <summary>
''' Dialog that inserts an embedded media player object for one audio file into Main.TalroZa1.
''' </summary>
Public Class audioimport

    ''' <summary>
    ''' Cancel closes the dialog without inserting anything into Main.TalroZa1.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On each tick, a checked Control box forces AutoStart off and disables it. The visible-player
    ''' branches in Button2_Click therefore always emit AutoStart false. Unchecking Control
    ''' re-enables the box but leaves it unchecked.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Control.Checked = True Then
            AutoStart.Checked = False
            AutoStart.Enabled = False
        Else
            AutoStart.Enabled = True
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The file name is reset to this suggestion before every browse, so a previously chosen
        ' path is not offered again.
        OpenFileDialog1.FileName = "AudioFile"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' A cancelled browse leaves TextBox1 unchanged. A typed path is accepted too, and
            ' nothing checks that the file exists.
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Only an empty path is rejected. The path goes into the URL parameter, its apostrophes as &#39;.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If TextBox1.Text = "" Then

            MsgBox("Please specify a Audio file")
            Exit Sub

        Else
            ' An apostrophe would end the quoted VALUE, so it is written as &#39;.
            Dim AudioPath As String = Replace(TextBox1.Text, "'", "&#39;")

            ' LoopAudio sets only PlayCount (9999 when checked, 1 otherwise). Control then picks a
            ' visible 200x40 player with uiMode mini. Otherwise a hidden 0x0 player with uiMode
            ' none is built, with AutoStart taken from its checkbox. For example, with LoopAudio
            ' on, Control off and AutoStart on, the result is width 0, AutoStart true and
            ' PlayCount 9999.
            If LoopAudio.Checked = True Then

                If Control.Checked = True Then
                    ' Assigning SelectedText puts the markup where the current selection or caret
                    ' is in Main.TalroZa1, rather than appending it.
                    Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='200' height='40'  style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='false'><PARAM name='uiMode' value='mini'><PARAM name='PlayCount' value='9999'></OBJECT>"
                Else
                    If AutoStart.Checked = True Then

                        ' This hidden player starts playing on its own, because it has no visible
                        ' controls.
                        Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='0' height='0' style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='true'><PARAM name='uiMode' value='none'><PARAM name='PlayCount' value='9999'></OBJECT>"
                    Else
                        ' This hidden player is neither auto-started nor shown, so nothing plays
                        ' it unless page script drives the object with id AUDIO.
                        Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='0' height='0' style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='false'><PARAM name='uiMode' value='none'><PARAM name='PlayCount' value='9999'></OBJECT>"
                    End If
                End If


            Else
                If Control.Checked = True Then
                    ' This branch matches the looping visible player except that PlayCount is 1,
                    ' so the clip plays once.
                    Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='200' height='40'  style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='false'><PARAM name='uiMode' value='mini'><PARAM name='PlayCount' value='1'></OBJECT>"
                Else
                    If AutoStart.Checked = True Then

                        Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='0' height='0' style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='true'><PARAM name='uiMode' value='none'><PARAM name='PlayCount' value='1'></OBJECT>"
                    Else
                        Main.TalroZa1.SelectedText = "<OBJECT id='AUDIO' width='0' height='0' style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='" & AudioPath & "'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='false'><PARAM name='uiMode' value='none'><PARAM name='PlayCount' value='1'></OBJECT>"
                    End If
                End If


            End If


        End If
        ' An empty path has left above, so the dialog stays open to correct it.
        Me.Close()

    End Sub
    ''' <summary>
    ''' HTML inserts a fixed 320x240 object with id VIDEO. Its URL value is a placeholder, and it
    ''' has AutoStart True, no UI and PlayCount 9999. No path from TextBox1 is used.
    ''' </summary>
    Private Sub HTML()

        Main.TalroZa1.SelectedText = "<OBJECT id='VIDEO' width='320' height='240' style='position:absolute; left:0;top:0;' CLASSID='CLSID:6BF52A52-394A-11d3-B153-00C04F79FAA6' type='application/x-oleobject'><PARAM NAME='URL' VALUE='your file or url'><PARAM NAME='SendPlayStateChangeEvents' VALUE='True'><PARAM NAME='AutoStart' VALUE='True'><PARAM name='uiMode' value='none'><PARAM name='PlayCount' value='9999'></OBJECT>"
    End Sub

End Class
