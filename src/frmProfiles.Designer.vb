<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfiles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProfiles))
        Me.txtArgs = New System.Windows.Forms.TextBox
        Me.cmdUnlock = New System.Windows.Forms.Button
        Me.cmdLock = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog
        Me.dlgOpenProfile = New System.Windows.Forms.OpenFileDialog
        Me.Label1 = New System.Windows.Forms.Label
        Me.pForm = New System.Windows.Forms.Panel
        Me.imgHelp = New System.Windows.Forms.PictureBox
        Me.imgLockLocked = New System.Windows.Forms.PictureBox
        Me.imgLockOpen = New System.Windows.Forms.PictureBox
        Me.cmbName = New System.Windows.Forms.ComboBox
        Me.pForm.SuspendLayout()
        CType(Me.imgHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLockLocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLockOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtArgs
        '
        Me.txtArgs.Font = New System.Drawing.Font("Lucida Console", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArgs.Location = New System.Drawing.Point(15, 121)
        Me.txtArgs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtArgs.Multiline = True
        Me.txtArgs.Name = "txtArgs"
        Me.txtArgs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtArgs.Size = New System.Drawing.Size(483, 251)
        Me.txtArgs.TabIndex = 37
        '
        'cmdUnlock
        '
        Me.cmdUnlock.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnlock.Location = New System.Drawing.Point(254, 32)
        Me.cmdUnlock.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdUnlock.Name = "cmdUnlock"
        Me.cmdUnlock.Size = New System.Drawing.Size(100, 35)
        Me.cmdUnlock.TabIndex = 60
        Me.cmdUnlock.Text = "Unlock"
        Me.cmdUnlock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdUnlock.UseVisualStyleBackColor = True
        '
        'cmdLock
        '
        Me.cmdLock.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLock.Location = New System.Drawing.Point(148, 32)
        Me.cmdLock.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.Size = New System.Drawing.Size(100, 35)
        Me.cmdLock.TabIndex = 59
        Me.cmdLock.Text = "Lock"
        Me.cmdLock.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdLock.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(195, 386)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(176, 35)
        Me.cmdSave.TabIndex = 58
        Me.cmdSave.Text = "Save changes"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(15, 386)
        Me.cmdNew.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(174, 35)
        Me.cmdNew.TabIndex = 57
        Me.cmdNew.Text = "New Profile"
        Me.cmdNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(377, 386)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(121, 35)
        Me.cmdOK.TabIndex = 61
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'dlgSave
        '
        Me.dlgSave.DefaultExt = "meltedor.txt"
        Me.dlgSave.Filter = "Profiles ( *.meltedor.txt )|*.meltedor.txt"
        '
        'dlgOpenProfile
        '
        Me.dlgOpenProfile.DefaultExt = "meltedor.txt"
        Me.dlgOpenProfile.FileName = "OpenFileDialog1"
        Me.dlgOpenProfile.Filter = "Profiles ( *.meltedor.txt )|*.meltedor.txt"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 17)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Profile"
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.imgHelp)
        Me.pForm.Controls.Add(Me.cmdNew)
        Me.pForm.Controls.Add(Me.cmdSave)
        Me.pForm.Controls.Add(Me.cmdLock)
        Me.pForm.Controls.Add(Me.cmdUnlock)
        Me.pForm.Controls.Add(Me.imgLockLocked)
        Me.pForm.Controls.Add(Me.imgLockOpen)
        Me.pForm.Controls.Add(Me.cmdOK)
        Me.pForm.Controls.Add(Me.cmbName)
        Me.pForm.Controls.Add(Me.Label1)
        Me.pForm.Controls.Add(Me.txtArgs)
        Me.pForm.Location = New System.Drawing.Point(0, 0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(515, 434)
        Me.pForm.TabIndex = 64
        '
        'imgHelp
        '
        Me.imgHelp.Image = CType(resources.GetObject("imgHelp.Image"), System.Drawing.Image)
        Me.imgHelp.Location = New System.Drawing.Point(446, 23)
        Me.imgHelp.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgHelp.Name = "imgHelp"
        Me.imgHelp.Size = New System.Drawing.Size(42, 42)
        Me.imgHelp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgHelp.TabIndex = 65
        Me.imgHelp.TabStop = False
        '
        'imgLockLocked
        '
        Me.imgLockLocked.Image = My.Resources.Resources.Lock
        Me.imgLockLocked.Location = New System.Drawing.Point(383, 19)
        Me.imgLockLocked.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgLockLocked.Name = "imgLockLocked"
        Me.imgLockLocked.Size = New System.Drawing.Size(48, 48)
        Me.imgLockLocked.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLockLocked.TabIndex = 55
        Me.imgLockLocked.TabStop = False
        Me.imgLockLocked.Visible = False
        '
        'imgLockOpen
        '
        Me.imgLockOpen.Image = My.Resources.Resources.Unlock
        Me.imgLockOpen.Location = New System.Drawing.Point(378, 19)
        Me.imgLockOpen.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.imgLockOpen.Name = "imgLockOpen"
        Me.imgLockOpen.Size = New System.Drawing.Size(48, 48)
        Me.imgLockOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLockOpen.TabIndex = 56
        Me.imgLockOpen.TabStop = False
        '
        'cmbName
        '
        Me.cmbName.FormattingEnabled = True
        Me.cmbName.Location = New System.Drawing.Point(15, 87)
        Me.cmbName.MaxDropDownItems = 30
        Me.cmbName.Name = "cmbName"
        Me.cmbName.Size = New System.Drawing.Size(483, 24)
        Me.cmbName.TabIndex = 64
        '
        'frmProfiles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 455)
        Me.ControlBox = False
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmProfiles"
        Me.ShowInTaskbar = False
        Me.Text = "Profiles"
        Me.pForm.ResumeLayout(False)
        Me.pForm.PerformLayout()
        CType(Me.imgHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLockLocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLockOpen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtArgs As System.Windows.Forms.TextBox
    Friend WithEvents imgLockLocked As System.Windows.Forms.PictureBox
    Friend WithEvents imgLockOpen As System.Windows.Forms.PictureBox
    Friend WithEvents cmdUnlock As System.Windows.Forms.Button
    Friend WithEvents cmdLock As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgOpenProfile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pForm As System.Windows.Forms.Panel
    Friend WithEvents cmbName As System.Windows.Forms.ComboBox
    Friend WithEvents imgHelp As System.Windows.Forms.PictureBox
End Class
