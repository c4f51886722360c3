Public Class frmAdvancedOptions
    Private Sub chkMultithreading_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMultithreading.CheckedChanged
        ' The designer starts both controls disabled; only this handler enables them.
        If chkMultithreading.Checked = True Then
            cmbThreads.Enabled = True
            lblThreads.Enabled = True
        Else
            cmbThreads.Enabled = False
            lblThreads.Enabled = False
        End If

        My.Settings.Multithread = chkMultithreading.Checked
        ' Also saved here, because combo text typed by hand raises no SelectedIndexChanged. Text that
        ' is no number leaves the saved count as it was.
        If IsNumeric(cmbThreads.Text) Then My.Settings.Threads = CInt(Int(cmbThreads.Text))
        My.Settings.Save()
    End Sub

    Private Sub cmdAdvanced_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdvanced.Click
        frmLAME_Advanced.ShowDialog()
    End Sub

    Private Sub cmbThreads_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbThreads.SelectedIndexChanged
        ' Fires only when a list item from 0 to 5 is picked.
        My.Settings.Threads = CInt(Int(cmbThreads.Text))
        My.Settings.Save()
    End Sub
End Class
