<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVideo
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
        Me.grpVideoSize = New System.Windows.Forms.GroupBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.cmbVideo_Resolution = New System.Windows.Forms.ComboBox()
        Me.optVideo_Resolution_Change = New System.Windows.Forms.RadioButton()
        Me.optVideo_Resolution_NoChange = New System.Windows.Forms.RadioButton()
        Me.grpFramerate = New System.Windows.Forms.GroupBox()
        Me.optVideo_Framerate_FILM = New System.Windows.Forms.RadioButton()
        Me.optVideo_Framerate_Other = New System.Windows.Forms.RadioButton()
        Me.cmbVideo_Framerate = New System.Windows.Forms.ComboBox()
        Me.optVideo_Framerate_NTSC = New System.Windows.Forms.RadioButton()
        Me.optVideo_Framerate_PAL = New System.Windows.Forms.RadioButton()
        Me.grpAspect = New System.Windows.Forms.GroupBox()
        Me.optVideo_Aspect_NoChange = New System.Windows.Forms.RadioButton()
        Me.optVideo_Aspect_Other = New System.Windows.Forms.RadioButton()
        Me.optVideo_Aspect_Widescreen = New System.Windows.Forms.RadioButton()
        Me.optVideo_Aspect_TV = New System.Windows.Forms.RadioButton()
        Me.cmbVideo_Aspect = New System.Windows.Forms.ComboBox()
        Me.grpVideo_QScale = New System.Windows.Forms.GroupBox()
        Me.txtVideo_QScale = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.trbVideo_QScale = New System.Windows.Forms.TrackBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pForm.SuspendLayout()
        Me.grpVideoSize.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFramerate.SuspendLayout()
        Me.grpAspect.SuspendLayout()
        Me.grpVideo_QScale.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.trbVideo_QScale, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.grpVideo_QScale)
        Me.pForm.Controls.Add(Me.grpVideoSize)
        Me.pForm.Controls.Add(Me.grpFramerate)
        Me.pForm.Controls.Add(Me.grpAspect)
        Me.pForm.Location = New System.Drawing.Point(10, 0)
        Me.pForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 443)
        Me.pForm.TabIndex = 68
        '
        'grpVideoSize
        '
        Me.grpVideoSize.Controls.Add(Me.PictureBox4)
        Me.grpVideoSize.Controls.Add(Me.cmbVideo_Resolution)
        Me.grpVideoSize.Controls.Add(Me.optVideo_Resolution_Change)
        Me.grpVideoSize.Controls.Add(Me.optVideo_Resolution_NoChange)
        Me.grpVideoSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVideoSize.Location = New System.Drawing.Point(0, 133)
        Me.grpVideoSize.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.grpVideoSize.Name = "grpVideoSize"
        Me.grpVideoSize.Size = New System.Drawing.Size(420, 117)
        Me.grpVideoSize.TabIndex = 0
        Me.grpVideoSize.TabStop = False
        Me.grpVideoSize.Text = "Video size"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = My.Resources.Resources.VideoSize
        Me.PictureBox4.Location = New System.Drawing.Point(272, 12)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 51
        Me.PictureBox4.TabStop = False
        '
        'cmbVideo_Resolution
        '
        Me.cmbVideo_Resolution.Enabled = False
        Me.cmbVideo_Resolution.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideo_Resolution.FormattingEnabled = True
        Me.cmbVideo_Resolution.Location = New System.Drawing.Point(36, 75)
        Me.cmbVideo_Resolution.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbVideo_Resolution.Name = "cmbVideo_Resolution"
        Me.cmbVideo_Resolution.Size = New System.Drawing.Size(153, 24)
        Me.cmbVideo_Resolution.TabIndex = 24
        '
        'optVideo_Resolution_Change
        '
        Me.optVideo_Resolution_Change.AutoSize = True
        Me.optVideo_Resolution_Change.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Resolution_Change.Location = New System.Drawing.Point(15, 48)
        Me.optVideo_Resolution_Change.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Resolution_Change.Name = "optVideo_Resolution_Change"
        Me.optVideo_Resolution_Change.Size = New System.Drawing.Size(151, 21)
        Me.optVideo_Resolution_Change.TabIndex = 1
        Me.optVideo_Resolution_Change.Text = "Change dimensions"
        Me.optVideo_Resolution_Change.UseVisualStyleBackColor = True
        '
        'optVideo_Resolution_NoChange
        '
        Me.optVideo_Resolution_NoChange.AutoSize = True
        Me.optVideo_Resolution_NoChange.Checked = True
        Me.optVideo_Resolution_NoChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Resolution_NoChange.Location = New System.Drawing.Point(15, 21)
        Me.optVideo_Resolution_NoChange.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Resolution_NoChange.Name = "optVideo_Resolution_NoChange"
        Me.optVideo_Resolution_NoChange.Size = New System.Drawing.Size(204, 21)
        Me.optVideo_Resolution_NoChange.TabIndex = 0
        Me.optVideo_Resolution_NoChange.TabStop = True
        Me.optVideo_Resolution_NoChange.Text = "Keep source file dimensions"
        Me.optVideo_Resolution_NoChange.UseVisualStyleBackColor = True
        '
        'grpFramerate
        '
        Me.grpFramerate.Controls.Add(Me.optVideo_Framerate_FILM)
        Me.grpFramerate.Controls.Add(Me.optVideo_Framerate_Other)
        Me.grpFramerate.Controls.Add(Me.cmbVideo_Framerate)
        Me.grpFramerate.Controls.Add(Me.optVideo_Framerate_NTSC)
        Me.grpFramerate.Controls.Add(Me.optVideo_Framerate_PAL)
        Me.grpFramerate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpFramerate.Location = New System.Drawing.Point(0, 255)
        Me.grpFramerate.Margin = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.grpFramerate.Name = "grpFramerate"
        Me.grpFramerate.Size = New System.Drawing.Size(225, 176)
        Me.grpFramerate.TabIndex = 1
        Me.grpFramerate.TabStop = False
        Me.grpFramerate.Text = "Framerate"
        '
        'optVideo_Framerate_FILM
        '
        Me.optVideo_Framerate_FILM.AutoSize = True
        Me.optVideo_Framerate_FILM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Framerate_FILM.Location = New System.Drawing.Point(13, 28)
        Me.optVideo_Framerate_FILM.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Framerate_FILM.Name = "optVideo_Framerate_FILM"
        Me.optVideo_Framerate_FILM.Size = New System.Drawing.Size(188, 21)
        Me.optVideo_Framerate_FILM.TabIndex = 26
        Me.optVideo_Framerate_FILM.Text = "23.987 fps ( NTSC-FILM )"
        Me.optVideo_Framerate_FILM.UseVisualStyleBackColor = True
        '
        'optVideo_Framerate_Other
        '
        Me.optVideo_Framerate_Other.AutoSize = True
        Me.optVideo_Framerate_Other.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Framerate_Other.Location = New System.Drawing.Point(13, 110)
        Me.optVideo_Framerate_Other.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Framerate_Other.Name = "optVideo_Framerate_Other"
        Me.optVideo_Framerate_Other.Size = New System.Drawing.Size(63, 21)
        Me.optVideo_Framerate_Other.TabIndex = 25
        Me.optVideo_Framerate_Other.Text = "Other"
        Me.optVideo_Framerate_Other.UseVisualStyleBackColor = True
        '
        'cmbVideo_Framerate
        '
        Me.cmbVideo_Framerate.Enabled = False
        Me.cmbVideo_Framerate.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideo_Framerate.FormattingEnabled = True
        Me.cmbVideo_Framerate.Location = New System.Drawing.Point(36, 135)
        Me.cmbVideo_Framerate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbVideo_Framerate.Name = "cmbVideo_Framerate"
        Me.cmbVideo_Framerate.Size = New System.Drawing.Size(91, 24)
        Me.cmbVideo_Framerate.TabIndex = 24
        '
        'optVideo_Framerate_NTSC
        '
        Me.optVideo_Framerate_NTSC.AutoSize = True
        Me.optVideo_Framerate_NTSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Framerate_NTSC.Location = New System.Drawing.Point(13, 82)
        Me.optVideo_Framerate_NTSC.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Framerate_NTSC.Name = "optVideo_Framerate_NTSC"
        Me.optVideo_Framerate_NTSC.Size = New System.Drawing.Size(145, 21)
        Me.optVideo_Framerate_NTSC.TabIndex = 1
        Me.optVideo_Framerate_NTSC.Text = "29.97 fps ( NTSC )"
        Me.optVideo_Framerate_NTSC.UseVisualStyleBackColor = True
        '
        'optVideo_Framerate_PAL
        '
        Me.optVideo_Framerate_PAL.AutoSize = True
        Me.optVideo_Framerate_PAL.Checked = True
        Me.optVideo_Framerate_PAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Framerate_PAL.Location = New System.Drawing.Point(13, 55)
        Me.optVideo_Framerate_PAL.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Framerate_PAL.Name = "optVideo_Framerate_PAL"
        Me.optVideo_Framerate_PAL.Size = New System.Drawing.Size(114, 21)
        Me.optVideo_Framerate_PAL.TabIndex = 0
        Me.optVideo_Framerate_PAL.TabStop = True
        Me.optVideo_Framerate_PAL.Text = "25 fps ( PAL )"
        Me.optVideo_Framerate_PAL.UseVisualStyleBackColor = True
        '
        'grpAspect
        '
        Me.grpAspect.Controls.Add(Me.optVideo_Aspect_NoChange)
        Me.grpAspect.Controls.Add(Me.optVideo_Aspect_Other)
        Me.grpAspect.Controls.Add(Me.optVideo_Aspect_Widescreen)
        Me.grpAspect.Controls.Add(Me.optVideo_Aspect_TV)
        Me.grpAspect.Controls.Add(Me.cmbVideo_Aspect)
        Me.grpAspect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAspect.Location = New System.Drawing.Point(231, 255)
        Me.grpAspect.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.grpAspect.Name = "grpAspect"
        Me.grpAspect.Size = New System.Drawing.Size(189, 176)
        Me.grpAspect.TabIndex = 2
        Me.grpAspect.TabStop = False
        Me.grpAspect.Text = "Aspect Ratio"
        '
        'optVideo_Aspect_NoChange
        '
        Me.optVideo_Aspect_NoChange.AutoSize = True
        Me.optVideo_Aspect_NoChange.Checked = True
        Me.optVideo_Aspect_NoChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Aspect_NoChange.Location = New System.Drawing.Point(13, 25)
        Me.optVideo_Aspect_NoChange.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Aspect_NoChange.Name = "optVideo_Aspect_NoChange"
        Me.optVideo_Aspect_NoChange.Size = New System.Drawing.Size(89, 21)
        Me.optVideo_Aspect_NoChange.TabIndex = 26
        Me.optVideo_Aspect_NoChange.TabStop = True
        Me.optVideo_Aspect_NoChange.Text = "Automatic"
        Me.optVideo_Aspect_NoChange.UseVisualStyleBackColor = True
        '
        'optVideo_Aspect_Other
        '
        Me.optVideo_Aspect_Other.AutoSize = True
        Me.optVideo_Aspect_Other.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Aspect_Other.Location = New System.Drawing.Point(13, 106)
        Me.optVideo_Aspect_Other.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Aspect_Other.Name = "optVideo_Aspect_Other"
        Me.optVideo_Aspect_Other.Size = New System.Drawing.Size(63, 21)
        Me.optVideo_Aspect_Other.TabIndex = 25
        Me.optVideo_Aspect_Other.Text = "Other"
        Me.optVideo_Aspect_Other.UseVisualStyleBackColor = True
        '
        'optVideo_Aspect_Widescreen
        '
        Me.optVideo_Aspect_Widescreen.AutoSize = True
        Me.optVideo_Aspect_Widescreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Aspect_Widescreen.Location = New System.Drawing.Point(13, 79)
        Me.optVideo_Aspect_Widescreen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Aspect_Widescreen.Name = "optVideo_Aspect_Widescreen"
        Me.optVideo_Aspect_Widescreen.Size = New System.Drawing.Size(156, 21)
        Me.optVideo_Aspect_Widescreen.TabIndex = 1
        Me.optVideo_Aspect_Widescreen.Text = "16:9 ( Widescreen ) "
        Me.optVideo_Aspect_Widescreen.UseVisualStyleBackColor = True
        '
        'optVideo_Aspect_TV
        '
        Me.optVideo_Aspect_TV.AutoSize = True
        Me.optVideo_Aspect_TV.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optVideo_Aspect_TV.Location = New System.Drawing.Point(13, 52)
        Me.optVideo_Aspect_TV.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.optVideo_Aspect_TV.Name = "optVideo_Aspect_TV"
        Me.optVideo_Aspect_TV.Size = New System.Drawing.Size(87, 21)
        Me.optVideo_Aspect_TV.TabIndex = 0
        Me.optVideo_Aspect_TV.Text = "4:3 ( TV )"
        Me.optVideo_Aspect_TV.UseVisualStyleBackColor = True
        '
        'cmbVideo_Aspect
        '
        Me.cmbVideo_Aspect.Enabled = False
        Me.cmbVideo_Aspect.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVideo_Aspect.FormattingEnabled = True
        Me.cmbVideo_Aspect.Location = New System.Drawing.Point(26, 135)
        Me.cmbVideo_Aspect.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbVideo_Aspect.Name = "cmbVideo_Aspect"
        Me.cmbVideo_Aspect.Size = New System.Drawing.Size(91, 24)
        Me.cmbVideo_Aspect.TabIndex = 27
        '
        'grpVideo_QScale
        '
        Me.grpVideo_QScale.Controls.Add(Me.Panel6)
        Me.grpVideo_QScale.Controls.Add(Me.trbVideo_QScale)
        Me.grpVideo_QScale.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVideo_QScale.Location = New System.Drawing.Point(0, 2)
        Me.grpVideo_QScale.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.grpVideo_QScale.Name = "grpVideo_QScale"
        Me.grpVideo_QScale.Size = New System.Drawing.Size(420, 129)
        Me.grpVideo_QScale.TabIndex = 4
        Me.grpVideo_QScale.TabStop = False
        Me.grpVideo_QScale.Text = "Video quality"
        '
        'txtVideo_QScale
        '
        Me.txtVideo_QScale.BackColor = System.Drawing.Color.White
        Me.txtVideo_QScale.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVideo_QScale.Location = New System.Drawing.Point(164, 24)
        Me.txtVideo_QScale.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtVideo_QScale.Name = "txtVideo_QScale"
        Me.txtVideo_QScale.ReadOnly = True
        Me.txtVideo_QScale.Size = New System.Drawing.Size(76, 27)
        Me.txtVideo_QScale.TabIndex = 25
        Me.txtVideo_QScale.Text = "26"
        Me.txtVideo_QScale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.txtVideo_QScale)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(8, 67)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(407, 57)
        Me.Panel6.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(164, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 17)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Quantizer"
        '
        'trbVideo_QScale
        '
        Me.trbVideo_QScale.Location = New System.Drawing.Point(13, 22)
        Me.trbVideo_QScale.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.trbVideo_QScale.Maximum = 51
        Me.trbVideo_QScale.Minimum = 1
        Me.trbVideo_QScale.Name = "trbVideo_QScale"
        Me.trbVideo_QScale.Size = New System.Drawing.Size(388, 56)
        Me.trbVideo_QScale.TabIndex = 24
        Me.trbVideo_QScale.Value = 26
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 34)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Higher quality" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Larger file-size"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(280, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 34)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Lower quality" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Smaller file-size"
        '
        'frmVideo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(457, 490)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmVideo"
        Me.Text = "frmVideo"
        Me.pForm.ResumeLayout(False)
        Me.grpVideoSize.ResumeLayout(False)
        Me.grpVideoSize.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFramerate.ResumeLayout(False)
        Me.grpFramerate.PerformLayout()
        Me.grpAspect.ResumeLayout(False)
        Me.grpAspect.PerformLayout()
        Me.grpVideo_QScale.ResumeLayout(False)
        Me.grpVideo_QScale.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.trbVideo_QScale, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpVideoSize As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbVideo_Resolution As System.Windows.Forms.ComboBox
    Friend WithEvents optVideo_Resolution_Change As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Resolution_NoChange As System.Windows.Forms.RadioButton
    Friend WithEvents grpFramerate As System.Windows.Forms.GroupBox
    Friend WithEvents optVideo_Framerate_FILM As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Framerate_Other As System.Windows.Forms.RadioButton
    Friend WithEvents cmbVideo_Framerate As System.Windows.Forms.ComboBox
    Friend WithEvents optVideo_Framerate_NTSC As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Framerate_PAL As System.Windows.Forms.RadioButton
    Friend WithEvents grpAspect As System.Windows.Forms.GroupBox
    Friend WithEvents optVideo_Aspect_NoChange As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Aspect_Other As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Aspect_Widescreen As System.Windows.Forms.RadioButton
    Friend WithEvents optVideo_Aspect_TV As System.Windows.Forms.RadioButton
    Friend WithEvents cmbVideo_Aspect As System.Windows.Forms.ComboBox
    Friend WithEvents grpVideo_QScale As System.Windows.Forms.GroupBox
    Friend WithEvents txtVideo_QScale As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents trbVideo_QScale As System.Windows.Forms.TrackBar
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
