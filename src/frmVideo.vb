''' <summary>
''' Keeps each combo box enabled only while its matching option button is checked, and mirrors the
''' quality-scale slider's position into its text box.
''' </summary>
Public Class frmVideo

    ''' <summary>
    ''' CheckedChanged also fires on uncheck, so choosing another option in the same group disables
    ''' the combo again; the framerate and aspect handlers follow the same pattern.
    ''' </summary>
    Private Sub optVideo_Resolution_Change_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVideo_Resolution_Change.CheckedChanged
        If Me.optVideo_Resolution_Change.Checked Then
            Me.cmbVideo_Resolution.Enabled = True
        Else
            Me.cmbVideo_Resolution.Enabled = False
        End If
    End Sub

    Private Sub optVideo_Framerate_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVideo_Framerate_Other.CheckedChanged
        If Me.optVideo_Framerate_Other.Checked Then
            Me.cmbVideo_Framerate.Enabled = True
        Else
            Me.cmbVideo_Framerate.Enabled = False
        End If
    End Sub

    Private Sub optVideo_Aspect_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optVideo_Aspect_Other.CheckedChanged
        If Me.optVideo_Aspect_Other.Checked Then
            Me.cmbVideo_Aspect.Enabled = True
        Else
            Me.cmbVideo_Aspect.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Scroll fires only when the user moves the slider, so setting Value in code leaves the text
    ''' box unchanged.
    ''' </summary>
    Private Sub trbVideo_QScale_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trbVideo_QScale.Scroll
        ' The Integer value converts implicitly to text, so position 5 shows "5".
        Me.txtVideo_QScale.Text = Me.trbVideo_QScale.Value
    End Sub

End Class
