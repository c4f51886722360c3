''' <summary>
''' Holds the queue list and the info panel. frmMain re-parents pDouble and lvFiles into its own
''' window, so this form itself is never shown.
''' </summary>
Public Class frmMainSub

    ''' <summary>
    ''' Fits the list and the report to the two halves of the split panel.
    ''' </summary>
    Public Sub ResizePanels()
        lvFiles.Bounds = pDouble.Panel1.ClientRectangle
        txtInfo.Bounds = pDouble.Panel2.ClientRectangle
    End Sub

    Private Sub pDouble_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pDouble.Resize, pDouble.SplitterMoved
        If lvFiles.Parent Is pDouble.Panel1 Then ResizePanels()
    End Sub

    Private Sub lvFiles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvFiles.SelectedIndexChanged
        If lvFiles.SelectedIndices.Count > 0 Then frmMain.showFileInfo(-1)
    End Sub

    ''' <summary>
    ''' A red row shows its warnings in the main window's balloon; any other row has none.
    ''' </summary>
    Private Sub lvFiles_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles lvFiles.ItemMouseHover
        frmMain.ttInfo.SetToolTip(lvFiles, frmMain.Jobs(e.Item.Index).Warnings.Message)
    End Sub

    Private Sub mnuInfoPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuInfoPanel.Click
        frmMain.ToggleInfoPanel()
        frmMain.resizeForm()
    End Sub
End Class
