''' <summary>
''' Hosts the Format, Video, Audio and Advanced pages, which frmMain_Load re-parents into pPage.
''' The choices stay in those page forms, where frmFormat.SetArgumentString reads them.
''' </summary>
Public Class frmSettings

    Private Sub lstNav_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstNav.SelectedIndexChanged
        For Each Page As Control In pPage.Controls
            Page.Hide()
        Next
        Select Case lstNav.Text
            Case " Format and codecs" : frmFormat.pForm.Show()
            Case " Video options" : frmVideo.pForm.Show()
            Case " Audio options" : frmAudio.pForm.Show()
            Case " Advanced" : frmAdvancedOptions.pForm.Show()
        End Select
    End Sub
End Class
