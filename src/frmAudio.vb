''' <summary>
''' Turns the audio settings controls into displayed values and keeps dependent controls enabled or
''' disabled to match their switches. Scrolling the volume trackbar writes a scaled raw value to
''' txtAudio_Volume and an even-numbered percentage to txtAudio_Volume_Percent, both worked out
''' through the shared integer K. Scrolling the bitrate trackbar looks up frmFormat.Codec_Audio on
''' every scroll and maps the trackbar position to a bitrate label from the table for that codec.
''' The check box and option button handlers only set the Enabled state of the controls they govern.
''' </summary>
Public Class frmAudio
    ''' <summary>
    ''' Scratch integer that holds the scaled volume and then the percentage; it is reassigned
    ''' before each read, so no value carries over between scrolls.
    ''' </summary>
    Dim K As Integer

    Private Sub trbAudio_Volume_Scroll(sender As System.Object, e As System.EventArgs) Handles trbAudio_Volume.Scroll
        ' Assigning the Double product to an Integer rounds it; for example, position 7 gives
        ' 179.2, stored as 179, and position 10 gives 256.
        K = 25.6 * trbAudio_Volume.Value
        txtAudio_Volume.Text = K
        ' The scaled value is read back from the text box and multiplied by 0.390625 (100/256),
        ' then truncated, so 179 becomes 69.92 and then 69.
        K = Int(Int(txtAudio_Volume.Text) * 0.390625)
        ' An odd percentage is raised to the next even number, so 69 shows as 70%, while 256 gives
        ' exactly 100 and is left as it is.
        If K Mod 2 <> 0 Then
            K += 1
        End If
        txtAudio_Volume_Percent.Text = K & "%"
    End Sub

    Private Sub optAudio_SamplingRate_Change_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optAudio_SamplingRate_Change.CheckedChanged
        ' The sampling rate combo is editable only while this option is checked and is disabled
        ' again as soon as it is cleared.
        If optAudio_SamplingRate_Change.Checked = True Then
            cmbAudio_SamplingRate.Enabled = True
        Else
            cmbAudio_SamplingRate.Enabled = False
        End If
    End Sub

    Private Sub chkAudio_Volume_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkAudio_Volume.CheckedChanged
        ' Only the percentage box and the trackbar follow this check box; txtAudio_Volume keeps
        ' its state whatever the check box says.
        If chkAudio_Volume.Checked = True Then
            txtAudio_Volume_Percent.Enabled = True
            trbAudio_Volume.Enabled = True
        Else
            txtAudio_Volume_Percent.Enabled = False
            trbAudio_Volume.Enabled = False
        End If
    End Sub

    Private Sub trbAudio_Bitrate_Scroll(sender As System.Object, e As System.EventArgs) Handles trbAudio_Bitrate.Scroll
        ' The codec name chosen on frmFormat selects the table, and it is read again on every
        ' scroll, so a codec change takes effect on the next move.
        Select Case frmFormat.Codec_Audio
            Case "libamr_nb"
                ' A position that has no case here leaves the previous bitrate text unchanged
                ' rather than clearing it.
                Select Case trbAudio_Bitrate.Value
                    Case 1
                        txtAudio_Bitrate.Text = "4.75 kbps"
                    Case 2
                        txtAudio_Bitrate.Text = "5.15 kbps"
                    Case 3
                        txtAudio_Bitrate.Text = "5.90 kbps"
                    Case 4
                        txtAudio_Bitrate.Text = "6.70 kbps"
                    Case 5
                        txtAudio_Bitrate.Text = "7.40 kbps"
                    Case 6
                        txtAudio_Bitrate.Text = "7.95 kbps"
                    Case 7
                        txtAudio_Bitrate.Text = "10.20 kbps"
                    Case 8
                        txtAudio_Bitrate.Text = "12.20 kbps"
                End Select
            Case "libamr_wb"
                Select Case trbAudio_Bitrate.Value
                    Case 1
                        txtAudio_Bitrate.Text = "6.60 kbps"
                    Case 2
                        txtAudio_Bitrate.Text = "8.85 kbps"
                    Case 3
                        txtAudio_Bitrate.Text = "12.65 kbps"
                    Case 4
                        txtAudio_Bitrate.Text = "14.25 kbps"
                    Case 5
                        txtAudio_Bitrate.Text = "15.85 kbps"
                    Case 6
                        txtAudio_Bitrate.Text = "18.25 kbps"
                    Case 7
                        txtAudio_Bitrate.Text = "19.85 kbps"
                    Case 8
                        txtAudio_Bitrate.Text = "23.05 kbps"
                    Case 9
                        txtAudio_Bitrate.Text = "23.85 kbps"
                End Select
            Case "libfaac"
                ' For libfaac no table is used: the position itself is shown as the kbps value, so
                ' position 128 reads "128 kbps".
                txtAudio_Bitrate.Text = trbAudio_Bitrate.Value & " kbps"
            Case "ac3"
                Select Case trbAudio_Bitrate.Value
                    Case 1
                        txtAudio_Bitrate.Text = "32 kbps"
                    Case 2
                        txtAudio_Bitrate.Text = "40 kbps"
                    Case 3
                        txtAudio_Bitrate.Text = "48 kbps"
                    Case 4
                        txtAudio_Bitrate.Text = "56 kbps"
                    Case 5
                        txtAudio_Bitrate.Text = "64 kbps"
                    Case 6
                        txtAudio_Bitrate.Text = "80 kbps"
                    Case 7
                        txtAudio_Bitrate.Text = "96 kbps"
                    Case 8
                        txtAudio_Bitrate.Text = "112 kbps"
                    Case 9
                        txtAudio_Bitrate.Text = "128 kbps"
                    Case 10
                        txtAudio_Bitrate.Text = "160 kbps"
                    Case 11
                        txtAudio_Bitrate.Text = "192 kbps"
                    Case 12
                        txtAudio_Bitrate.Text = "224 kbps"
                    Case 13
                        txtAudio_Bitrate.Text = "256 kbps"
                    Case 14
                        txtAudio_Bitrate.Text = "320 kbps"
                    Case 15
                        txtAudio_Bitrate.Text = "448 kbps"
                End Select
            Case Else
                ' Any other codec uses the ac3 steps without the 448 kbps entry, so position 15 or
                ' above leaves the old text in place.
                Select Case trbAudio_Bitrate.Value
                    Case 1
                        txtAudio_Bitrate.Text = "32 kbps"
                    Case 2
                        txtAudio_Bitrate.Text = "40 kbps"
                    Case 3
                        txtAudio_Bitrate.Text = "48 kbps"
                    Case 4
                        txtAudio_Bitrate.Text = "56 kbps"
                    Case 5
                        txtAudio_Bitrate.Text = "64 kbps"
                    Case 6
                        txtAudio_Bitrate.Text = "80 kbps"
                    Case 7
                        txtAudio_Bitrate.Text = "96 kbps"
                    Case 8
                        txtAudio_Bitrate.Text = "112 kbps"
                    Case 9
                        txtAudio_Bitrate.Text = "128 kbps"
                    Case 10
                        txtAudio_Bitrate.Text = "160 kbps"
                    Case 11
                        txtAudio_Bitrate.Text = "192 kbps"
                    Case 12
                        txtAudio_Bitrate.Text = "224 kbps"
                    Case 13
                        txtAudio_Bitrate.Text = "256 kbps"
                    Case 14
                        txtAudio_Bitrate.Text = "320 kbps"
                End Select
        End Select
    End Sub
End Class
