<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.linkBlog = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.linkFFmpeg = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.linkMediaInfo = New System.Windows.Forms.LinkLabel
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.linkMediaInfo)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.linkFFmpeg)
        Me.GroupBox8.Controls.Add(Me.linkBlog)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 332)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(385, 201)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(34, 262)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(346, 63)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "If you have any suggestions or complaints" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "feel free to mail me at the given " & _
            "email address" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "or leave a comment on my blog" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'linkBlog
        '
        Me.linkBlog.AutoSize = True
        Me.linkBlog.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkBlog.Location = New System.Drawing.Point(18, 60)
        Me.linkBlog.Name = "linkBlog"
        Me.linkBlog.Size = New System.Drawing.Size(306, 21)
        Me.linkBlog.TabIndex = 56
        Me.linkBlog.TabStop = True
        Me.linkBlog.Tag = "http://pelnotec2008.wordpress.com/"
        Me.linkBlog.Text = "Blog : http://pelnotec2008.wordpress.com/"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(314, 42)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "Written by : ZenroLor [ 24-02-2008 ]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Email : zenrolor_kol@yahoo.co.in" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = Global.MELTEDOR.My.Resources.Resources.AboutMELTEDOR
        Me.PictureBox8.Location = New System.Drawing.Point(141, 14)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 54
        Me.PictureBox8.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Times New Roman", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(112, 212)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(187, 33)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Version 2008.5"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Times New Roman", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(127, 145)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(161, 68)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "MELTEDOR"
        '
        'linkFFmpeg
        '
        Me.linkFFmpeg.AutoSize = True
        Me.linkFFmpeg.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkFFmpeg.Location = New System.Drawing.Point(18, 114)
        Me.linkFFmpeg.Name = "linkFFmpeg"
        Me.linkFFmpeg.Size = New System.Drawing.Size(217, 21)
        Me.linkFFmpeg.TabIndex = 58
        Me.linkFFmpeg.TabStop = True
        Me.linkFFmpeg.Tag = "http://ffmpeg.mplayerhq.hu/"
        Me.linkFFmpeg.Text = "http://ffmpeg.mplayerhq.hu/"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 21)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "FFmpeg homepage :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 142)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 21)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "MediaInfo homepage :"
        '
        'linkMediaInfo
        '
        Me.linkMediaInfo.AutoSize = True
        Me.linkMediaInfo.Font = New System.Drawing.Font("Times New Roman", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkMediaInfo.Location = New System.Drawing.Point(18, 163)
        Me.linkMediaInfo.Name = "linkMediaInfo"
        Me.linkMediaInfo.Size = New System.Drawing.Size(252, 21)
        Me.linkMediaInfo.TabIndex = 60
        Me.linkMediaInfo.TabStop = True
        Me.linkMediaInfo.Tag = "http://mediainfo.sourceforge.net/"
        Me.linkMediaInfo.Text = "http://mediainfo.sourceforge.net/"
        '
        'frmAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 545)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.Text = "About"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents linkBlog As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents linkMediaInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents linkFFmpeg As System.Windows.Forms.LinkLabel
End Class
