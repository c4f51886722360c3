Public Class frmAbout

    Private Sub linkBlog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkBlog.LinkClicked

        ' The URL comes from Tag, not Text, because the blog link's text has a "Blog : " prefix.
        ' An unset Tag throws here.
        System.Diagnostics.Process.Start(linkBlog.Tag.ToString)

    End Sub

   
    Private Sub linkFFmpeg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkFFmpeg.LinkClicked
        System.Diagnostics.Process.Start(linkFFmpeg.Tag.ToString)
    End Sub

    Private Sub linkMediaInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMediaInfo.LinkClicked
        System.Diagnostics.Process.Start(linkMediaInfo.Tag.ToString)
    End Sub
End Class
