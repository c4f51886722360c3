<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFormat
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
        Me.pForm = New System.Windows.Forms.FlowLayoutPanel
        Me.grpFormat = New System.Windows.Forms.GroupBox
        Me.cmbExtension = New System.Windows.Forms.ComboBox
        Me.cmbFormat = New System.Windows.Forms.ComboBox
        Me.grpAudio = New System.Windows.Forms.GroupBox
        Me.optAudio_Convert = New System.Windows.Forms.RadioButton
        Me.cmbExtAudioAll = New System.Windows.Forms.ComboBox
        Me.optAudio_Copy = New System.Windows.Forms.RadioButton
        Me.cmbAudioAll = New System.Windows.Forms.ComboBox
        Me.optAudio_Disable = New System.Windows.Forms.RadioButton
        Me.lblCodecA = New System.Windows.Forms.Label
        Me.cmbAudio_Codec = New System.Windows.Forms.ComboBox
        Me.cmbVideoAll = New System.Windows.Forms.ComboBox
        Me.cmbExtVideoAll = New System.Windows.Forms.ComboBox
        Me.grpVideo = New System.Windows.Forms.GroupBox
        Me.cmbSizeAll = New System.Windows.Forms.ComboBox
        Me.optVideo_Convert = New System.Windows.Forms.RadioButton
        Me.optVideo_Copy = New System.Windows.Forms.RadioButton
        Me.optVideo_Disable = New System.Windows.Forms.RadioButton
        Me.cmbFrequencyAll = New System.Windows.Forms.ComboBox
        Me.cmbVideo_Codec = New System.Windows.Forms.ComboBox
        Me.cmbFramerateAll = New System.Windows.Forms.ComboBox
        Me.lblCodecV = New System.Windows.Forms.Label
        Me.pForm.SuspendLayout()
        Me.grpFormat.SuspendLayout()
        Me.grpAudio.SuspendLayout()
        Me.grpVideo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.grpFormat)
        Me.pForm.Controls.Add(Me.grpAudio)
        Me.pForm.Controls.Add(Me.grpVideo)
        Me.pForm.Location = New System.Drawing.Point(10, 0)
        Me.pForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 420)
        Me.pForm.TabIndex = 66
        '
        'grpFormat
        '
        Me.grpFormat.Controls.Add(Me.cmbExtension)
        Me.grpFormat.Controls.Add(Me.cmbFormat)
        Me.grpFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFormat.Location = New System.Drawing.Point(0, 0)
        Me.grpFormat.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpFormat.Size = New System.Drawing.Size(420, 66)
        Me.grpFormat.TabIndex = 40
        Me.grpFormat.TabStop = False
        Me.grpFormat.Text = "Format and extension for the converted files"
        '
        'cmbExtension
        '
        Me.cmbExtension.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExtension.FormattingEnabled = True
        Me.cmbExtension.Items.AddRange(New Object() {"No Change", "11025", "12000", "16000", "22050", "24000", "32000", "44100", "48000"})
        Me.cmbExtension.Location = New System.Drawing.Point(336, 26)
        Me.cmbExtension.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbExtension.Name = "cmbExtension"
        Me.cmbExtension.Size = New System.Drawing.Size(68, 24)
        Me.cmbExtension.TabIndex = 38
        Me.cmbExtension.Text = "mp4"
        '
        'cmbFormat
        '
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Items.AddRange(New Object() {"3GPP ( 3GP )", "3GPP2 ( 3G2 )", "Audio Video Interleave ( AVI )", "Advanced Systems Format ( ASF )", "Windows Media Format ( WMV )", "MPEG-4 ( MP4 )", "Quicktime ( MOV )", "MPEG-1 PS ( MPG )", "MPEG-2 TS ( MPG )", "MPEG-2 PS ( MPG )", "Matroska ( MKV )", "Ogg Format ( OGG )", "Real Media Format ( RM )", "Flash Video ( FLV )", "Shockwave Flash ( SWF )", "Digital Video Format ( DV )", "Video CD Format", "Super Video CD Format", "DVD Format", "Raw Video Format", "Dolby Digital Audio ( AC3 )", "MPEG Layer 2 Audio ( MP2 )", "MPEG Layer 3 Audio ( MP3 )", "MPEG-4 Audio ( MP4 )", "Advanced Audio Coding ( AAC )", "Audio Interchange File Format ( AIFF )", "Free Lossless Audio Codec Format ( FLAC )", "Ogg Vorbis Audio ( OGG )", "Real Media Audio ( RA )", "Windows Media Audio ( WMA )", "Waveform Audio ( WAV )", "Adaptive Multi-Rate Audio ( AMR )", "PCM Audio ( PCM )"})
        Me.cmbFormat.Location = New System.Drawing.Point(13, 26)
        Me.cmbFormat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFormat.MaxDropDownItems = 35
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(316, 24)
        Me.cmbFormat.TabIndex = 29
        '
        'grpAudio
        '
        Me.grpAudio.Controls.Add(Me.optAudio_Convert)
        Me.grpAudio.Controls.Add(Me.cmbExtAudioAll)
        Me.grpAudio.Controls.Add(Me.optAudio_Copy)
        Me.grpAudio.Controls.Add(Me.cmbAudioAll)
        Me.grpAudio.Controls.Add(Me.optAudio_Disable)
        Me.grpAudio.Controls.Add(Me.lblCodecA)
        Me.grpAudio.Controls.Add(Me.cmbAudio_Codec)
        Me.grpAudio.Controls.Add(Me.cmbVideoAll)
        Me.grpAudio.Controls.Add(Me.cmbExtVideoAll)
        Me.grpAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAudio.Location = New System.Drawing.Point(0, 70)
        Me.grpAudio.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.grpAudio.Name = "grpAudio"
        Me.grpAudio.Size = New System.Drawing.Size(420, 160)
        Me.grpAudio.TabIndex = 37
        Me.grpAudio.TabStop = False
        Me.grpAudio.Text = "Audio"
        '
        'optAudio_Convert
        '
        Me.optAudio_Convert.AutoSize = True
        Me.optAudio_Convert.Checked = True
        Me.optAudio_Convert.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_Convert.Location = New System.Drawing.Point(17, 82)
        Me.optAudio_Convert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_Convert.Name = "optAudio_Convert"
        Me.optAudio_Convert.Size = New System.Drawing.Size(130, 21)
        Me.optAudio_Convert.TabIndex = 39
        Me.optAudio_Convert.TabStop = True
        Me.optAudio_Convert.Text = "Change format"
        Me.optAudio_Convert.UseVisualStyleBackColor = True
        '
        'cmbExtAudioAll
        '
        Me.cmbExtAudioAll.FormattingEnabled = True
        Me.cmbExtAudioAll.Items.AddRange(New Object() {"mp2", "mp3", "mp4", "aac", "flac", "aiff", "aif", "ogg", "wma", "wav", "pcm", "amr", "anb", "awb"})
        Me.cmbExtAudioAll.Location = New System.Drawing.Point(228, 18)
        Me.cmbExtAudioAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbExtAudioAll.Name = "cmbExtAudioAll"
        Me.cmbExtAudioAll.Size = New System.Drawing.Size(25, 24)
        Me.cmbExtAudioAll.TabIndex = 47
        Me.cmbExtAudioAll.Visible = False
        '
        'optAudio_Copy
        '
        Me.optAudio_Copy.AutoSize = True
        Me.optAudio_Copy.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_Copy.Location = New System.Drawing.Point(17, 55)
        Me.optAudio_Copy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_Copy.Name = "optAudio_Copy"
        Me.optAudio_Copy.Size = New System.Drawing.Size(157, 21)
        Me.optAudio_Copy.TabIndex = 38
        Me.optAudio_Copy.Text = "Copy ( No change )"
        Me.optAudio_Copy.UseVisualStyleBackColor = True
        '
        'cmbAudioAll
        '
        Me.cmbAudioAll.FormattingEnabled = True
        Me.cmbAudioAll.Items.AddRange(New Object() {"AC3", "MP2", "MP3 ( LAME )", "AAC ( FAAC )", "FLAC", "OGG Vorbis", "WMA 7 ( WMAV1 )", "WMA 8 ( WMAV2 )", "PCM_s16le", "PCM_u8", "AMR Narrowband", "AMR Wideband"})
        Me.cmbAudioAll.Location = New System.Drawing.Point(229, 46)
        Me.cmbAudioAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbAudioAll.Name = "cmbAudioAll"
        Me.cmbAudioAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbAudioAll.TabIndex = 40
        Me.cmbAudioAll.Visible = False
        '
        'optAudio_Disable
        '
        Me.optAudio_Disable.AutoSize = True
        Me.optAudio_Disable.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_Disable.Location = New System.Drawing.Point(17, 28)
        Me.optAudio_Disable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_Disable.Name = "optAudio_Disable"
        Me.optAudio_Disable.Size = New System.Drawing.Size(161, 21)
        Me.optAudio_Disable.TabIndex = 37
        Me.optAudio_Disable.Text = "Disable ( No audio )"
        Me.optAudio_Disable.UseVisualStyleBackColor = True
        '
        'lblCodecA
        '
        Me.lblCodecA.AutoSize = True
        Me.lblCodecA.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodecA.Location = New System.Drawing.Point(35, 124)
        Me.lblCodecA.Name = "lblCodecA"
        Me.lblCodecA.Size = New System.Drawing.Size(51, 17)
        Me.lblCodecA.TabIndex = 18
        Me.lblCodecA.Text = "Codec"
        '
        'cmbAudio_Codec
        '
        Me.cmbAudio_Codec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAudio_Codec.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAudio_Codec.FormattingEnabled = True
        Me.cmbAudio_Codec.Location = New System.Drawing.Point(101, 119)
        Me.cmbAudio_Codec.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbAudio_Codec.MaxDropDownItems = 25
        Me.cmbAudio_Codec.Name = "cmbAudio_Codec"
        Me.cmbAudio_Codec.Size = New System.Drawing.Size(216, 24)
        Me.cmbAudio_Codec.TabIndex = 17
        '
        'cmbVideoAll
        '
        Me.cmbVideoAll.FormattingEnabled = True
        Me.cmbVideoAll.Items.AddRange(New Object() {"MPEG-1", "MPEG-2", "MPEG-4", "XVID", "H264", "MSMPEG-4", "MSMPEG-4 V1", "MSMPEG-4 V2", "H261", "H263", "H263+", "WMV 7 ( WMV1 )", "WMV 8 ( WMV2 )", "ASV1 ( Asus Video 1 )", "ASV2 ( Asus Video 2 )", "RV10 ( Real Video 1.0 )", "RV20 ( Real Video 2.0 )", "FLV ( Flash Video )", "JPEGLS", "MJPEG", "Theora", "Sorenson 1", "HuffYUV", "FFHuff", "FFV1"})
        Me.cmbVideoAll.Location = New System.Drawing.Point(199, 46)
        Me.cmbVideoAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbVideoAll.Name = "cmbVideoAll"
        Me.cmbVideoAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbVideoAll.TabIndex = 39
        Me.cmbVideoAll.Visible = False
        '
        'cmbExtVideoAll
        '
        Me.cmbExtVideoAll.FormattingEnabled = True
        Me.cmbExtVideoAll.Items.AddRange(New Object() {"m1v", "m2v", "m4v", "h261", "h263", "h264"})
        Me.cmbExtVideoAll.Location = New System.Drawing.Point(199, 18)
        Me.cmbExtVideoAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbExtVideoAll.Name = "cmbExtVideoAll"
        Me.cmbExtVideoAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbExtVideoAll.TabIndex = 46
        Me.cmbExtVideoAll.Visible = False
        '
        'grpVideo
        '
        Me.grpVideo.Controls.Add(Me.cmbSizeAll)
        Me.grpVideo.Controls.Add(Me.optVideo_Convert)
        Me.grpVideo.Controls.Add(Me.optVideo_Copy)
        Me.grpVideo.Controls.Add(Me.optVideo_Disable)
        Me.grpVideo.Controls.Add(Me.cmbFrequencyAll)
        Me.grpVideo.Controls.Add(Me.cmbVideo_Codec)
        Me.grpVideo.Controls.Add(Me.cmbFramerateAll)
        Me.grpVideo.Controls.Add(Me.lblCodecV)
        Me.grpVideo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVideo.Location = New System.Drawing.Point(0, 234)
        Me.grpVideo.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.grpVideo.Name = "grpVideo"
        Me.grpVideo.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpVideo.Size = New System.Drawing.Size(420, 160)
        Me.grpVideo.TabIndex = 36
        Me.grpVideo.TabStop = False
        Me.grpVideo.Text = "Video"
        '
        'cmbSizeAll
        '
        Me.cmbSizeAll.FormattingEnabled = True
        Me.cmbSizeAll.Items.AddRange(New Object() {"128x96", "160x120", "176x144", "320x200", "320x240", "352x240", "352x288", "384x288", "480x272", "480x576", "640x368", "640x480", "704x480", "704x576", "800x600", "852x480", "1024x768", "1280x720", "1280x1024", "1366x768", "1600x1024", "1600x1200", "1920x1080", "1920x1200", "2048x1536", "2560x1600", "2560x2048", "3200x2048", "3840x2400", "5120x4096", "6400x4096", "7680x4800"})
        Me.cmbSizeAll.Location = New System.Drawing.Point(215, 27)
        Me.cmbSizeAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbSizeAll.Name = "cmbSizeAll"
        Me.cmbSizeAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbSizeAll.TabIndex = 46
        Me.cmbSizeAll.Visible = False
        '
        'optVideo_Convert
        '
        Me.optVideo_Convert.AutoSize = True
        Me.optVideo_Convert.Checked = True
        Me.optVideo_Convert.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Convert.Location = New System.Drawing.Point(17, 81)
        Me.optVideo_Convert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Convert.Name = "optVideo_Convert"
        Me.optVideo_Convert.Size = New System.Drawing.Size(130, 21)
        Me.optVideo_Convert.TabIndex = 42
        Me.optVideo_Convert.TabStop = True
        Me.optVideo_Convert.Text = "Change format"
        Me.optVideo_Convert.UseVisualStyleBackColor = True
        '
        'optVideo_Copy
        '
        Me.optVideo_Copy.AutoSize = True
        Me.optVideo_Copy.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Copy.Location = New System.Drawing.Point(17, 54)
        Me.optVideo_Copy.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Copy.Name = "optVideo_Copy"
        Me.optVideo_Copy.Size = New System.Drawing.Size(157, 21)
        Me.optVideo_Copy.TabIndex = 41
        Me.optVideo_Copy.Text = "Copy ( No change )"
        Me.optVideo_Copy.UseVisualStyleBackColor = True
        '
        'optVideo_Disable
        '
        Me.optVideo_Disable.AutoSize = True
        Me.optVideo_Disable.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Disable.Location = New System.Drawing.Point(17, 27)
        Me.optVideo_Disable.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Disable.Name = "optVideo_Disable"
        Me.optVideo_Disable.Size = New System.Drawing.Size(159, 21)
        Me.optVideo_Disable.TabIndex = 40
        Me.optVideo_Disable.Text = "Disable ( No video )"
        Me.optVideo_Disable.UseVisualStyleBackColor = True
        '
        'cmbFrequencyAll
        '
        Me.cmbFrequencyAll.FormattingEnabled = True
        Me.cmbFrequencyAll.Items.AddRange(New Object() {"11025", "12000", "16000", "22050", "24000", "32000", "44100", "48000"})
        Me.cmbFrequencyAll.Location = New System.Drawing.Point(275, 27)
        Me.cmbFrequencyAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFrequencyAll.Name = "cmbFrequencyAll"
        Me.cmbFrequencyAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbFrequencyAll.TabIndex = 45
        Me.cmbFrequencyAll.Visible = False
        '
        'cmbVideo_Codec
        '
        Me.cmbVideo_Codec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVideo_Codec.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideo_Codec.FormattingEnabled = True
        Me.cmbVideo_Codec.Location = New System.Drawing.Point(101, 118)
        Me.cmbVideo_Codec.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbVideo_Codec.MaxDropDownItems = 25
        Me.cmbVideo_Codec.Name = "cmbVideo_Codec"
        Me.cmbVideo_Codec.Size = New System.Drawing.Size(216, 24)
        Me.cmbVideo_Codec.TabIndex = 19
        '
        'cmbFramerateAll
        '
        Me.cmbFramerateAll.FormattingEnabled = True
        Me.cmbFramerateAll.Items.AddRange(New Object() {"10", "12", "14.985", "15", "19.98", "23.976", "24", "30", "50", "59.94", "60"})
        Me.cmbFramerateAll.Location = New System.Drawing.Point(245, 27)
        Me.cmbFramerateAll.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbFramerateAll.Name = "cmbFramerateAll"
        Me.cmbFramerateAll.Size = New System.Drawing.Size(24, 24)
        Me.cmbFramerateAll.TabIndex = 44
        Me.cmbFramerateAll.Visible = False
        '
        'lblCodecV
        '
        Me.lblCodecV.AutoSize = True
        Me.lblCodecV.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodecV.Location = New System.Drawing.Point(35, 121)
        Me.lblCodecV.Name = "lblCodecV"
        Me.lblCodecV.Size = New System.Drawing.Size(51, 17)
        Me.lblCodecV.TabIndex = 20
        Me.lblCodecV.Text = "Codec"
        '
        'frmFormat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 469)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmFormat"
        Me.Text = "frmFormat"
        Me.pForm.ResumeLayout(False)
        Me.grpFormat.ResumeLayout(False)
        Me.grpAudio.ResumeLayout(False)
        Me.grpAudio.PerformLayout()
        Me.grpVideo.ResumeLayout(False)
        Me.grpVideo.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpFormat As System.Windows.Forms.GroupBox
    Friend WithEvents cmbExtension As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents grpAudio As System.Windows.Forms.GroupBox
    Friend WithEvents optAudio_Convert As System.Windows.Forms.RadioButton
    Friend WithEvents cmbExtAudioAll As System.Windows.Forms.ComboBox
    Friend WithEvents optAudio_Copy As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAudioAll As System.Windows.Forms.ComboBox
    Friend WithEvents optAudio_Disable As System.Windows.Forms.RadioButton
    Friend WithEvents lblCodecA As System.Windows.Forms.Label
    Friend WithEvents cmbAudio_Codec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideoAll As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExtVideoAll As System.Windows.Forms.ComboBox
    Friend WithEvents grpVideo As System.Windows.Forms.GroupBox
    Friend WithEvents optVideo_Convert As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Copy As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Disable As System.Windows.Forms.RadioButton
    Friend WithEvents cmbFrequencyAll As System.Windows.Forms.ComboBox
    Friend WithEvents cmbVideo_Codec As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFramerateAll As System.Windows.Forms.ComboBox
    Friend WithEvents lblCodecV As System.Windows.Forms.Label
    Friend WithEvents cmbSizeAll As System.Windows.Forms.ComboBox
End Class
