<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAudio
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
        Me.pForm = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpAudioBitrate = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtAudio_Bitrate = New System.Windows.Forms.TextBox()
        Me.trbAudio_Bitrate = New System.Windows.Forms.TrackBar()
        Me.grpFrequency = New System.Windows.Forms.GroupBox()
        Me.optAudio_SamplingRate_Change = New System.Windows.Forms.RadioButton()
        Me.optAudio_SamplingRate_NoChange = New System.Windows.Forms.RadioButton()
        Me.cmbAudio_SamplingRate = New System.Windows.Forms.ComboBox()
        Me.grpChannels = New System.Windows.Forms.GroupBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.optAudio_Channels_Stereo = New System.Windows.Forms.RadioButton()
        Me.optAudio_Channels_Mono = New System.Windows.Forms.RadioButton()
        Me.grpVolume = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.txtAudio_Volume_Percent = New System.Windows.Forms.TextBox()
        Me.trbAudio_Volume = New System.Windows.Forms.TrackBar()
        Me.chkAudio_Volume = New System.Windows.Forms.CheckBox()
        Me.txtAudio_Volume = New System.Windows.Forms.TextBox()
        Me.pForm.SuspendLayout()
        Me.grpAudioBitrate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.trbAudio_Bitrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFrequency.SuspendLayout()
        Me.grpChannels.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpVolume.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbAudio_Volume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.grpAudioBitrate)
        Me.pForm.Controls.Add(Me.grpFrequency)
        Me.pForm.Controls.Add(Me.grpChannels)
        Me.pForm.Controls.Add(Me.grpVolume)
        Me.pForm.Location = New System.Drawing.Point(10, 0)
        Me.pForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 420)
        Me.pForm.TabIndex = 69
        '
        'grpAudioBitrate
        '
        Me.grpAudioBitrate.Controls.Add(Me.Panel1)
        Me.grpAudioBitrate.Controls.Add(Me.trbAudio_Bitrate)
        Me.grpAudioBitrate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAudioBitrate.Location = New System.Drawing.Point(0, 0)
        Me.grpAudioBitrate.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.grpAudioBitrate.Name = "grpAudioBitrate"
        Me.grpAudioBitrate.Size = New System.Drawing.Size(420, 126)
        Me.grpAudioBitrate.TabIndex = 3
        Me.grpAudioBitrate.TabStop = False
        Me.grpAudioBitrate.Text = "Audio bitrate"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtAudio_Bitrate)
        Me.Panel1.Location = New System.Drawing.Point(16, 66)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 43)
        Me.Panel1.TabIndex = 19
        '
        'txtAudio_Bitrate
        '
        Me.txtAudio_Bitrate.BackColor = System.Drawing.Color.White
        Me.txtAudio_Bitrate.Location = New System.Drawing.Point(143, 12)
        Me.txtAudio_Bitrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAudio_Bitrate.Name = "txtAudio_Bitrate"
        Me.txtAudio_Bitrate.ReadOnly = True
        Me.txtAudio_Bitrate.Size = New System.Drawing.Size(107, 22)
        Me.txtAudio_Bitrate.TabIndex = 22
        Me.txtAudio_Bitrate.Text = "128 kbps"
        Me.txtAudio_Bitrate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'trbAudio_Bitrate
        '
        Me.trbAudio_Bitrate.Location = New System.Drawing.Point(16, 26)
        Me.trbAudio_Bitrate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.trbAudio_Bitrate.Minimum = 1
        Me.trbAudio_Bitrate.Name = "trbAudio_Bitrate"
        Me.trbAudio_Bitrate.Size = New System.Drawing.Size(383, 56)
        Me.trbAudio_Bitrate.TabIndex = 20
        Me.trbAudio_Bitrate.Value = 8
        '
        'grpFrequency
        '
        Me.grpFrequency.Controls.Add(Me.optAudio_SamplingRate_Change)
        Me.grpFrequency.Controls.Add(Me.optAudio_SamplingRate_NoChange)
        Me.grpFrequency.Controls.Add(Me.cmbAudio_SamplingRate)
        Me.grpFrequency.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFrequency.Location = New System.Drawing.Point(0, 131)
        Me.grpFrequency.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.grpFrequency.Name = "grpFrequency"
        Me.grpFrequency.Size = New System.Drawing.Size(276, 153)
        Me.grpFrequency.TabIndex = 5
        Me.grpFrequency.TabStop = False
        Me.grpFrequency.Text = "Sampling rate"
        '
        'optAudio_SamplingRate_Change
        '
        Me.optAudio_SamplingRate_Change.AutoSize = True
        Me.optAudio_SamplingRate_Change.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_SamplingRate_Change.Location = New System.Drawing.Point(13, 53)
        Me.optAudio_SamplingRate_Change.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_SamplingRate_Change.Name = "optAudio_SamplingRate_Change"
        Me.optAudio_SamplingRate_Change.Size = New System.Drawing.Size(224, 21)
        Me.optAudio_SamplingRate_Change.TabIndex = 26
        Me.optAudio_SamplingRate_Change.Text = "Resample with frequency ( Hz )"
        Me.optAudio_SamplingRate_Change.UseVisualStyleBackColor = True
        '
        'optAudio_SamplingRate_NoChange
        '
        Me.optAudio_SamplingRate_NoChange.AutoSize = True
        Me.optAudio_SamplingRate_NoChange.Checked = True
        Me.optAudio_SamplingRate_NoChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_SamplingRate_NoChange.Location = New System.Drawing.Point(13, 26)
        Me.optAudio_SamplingRate_NoChange.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_SamplingRate_NoChange.Name = "optAudio_SamplingRate_NoChange"
        Me.optAudio_SamplingRate_NoChange.Size = New System.Drawing.Size(96, 21)
        Me.optAudio_SamplingRate_NoChange.TabIndex = 25
        Me.optAudio_SamplingRate_NoChange.TabStop = True
        Me.optAudio_SamplingRate_NoChange.Text = "No change"
        Me.optAudio_SamplingRate_NoChange.UseVisualStyleBackColor = True
        '
        'cmbAudio_SamplingRate
        '
        Me.cmbAudio_SamplingRate.Enabled = False
        Me.cmbAudio_SamplingRate.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAudio_SamplingRate.FormattingEnabled = True
        Me.cmbAudio_SamplingRate.Location = New System.Drawing.Point(35, 90)
        Me.cmbAudio_SamplingRate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbAudio_SamplingRate.Name = "cmbAudio_SamplingRate"
        Me.cmbAudio_SamplingRate.Size = New System.Drawing.Size(212, 24)
        Me.cmbAudio_SamplingRate.TabIndex = 24
        '
        'grpChannels
        '
        Me.grpChannels.Controls.Add(Me.PictureBox5)
        Me.grpChannels.Controls.Add(Me.optAudio_Channels_Stereo)
        Me.grpChannels.Controls.Add(Me.optAudio_Channels_Mono)
        Me.grpChannels.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpChannels.Location = New System.Drawing.Point(282, 130)
        Me.grpChannels.Margin = New System.Windows.Forms.Padding(3, 2, 0, 2)
        Me.grpChannels.Name = "grpChannels"
        Me.grpChannels.Size = New System.Drawing.Size(136, 153)
        Me.grpChannels.TabIndex = 4
        Me.grpChannels.TabStop = False
        Me.grpChannels.Text = "Channels"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.AudioChannels
        Me.PictureBox5.Location = New System.Drawing.Point(39, 82)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(56, 57)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 51
        Me.PictureBox5.TabStop = False
        '
        'optAudio_Channels_Stereo
        '
        Me.optAudio_Channels_Stereo.AutoSize = True
        Me.optAudio_Channels_Stereo.Checked = True
        Me.optAudio_Channels_Stereo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_Channels_Stereo.Location = New System.Drawing.Point(13, 48)
        Me.optAudio_Channels_Stereo.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_Channels_Stereo.Name = "optAudio_Channels_Stereo"
        Me.optAudio_Channels_Stereo.Size = New System.Drawing.Size(99, 21)
        Me.optAudio_Channels_Stereo.TabIndex = 1
        Me.optAudio_Channels_Stereo.TabStop = True
        Me.optAudio_Channels_Stereo.Text = "2 ( Stereo )"
        Me.optAudio_Channels_Stereo.UseVisualStyleBackColor = True
        '
        'optAudio_Channels_Mono
        '
        Me.optAudio_Channels_Mono.AutoSize = True
        Me.optAudio_Channels_Mono.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAudio_Channels_Mono.Location = New System.Drawing.Point(13, 21)
        Me.optAudio_Channels_Mono.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optAudio_Channels_Mono.Name = "optAudio_Channels_Mono"
        Me.optAudio_Channels_Mono.Size = New System.Drawing.Size(92, 21)
        Me.optAudio_Channels_Mono.TabIndex = 0
        Me.optAudio_Channels_Mono.Text = "1 ( Mono )"
        Me.optAudio_Channels_Mono.UseVisualStyleBackColor = True
        '
        'grpVolume
        '
        Me.grpVolume.Controls.Add(Me.PictureBox3)
        Me.grpVolume.Controls.Add(Me.txtAudio_Volume_Percent)
        Me.grpVolume.Controls.Add(Me.trbAudio_Volume)
        Me.grpVolume.Controls.Add(Me.chkAudio_Volume)
        Me.grpVolume.Controls.Add(Me.txtAudio_Volume)
        Me.grpVolume.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.grpVolume.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVolume.Location = New System.Drawing.Point(0, 289)
        Me.grpVolume.Margin = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.grpVolume.Name = "grpVolume"
        Me.grpVolume.Size = New System.Drawing.Size(420, 126)
        Me.grpVolume.TabIndex = 24
        Me.grpVolume.TabStop = False
        Me.grpVolume.Text = "Volume"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.AudioVolume
        Me.PictureBox3.Location = New System.Drawing.Point(25, 54)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 50
        Me.PictureBox3.TabStop = False
        '
        'txtAudio_Volume_Percent
        '
        Me.txtAudio_Volume_Percent.BackColor = System.Drawing.Color.White
        Me.txtAudio_Volume_Percent.Enabled = False
        Me.txtAudio_Volume_Percent.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAudio_Volume_Percent.Location = New System.Drawing.Point(325, 23)
        Me.txtAudio_Volume_Percent.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAudio_Volume_Percent.Name = "txtAudio_Volume_Percent"
        Me.txtAudio_Volume_Percent.ReadOnly = True
        Me.txtAudio_Volume_Percent.Size = New System.Drawing.Size(79, 22)
        Me.txtAudio_Volume_Percent.TabIndex = 14
        Me.txtAudio_Volume_Percent.Text = "100%"
        Me.txtAudio_Volume_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'trbAudio_Volume
        '
        Me.trbAudio_Volume.Enabled = False
        Me.trbAudio_Volume.Location = New System.Drawing.Point(79, 59)
        Me.trbAudio_Volume.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.trbAudio_Volume.Maximum = 30
        Me.trbAudio_Volume.Name = "trbAudio_Volume"
        Me.trbAudio_Volume.Size = New System.Drawing.Size(333, 56)
        Me.trbAudio_Volume.TabIndex = 13
        Me.trbAudio_Volume.Value = 10
        '
        'chkAudio_Volume
        '
        Me.chkAudio_Volume.AutoSize = True
        Me.chkAudio_Volume.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAudio_Volume.Location = New System.Drawing.Point(13, 23)
        Me.chkAudio_Volume.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAudio_Volume.Name = "chkAudio_Volume"
        Me.chkAudio_Volume.Size = New System.Drawing.Size(214, 21)
        Me.chkAudio_Volume.TabIndex = 10
        Me.chkAudio_Volume.Text = "Change audio volume level"
        Me.chkAudio_Volume.UseVisualStyleBackColor = True
        '
        'txtAudio_Volume
        '
        Me.txtAudio_Volume.Enabled = False
        Me.txtAudio_Volume.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAudio_Volume.Location = New System.Drawing.Point(243, 23)
        Me.txtAudio_Volume.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAudio_Volume.Name = "txtAudio_Volume"
        Me.txtAudio_Volume.Size = New System.Drawing.Size(79, 22)
        Me.txtAudio_Volume.TabIndex = 12
        Me.txtAudio_Volume.Text = "256"
        Me.txtAudio_Volume.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtAudio_Volume.Visible = False
        '
        'frmAudio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 453)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmAudio"
        Me.Text = "frmAudio"
        Me.pForm.ResumeLayout(False)
        Me.grpAudioBitrate.ResumeLayout(False)
        Me.grpAudioBitrate.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.trbAudio_Bitrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFrequency.ResumeLayout(False)
        Me.grpFrequency.PerformLayout()
        Me.grpChannels.ResumeLayout(False)
        Me.grpChannels.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpVolume.ResumeLayout(False)
        Me.grpVolume.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbAudio_Volume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpAudioBitrate As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtAudio_Bitrate As System.Windows.Forms.TextBox
    Friend WithEvents trbAudio_Bitrate As System.Windows.Forms.TrackBar
    Friend WithEvents grpFrequency As System.Windows.Forms.GroupBox
    Friend WithEvents optAudio_SamplingRate_Change As System.Windows.Forms.RadioButton
    Friend WithEvents optAudio_SamplingRate_NoChange As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAudio_SamplingRate As System.Windows.Forms.ComboBox
    Friend WithEvents grpChannels As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents optAudio_Channels_Stereo As System.Windows.Forms.RadioButton
    Friend WithEvents optAudio_Channels_Mono As System.Windows.Forms.RadioButton
    Friend WithEvents grpVolume As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtAudio_Volume_Percent As System.Windows.Forms.TextBox
    Friend WithEvents trbAudio_Volume As System.Windows.Forms.TrackBar
    Friend WithEvents chkAudio_Volume As System.Windows.Forms.CheckBox
    Friend WithEvents txtAudio_Volume As System.Windows.Forms.TextBox
End Class
