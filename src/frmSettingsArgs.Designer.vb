<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingsArgs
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
        Me.grpProfiles = New System.Windows.Forms.GroupBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.txtArgs = New System.Windows.Forms.TextBox()
        Me.pForm.SuspendLayout()
        Me.grpProfiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.grpProfiles)
        Me.pForm.Location = New System.Drawing.Point(10, 10)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 420)
        Me.pForm.TabIndex = 78
        Me.pForm.Visible = False
        '
        'grpProfiles
        '
        Me.grpProfiles.Controls.Add(Me.cmdSave)
        Me.grpProfiles.Controls.Add(Me.cmdEdit)
        Me.grpProfiles.Controls.Add(Me.txtArgs)
        Me.grpProfiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpProfiles.Location = New System.Drawing.Point(0, 0)
        Me.grpProfiles.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.grpProfiles.Name = "grpProfiles"
        Me.grpProfiles.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpProfiles.Size = New System.Drawing.Size(420, 277)
        Me.grpProfiles.TabIndex = 37
        Me.grpProfiles.TabStop = False
        Me.grpProfiles.Text = "FFMPEG Command-line Parameters"
        '
        'cmdSave
        '
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSave.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(16, 223)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(110, 36)
        Me.cmdSave.TabIndex = 37
        Me.cmdSave.Text = "Save"
        Me.cmdSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdEdit.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.Location = New System.Drawing.Point(139, 223)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(110, 36)
        Me.cmdEdit.TabIndex = 38
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'txtArgs
        '
        Me.txtArgs.Font = New System.Drawing.Font("Lucida Console", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArgs.Location = New System.Drawing.Point(16, 29)
        Me.txtArgs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtArgs.Multiline = True
        Me.txtArgs.Name = "txtArgs"
        Me.txtArgs.ReadOnly = True
        Me.txtArgs.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtArgs.Size = New System.Drawing.Size(387, 176)
        Me.txtArgs.TabIndex = 36
        '
        'frmSettingsArgs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 453)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmSettingsArgs"
        Me.Text = "frmSettingsArgs"
        Me.pForm.ResumeLayout(False)
        Me.grpProfiles.ResumeLayout(False)
        Me.grpProfiles.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpProfiles As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents txtArgs As System.Windows.Forms.TextBox
End Class
