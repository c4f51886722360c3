<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdDebugList = New System.Windows.Forms.Button
        Me.dlgFileOpen = New System.Windows.Forms.OpenFileDialog
        Me.ttInfo = New System.Windows.Forms.ToolTip(Me.components)
        Me.dlgFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.lblAdd = New System.Windows.Forms.Label
        Me.panelAdd = New System.Windows.Forms.Panel
        Me.imgAdd = New System.Windows.Forms.PictureBox
        Me.lblColor = New System.Windows.Forms.Label
        Me.lblColor2 = New System.Windows.Forms.Label
        Me.panelRemove = New System.Windows.Forms.Panel
        Me.imgRemove = New System.Windows.Forms.PictureBox
        Me.lblRemove = New System.Windows.Forms.Label
        Me.panelClear = New System.Windows.Forms.Panel
        Me.imgClear = New System.Windows.Forms.PictureBox
        Me.lblClear = New System.Windows.Forms.Label
        Me.panelPlay = New System.Windows.Forms.Panel
        Me.imgPlay = New System.Windows.Forms.PictureBox
        Me.lblPlay = New System.Windows.Forms.Label
        Me.panelSettings = New System.Windows.Forms.Panel
        Me.imgSettings = New System.Windows.Forms.PictureBox
        Me.lblSettings = New System.Windows.Forms.Label
        Me.panelConvert = New System.Windows.Forms.Panel
        Me.imgConvert = New System.Windows.Forms.PictureBox
        Me.lblConvert = New System.Windows.Forms.Label
        Me.panelAbout = New System.Windows.Forms.Panel
        Me.imgAbout = New System.Windows.Forms.PictureBox
        Me.lblAbout = New System.Windows.Forms.Label
        Me.panelProfiles = New System.Windows.Forms.Panel
        Me.imgProfiles = New System.Windows.Forms.PictureBox
        Me.lblProfiles = New System.Windows.Forms.Label
        Me.panelOptions = New System.Windows.Forms.Panel
        Me.imgOptions = New System.Windows.Forms.PictureBox
        Me.lblOptions = New System.Windows.Forms.Label
        Me.pForm = New System.Windows.Forms.FlowLayoutPanel
        Me.pSingle = New System.Windows.Forms.Panel
        Me.panelAdd.SuspendLayout()
        CType(Me.imgAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelRemove.SuspendLayout()
        CType(Me.imgRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelClear.SuspendLayout()
        CType(Me.imgClear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelPlay.SuspendLayout()
        CType(Me.imgPlay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelSettings.SuspendLayout()
        CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelConvert.SuspendLayout()
        CType(Me.imgConvert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelAbout.SuspendLayout()
        CType(Me.imgAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelProfiles.SuspendLayout()
        CType(Me.imgProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelOptions.SuspendLayout()
        CType(Me.imgOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdDebugList
        '
        Me.cmdDebugList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDebugList.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDebugList.Location = New System.Drawing.Point(996, 70)
        Me.cmdDebugList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdDebugList.Name = "cmdDebugList"
        Me.cmdDebugList.Size = New System.Drawing.Size(10, 17)
        Me.cmdDebugList.TabIndex = 43
        Me.cmdDebugList.Text = "Add"
        Me.cmdDebugList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDebugList.UseVisualStyleBackColor = True
        Me.cmdDebugList.Visible = False
        '
        'dlgFileOpen
        '
        Me.dlgFileOpen.Filter = resources.GetString("dlgFileOpen.Filter")
        Me.dlgFileOpen.Multiselect = True
        '
        'ttInfo
        '
        Me.ttInfo.AutoPopDelay = 20000
        Me.ttInfo.InitialDelay = 500
        Me.ttInfo.IsBalloon = True
        Me.ttInfo.ReshowDelay = 100
        '
        'TrayIcon
        '
        Me.TrayIcon.Text = "NotifyIcon1"
        Me.TrayIcon.Visible = True
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Location = New System.Drawing.Point(31, 57)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(33, 17)
        Me.lblAdd.TabIndex = 50
        Me.lblAdd.Text = "Add"
        '
        'panelAdd
        '
        Me.panelAdd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelAdd.Controls.Add(Me.imgAdd)
        Me.panelAdd.Controls.Add(Me.lblAdd)
        Me.panelAdd.Location = New System.Drawing.Point(13, 13)
        Me.panelAdd.Name = "panelAdd"
        Me.panelAdd.Size = New System.Drawing.Size(100, 80)
        Me.panelAdd.TabIndex = 51
        '
        'imgAdd
        '
        Me.imgAdd.Image = My.Resources.Resources.Add
        Me.imgAdd.Location = New System.Drawing.Point(21, 2)
        Me.imgAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgAdd.Name = "imgAdd"
        Me.imgAdd.Size = New System.Drawing.Size(52, 52)
        Me.imgAdd.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAdd.TabIndex = 49
        Me.imgAdd.TabStop = False
        '
        'lblColor
        '
        Me.lblColor.AutoSize = True
        Me.lblColor.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.lblColor.Location = New System.Drawing.Point(996, 52)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.Size = New System.Drawing.Size(16, 17)
        Me.lblColor.TabIndex = 52
        Me.lblColor.Text = "0"
        Me.lblColor.Visible = False
        '
        'lblColor2
        '
        Me.lblColor2.AutoSize = True
        Me.lblColor2.Location = New System.Drawing.Point(996, 35)
        Me.lblColor2.Name = "lblColor2"
        Me.lblColor2.Size = New System.Drawing.Size(16, 17)
        Me.lblColor2.TabIndex = 53
        Me.lblColor2.Text = "0"
        Me.lblColor2.Visible = False
        '
        'panelRemove
        '
        Me.panelRemove.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelRemove.Controls.Add(Me.imgRemove)
        Me.panelRemove.Controls.Add(Me.lblRemove)
        Me.panelRemove.Location = New System.Drawing.Point(119, 13)
        Me.panelRemove.Name = "panelRemove"
        Me.panelRemove.Size = New System.Drawing.Size(100, 80)
        Me.panelRemove.TabIndex = 54
        '
        'imgRemove
        '
        Me.imgRemove.Image = My.Resources.Resources.Remove
        Me.imgRemove.Location = New System.Drawing.Point(21, 2)
        Me.imgRemove.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgRemove.Name = "imgRemove"
        Me.imgRemove.Size = New System.Drawing.Size(52, 52)
        Me.imgRemove.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRemove.TabIndex = 49
        Me.imgRemove.TabStop = False
        '
        'lblRemove
        '
        Me.lblRemove.AutoSize = True
        Me.lblRemove.Location = New System.Drawing.Point(20, 57)
        Me.lblRemove.Name = "lblRemove"
        Me.lblRemove.Size = New System.Drawing.Size(60, 17)
        Me.lblRemove.TabIndex = 50
        Me.lblRemove.Text = "Remove"
        '
        'panelClear
        '
        Me.panelClear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelClear.Controls.Add(Me.imgClear)
        Me.panelClear.Controls.Add(Me.lblClear)
        Me.panelClear.Location = New System.Drawing.Point(225, 13)
        Me.panelClear.Name = "panelClear"
        Me.panelClear.Size = New System.Drawing.Size(100, 80)
        Me.panelClear.TabIndex = 55
        '
        'imgClear
        '
        Me.imgClear.Image = My.Resources.Resources.Clear
        Me.imgClear.Location = New System.Drawing.Point(23, 2)
        Me.imgClear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgClear.Name = "imgClear"
        Me.imgClear.Size = New System.Drawing.Size(52, 52)
        Me.imgClear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgClear.TabIndex = 49
        Me.imgClear.TabStop = False
        '
        'lblClear
        '
        Me.lblClear.AutoSize = True
        Me.lblClear.Location = New System.Drawing.Point(29, 57)
        Me.lblClear.Name = "lblClear"
        Me.lblClear.Size = New System.Drawing.Size(41, 17)
        Me.lblClear.TabIndex = 50
        Me.lblClear.Text = "Clear"
        '
        'panelPlay
        '
        Me.panelPlay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelPlay.Controls.Add(Me.imgPlay)
        Me.panelPlay.Controls.Add(Me.lblPlay)
        Me.panelPlay.Location = New System.Drawing.Point(331, 13)
        Me.panelPlay.Name = "panelPlay"
        Me.panelPlay.Size = New System.Drawing.Size(100, 80)
        Me.panelPlay.TabIndex = 56
        '
        'imgPlay
        '
        Me.imgPlay.Image = My.Resources.Resources.Play
        Me.imgPlay.Location = New System.Drawing.Point(23, 2)
        Me.imgPlay.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgPlay.Name = "imgPlay"
        Me.imgPlay.Size = New System.Drawing.Size(52, 52)
        Me.imgPlay.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgPlay.TabIndex = 49
        Me.imgPlay.TabStop = False
        '
        'lblPlay
        '
        Me.lblPlay.AutoSize = True
        Me.lblPlay.Location = New System.Drawing.Point(31, 57)
        Me.lblPlay.Name = "lblPlay"
        Me.lblPlay.Size = New System.Drawing.Size(35, 17)
        Me.lblPlay.TabIndex = 50
        Me.lblPlay.Text = "Play"
        '
        'panelSettings
        '
        Me.panelSettings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelSettings.Controls.Add(Me.imgSettings)
        Me.panelSettings.Controls.Add(Me.lblSettings)
        Me.panelSettings.Location = New System.Drawing.Point(543, 13)
        Me.panelSettings.Name = "panelSettings"
        Me.panelSettings.Size = New System.Drawing.Size(100, 80)
        Me.panelSettings.TabIndex = 57
        '
        'imgSettings
        '
        Me.imgSettings.Image = My.Resources.Resources.Settings
        Me.imgSettings.Location = New System.Drawing.Point(24, 2)
        Me.imgSettings.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgSettings.Name = "imgSettings"
        Me.imgSettings.Size = New System.Drawing.Size(52, 52)
        Me.imgSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSettings.TabIndex = 49
        Me.imgSettings.TabStop = False
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.Location = New System.Drawing.Point(21, 57)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(59, 17)
        Me.lblSettings.TabIndex = 50
        Me.lblSettings.Text = "Settings"
        '
        'panelConvert
        '
        Me.panelConvert.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelConvert.Controls.Add(Me.imgConvert)
        Me.panelConvert.Controls.Add(Me.lblConvert)
        Me.panelConvert.Location = New System.Drawing.Point(755, 13)
        Me.panelConvert.Name = "panelConvert"
        Me.panelConvert.Size = New System.Drawing.Size(100, 80)
        Me.panelConvert.TabIndex = 58
        '
        'imgConvert
        '
        Me.imgConvert.Image = My.Resources.Resources.Convert
        Me.imgConvert.Location = New System.Drawing.Point(24, 2)
        Me.imgConvert.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgConvert.Name = "imgConvert"
        Me.imgConvert.Size = New System.Drawing.Size(52, 52)
        Me.imgConvert.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgConvert.TabIndex = 49
        Me.imgConvert.TabStop = False
        '
        'lblConvert
        '
        Me.lblConvert.AutoSize = True
        Me.lblConvert.Location = New System.Drawing.Point(21, 57)
        Me.lblConvert.Name = "lblConvert"
        Me.lblConvert.Size = New System.Drawing.Size(57, 17)
        Me.lblConvert.TabIndex = 50
        Me.lblConvert.Text = "Convert"
        '
        'panelAbout
        '
        Me.panelAbout.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelAbout.Controls.Add(Me.imgAbout)
        Me.panelAbout.Controls.Add(Me.lblAbout)
        Me.panelAbout.Location = New System.Drawing.Point(861, 13)
        Me.panelAbout.Name = "panelAbout"
        Me.panelAbout.Size = New System.Drawing.Size(100, 80)
        Me.panelAbout.TabIndex = 59
        '
        'imgAbout
        '
        Me.imgAbout.Image = My.Resources.Resources.About
        Me.imgAbout.Location = New System.Drawing.Point(24, 2)
        Me.imgAbout.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgAbout.Name = "imgAbout"
        Me.imgAbout.Size = New System.Drawing.Size(52, 52)
        Me.imgAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgAbout.TabIndex = 49
        Me.imgAbout.TabStop = False
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Location = New System.Drawing.Point(27, 57)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(45, 17)
        Me.lblAbout.TabIndex = 50
        Me.lblAbout.Text = "About"
        '
        'panelProfiles
        '
        Me.panelProfiles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelProfiles.Controls.Add(Me.imgProfiles)
        Me.panelProfiles.Controls.Add(Me.lblProfiles)
        Me.panelProfiles.Location = New System.Drawing.Point(437, 13)
        Me.panelProfiles.Name = "panelProfiles"
        Me.panelProfiles.Size = New System.Drawing.Size(100, 80)
        Me.panelProfiles.TabIndex = 60
        '
        'imgProfiles
        '
        Me.imgProfiles.Image = My.Resources.Resources.Profiles
        Me.imgProfiles.Location = New System.Drawing.Point(24, 2)
        Me.imgProfiles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgProfiles.Name = "imgProfiles"
        Me.imgProfiles.Size = New System.Drawing.Size(52, 52)
        Me.imgProfiles.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgProfiles.TabIndex = 49
        Me.imgProfiles.TabStop = False
        '
        'lblProfiles
        '
        Me.lblProfiles.AutoSize = True
        Me.lblProfiles.Location = New System.Drawing.Point(21, 57)
        Me.lblProfiles.Name = "lblProfiles"
        Me.lblProfiles.Size = New System.Drawing.Size(55, 17)
        Me.lblProfiles.TabIndex = 50
        Me.lblProfiles.Text = "Profiles"
        '
        'panelOptions
        '
        Me.panelOptions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelOptions.Controls.Add(Me.imgOptions)
        Me.panelOptions.Controls.Add(Me.lblOptions)
        Me.panelOptions.Location = New System.Drawing.Point(649, 13)
        Me.panelOptions.Name = "panelOptions"
        Me.panelOptions.Size = New System.Drawing.Size(100, 80)
        Me.panelOptions.TabIndex = 61
        '
        'imgOptions
        '
        Me.imgOptions.Image = My.Resources.Resources.Options
        Me.imgOptions.Location = New System.Drawing.Point(24, 2)
        Me.imgOptions.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgOptions.Name = "imgOptions"
        Me.imgOptions.Size = New System.Drawing.Size(52, 52)
        Me.imgOptions.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOptions.TabIndex = 49
        Me.imgOptions.TabStop = False
        '
        'lblOptions
        '
        Me.lblOptions.AutoSize = True
        Me.lblOptions.Location = New System.Drawing.Point(21, 57)
        Me.lblOptions.Name = "lblOptions"
        Me.lblOptions.Size = New System.Drawing.Size(57, 17)
        Me.lblOptions.TabIndex = 50
        Me.lblOptions.Text = "Options"
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.panelAdd)
        Me.pForm.Controls.Add(Me.panelRemove)
        Me.pForm.Controls.Add(Me.panelClear)
        Me.pForm.Controls.Add(Me.panelPlay)
        Me.pForm.Controls.Add(Me.panelProfiles)
        Me.pForm.Controls.Add(Me.panelSettings)
        Me.pForm.Controls.Add(Me.panelOptions)
        Me.pForm.Controls.Add(Me.panelConvert)
        Me.pForm.Controls.Add(Me.panelAbout)
        Me.pForm.Controls.Add(Me.pSingle)
        Me.pForm.Location = New System.Drawing.Point(0, 0)
        Me.pForm.Name = "pForm"
        Me.pForm.Padding = New System.Windows.Forms.Padding(10)
        Me.pForm.Size = New System.Drawing.Size(988, 638)
        Me.pForm.TabIndex = 62
        '
        'pSingle
        '
        Me.pSingle.Location = New System.Drawing.Point(13, 106)
        Me.pSingle.Margin = New System.Windows.Forms.Padding(3, 10, 3, 3)
        Me.pSingle.Name = "pSingle"
        Me.pSingle.Size = New System.Drawing.Size(954, 511)
        Me.pSingle.TabIndex = 63
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 641)
        Me.Controls.Add(Me.pForm)
        Me.Controls.Add(Me.lblColor2)
        Me.Controls.Add(Me.cmdDebugList)
        Me.Controls.Add(Me.lblColor)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmMain"
        Me.Text = "MELTEDOR 2008.5"
        Me.panelAdd.ResumeLayout(False)
        Me.panelAdd.PerformLayout()
        CType(Me.imgAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRemove.ResumeLayout(False)
        Me.panelRemove.PerformLayout()
        CType(Me.imgRemove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelClear.ResumeLayout(False)
        Me.panelClear.PerformLayout()
        CType(Me.imgClear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelPlay.ResumeLayout(False)
        Me.panelPlay.PerformLayout()
        CType(Me.imgPlay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelSettings.ResumeLayout(False)
        Me.panelSettings.PerformLayout()
        CType(Me.imgSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelConvert.ResumeLayout(False)
        Me.panelConvert.PerformLayout()
        CType(Me.imgConvert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelAbout.ResumeLayout(False)
        Me.panelAbout.PerformLayout()
        CType(Me.imgAbout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelProfiles.ResumeLayout(False)
        Me.panelProfiles.PerformLayout()
        CType(Me.imgProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelOptions.ResumeLayout(False)
        Me.panelOptions.PerformLayout()
        CType(Me.imgOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pForm.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdDebugList As System.Windows.Forms.Button
    Friend WithEvents dlgFileOpen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ttInfo As System.Windows.Forms.ToolTip
    Friend WithEvents dlgFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TrayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents imgAdd As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents panelAdd As System.Windows.Forms.Panel
    Friend WithEvents lblColor As System.Windows.Forms.Label
    Friend WithEvents lblColor2 As System.Windows.Forms.Label
    Friend WithEvents panelRemove As System.Windows.Forms.Panel
    Friend WithEvents imgRemove As System.Windows.Forms.PictureBox
    Friend WithEvents lblRemove As System.Windows.Forms.Label
    Friend WithEvents panelClear As System.Windows.Forms.Panel
    Friend WithEvents imgClear As System.Windows.Forms.PictureBox
    Friend WithEvents lblClear As System.Windows.Forms.Label
    Friend WithEvents panelPlay As System.Windows.Forms.Panel
    Friend WithEvents imgPlay As System.Windows.Forms.PictureBox
    Friend WithEvents lblPlay As System.Windows.Forms.Label
    Friend WithEvents panelSettings As System.Windows.Forms.Panel
    Friend WithEvents imgSettings As System.Windows.Forms.PictureBox
    Friend WithEvents lblSettings As System.Windows.Forms.Label
    Friend WithEvents panelConvert As System.Windows.Forms.Panel
    Friend WithEvents imgConvert As System.Windows.Forms.PictureBox
    Friend WithEvents lblConvert As System.Windows.Forms.Label
    Friend WithEvents panelAbout As System.Windows.Forms.Panel
    Friend WithEvents imgAbout As System.Windows.Forms.PictureBox
    Friend WithEvents lblAbout As System.Windows.Forms.Label
    Friend WithEvents panelProfiles As System.Windows.Forms.Panel
    Friend WithEvents imgProfiles As System.Windows.Forms.PictureBox
    Friend WithEvents lblProfiles As System.Windows.Forms.Label
    Friend WithEvents panelOptions As System.Windows.Forms.Panel
    Friend WithEvents imgOptions As System.Windows.Forms.PictureBox
    Friend WithEvents lblOptions As System.Windows.Forms.Label
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pSingle As System.Windows.Forms.Panel
End Class
