<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTime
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtEss = New System.Windows.Forms.TextBox()
        Me.txtEmm = New System.Windows.Forms.TextBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.txtEhh = New System.Windows.Forms.TextBox()
        Me.txtSss = New System.Windows.Forms.TextBox()
        Me.txtSmm = New System.Windows.Forms.TextBox()
        Me.txtShh = New System.Windows.Forms.TextBox()
        Me.lblEndTime = New System.Windows.Forms.Label()
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.chkPartial = New System.Windows.Forms.CheckBox()
        Me.grpAudioDelay = New System.Windows.Forms.GroupBox()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.txtAudioDelay = New System.Windows.Forms.TextBox()
        Me.tbAudioDelay = New System.Windows.Forms.TrackBar()
        Me.chkAudioDelay = New System.Windows.Forms.CheckBox()
        Me.pForm.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpAudioDelay.SuspendLayout()
        CType(Me.tbAudioDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.GroupBox5)
        Me.pForm.Controls.Add(Me.grpAudioDelay)
        Me.pForm.Location = New System.Drawing.Point(10, 0)
        Me.pForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 310)
        Me.pForm.TabIndex = 70
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtEss)
        Me.GroupBox5.Controls.Add(Me.txtEmm)
        Me.GroupBox5.Controls.Add(Me.PictureBox7)
        Me.GroupBox5.Controls.Add(Me.txtEhh)
        Me.GroupBox5.Controls.Add(Me.txtSss)
        Me.GroupBox5.Controls.Add(Me.txtSmm)
        Me.GroupBox5.Controls.Add(Me.txtShh)
        Me.GroupBox5.Controls.Add(Me.lblEndTime)
        Me.GroupBox5.Controls.Add(Me.lblStartTime)
        Me.GroupBox5.Controls.Add(Me.chkPartial)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(420, 154)
        Me.GroupBox5.TabIndex = 34
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Partial Convert"
        '
        'txtEss
        '
        Me.txtEss.Enabled = False
        Me.txtEss.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEss.Location = New System.Drawing.Point(233, 107)
        Me.txtEss.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEss.Name = "txtEss"
        Me.txtEss.Size = New System.Drawing.Size(60, 27)
        Me.txtEss.TabIndex = 33
        Me.txtEss.Text = "0"
        Me.txtEss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEmm
        '
        Me.txtEmm.Enabled = False
        Me.txtEmm.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmm.Location = New System.Drawing.Point(163, 107)
        Me.txtEmm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEmm.Name = "txtEmm"
        Me.txtEmm.Size = New System.Drawing.Size(60, 27)
        Me.txtEmm.TabIndex = 32
        Me.txtEmm.Text = "0"
        Me.txtEmm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.TimePartial
        Me.PictureBox7.Location = New System.Drawing.Point(320, 58)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(72, 71)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 53
        Me.PictureBox7.TabStop = False
        '
        'txtEhh
        '
        Me.txtEhh.Enabled = False
        Me.txtEhh.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEhh.Location = New System.Drawing.Point(93, 107)
        Me.txtEhh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEhh.Name = "txtEhh"
        Me.txtEhh.Size = New System.Drawing.Size(60, 27)
        Me.txtEhh.TabIndex = 31
        Me.txtEhh.Text = "0"
        Me.txtEhh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSss
        '
        Me.txtSss.Enabled = False
        Me.txtSss.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSss.Location = New System.Drawing.Point(233, 71)
        Me.txtSss.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSss.Name = "txtSss"
        Me.txtSss.Size = New System.Drawing.Size(60, 27)
        Me.txtSss.TabIndex = 30
        Me.txtSss.Text = "0"
        Me.txtSss.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSmm
        '
        Me.txtSmm.Enabled = False
        Me.txtSmm.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmm.Location = New System.Drawing.Point(163, 71)
        Me.txtSmm.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSmm.Name = "txtSmm"
        Me.txtSmm.Size = New System.Drawing.Size(60, 27)
        Me.txtSmm.TabIndex = 29
        Me.txtSmm.Text = "0"
        Me.txtSmm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtShh
        '
        Me.txtShh.Enabled = False
        Me.txtShh.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShh.Location = New System.Drawing.Point(93, 71)
        Me.txtShh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtShh.Name = "txtShh"
        Me.txtShh.Size = New System.Drawing.Size(60, 27)
        Me.txtShh.TabIndex = 28
        Me.txtShh.Text = "0"
        Me.txtShh.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEndTime
        '
        Me.lblEndTime.AutoSize = True
        Me.lblEndTime.Enabled = False
        Me.lblEndTime.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndTime.Location = New System.Drawing.Point(15, 113)
        Me.lblEndTime.Name = "lblEndTime"
        Me.lblEndTime.Size = New System.Drawing.Size(68, 17)
        Me.lblEndTime.TabIndex = 27
        Me.lblEndTime.Text = "End time"
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.Enabled = False
        Me.lblStartTime.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.Location = New System.Drawing.Point(9, 76)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(74, 17)
        Me.lblStartTime.TabIndex = 24
        Me.lblStartTime.Text = "Start time"
        '
        'chkPartial
        '
        Me.chkPartial.AutoSize = True
        Me.chkPartial.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartial.Location = New System.Drawing.Point(15, 27)
        Me.chkPartial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkPartial.Name = "chkPartial"
        Me.chkPartial.Size = New System.Drawing.Size(318, 21)
        Me.chkPartial.TabIndex = 21
        Me.chkPartial.Text = "Convert only a part of the video and audio"
        Me.chkPartial.UseVisualStyleBackColor = True
        '
        'grpAudioDelay
        '
        Me.grpAudioDelay.Controls.Add(Me.lblSeconds)
        Me.grpAudioDelay.Controls.Add(Me.txtAudioDelay)
        Me.grpAudioDelay.Controls.Add(Me.tbAudioDelay)
        Me.grpAudioDelay.Controls.Add(Me.chkAudioDelay)
        Me.grpAudioDelay.Location = New System.Drawing.Point(0, 158)
        Me.grpAudioDelay.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.grpAudioDelay.Name = "grpAudioDelay"
        Me.grpAudioDelay.Size = New System.Drawing.Size(420, 135)
        Me.grpAudioDelay.TabIndex = 35
        Me.grpAudioDelay.TabStop = False
        Me.grpAudioDelay.Text = "Audio delay"
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Enabled = False
        Me.lblSeconds.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeconds.Location = New System.Drawing.Point(243, 102)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(64, 17)
        Me.lblSeconds.TabIndex = 35
        Me.lblSeconds.Text = "seconds"
        '
        'txtAudioDelay
        '
        Me.txtAudioDelay.Enabled = False
        Me.txtAudioDelay.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAudioDelay.Location = New System.Drawing.Point(177, 97)
        Me.txtAudioDelay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtAudioDelay.Name = "txtAudioDelay"
        Me.txtAudioDelay.Size = New System.Drawing.Size(60, 27)
        Me.txtAudioDelay.TabIndex = 34
        Me.txtAudioDelay.Text = "0"
        Me.txtAudioDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbAudioDelay
        '
        Me.tbAudioDelay.Enabled = False
        Me.tbAudioDelay.Location = New System.Drawing.Point(15, 55)
        Me.tbAudioDelay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tbAudioDelay.Maximum = 20000
        Me.tbAudioDelay.Minimum = 1
        Me.tbAudioDelay.Name = "tbAudioDelay"
        Me.tbAudioDelay.Size = New System.Drawing.Size(388, 56)
        Me.tbAudioDelay.TabIndex = 25
        Me.tbAudioDelay.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbAudioDelay.Value = 10000
        '
        'chkAudioDelay
        '
        Me.chkAudioDelay.AutoSize = True
        Me.chkAudioDelay.Location = New System.Drawing.Point(15, 27)
        Me.chkAudioDelay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkAudioDelay.Name = "chkAudioDelay"
        Me.chkAudioDelay.Size = New System.Drawing.Size(175, 21)
        Me.chkAudioDelay.TabIndex = 0
        Me.chkAudioDelay.Text = "Delay the audio stream"
        Me.chkAudioDelay.UseVisualStyleBackColor = True
        '
        'frmTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 495)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmTime"
        Me.Text = "frmTime"
        Me.pForm.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpAudioDelay.ResumeLayout(False)
        Me.grpAudioDelay.PerformLayout()
        CType(Me.tbAudioDelay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtEss As System.Windows.Forms.TextBox
    Friend WithEvents txtEmm As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents txtEhh As System.Windows.Forms.TextBox
    Friend WithEvents txtSss As System.Windows.Forms.TextBox
    Friend WithEvents txtSmm As System.Windows.Forms.TextBox
    Friend WithEvents txtShh As System.Windows.Forms.TextBox
    Friend WithEvents lblEndTime As System.Windows.Forms.Label
    Friend WithEvents lblStartTime As System.Windows.Forms.Label
    Friend WithEvents chkPartial As System.Windows.Forms.CheckBox
    Friend WithEvents grpAudioDelay As System.Windows.Forms.GroupBox
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents txtAudioDelay As System.Windows.Forms.TextBox
    Friend WithEvents tbAudioDelay As System.Windows.Forms.TrackBar
    Friend WithEvents chkAudioDelay As System.Windows.Forms.CheckBox
End Class
