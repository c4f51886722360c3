Public Class frmAbout

    ''' <summary>
    ''' Hands the address to the desktop's opener. Mono's Process.Start cannot open an address
    ''' itself, so there the address goes to xdg-open.
    ''' </summary>
    Private Sub OpenAddress(ByVal Address As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", Address)
        Else
            System.Diagnostics.Process.Start(Address)
        End If
    End Sub

    Private Sub linkBlog_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkBlog.LinkClicked

        ' The URL comes from Tag, not Text, because the blog link's text has a "Blog : " prefix.
        ' An unset Tag throws here.
        OpenAddress(linkBlog.Tag.ToString)

    End Sub

   
    Private Sub linkFFmpeg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkFFmpeg.LinkClicked
        OpenAddress(linkFFmpeg.Tag.ToString)
    End Sub

    Private Sub linkMediaInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkMediaInfo.LinkClicked
        OpenAddress(linkMediaInfo.Tag.ToString)
    End Sub
End Class
