<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrash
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
        Me.lblCrash = New System.Windows.Forms.Label
        Me.lvCrash = New System.Windows.Forms.ListView
        Me.colFile = New System.Windows.Forms.ColumnHeader
        Me.colCommand = New System.Windows.Forms.ColumnHeader
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblCrash
        '
        Me.lblCrash.Location = New System.Drawing.Point(12, 12)
        Me.lblCrash.Name = "lblCrash"
        Me.lblCrash.Size = New System.Drawing.Size(656, 20)
        Me.lblCrash.TabIndex = 0
        Me.lblCrash.Text = "FFmpeg produced no output for these files:"
        '
        'lvCrash
        '
        Me.lvCrash.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFile, Me.colCommand})
        Me.lvCrash.FullRowSelect = True
        Me.lvCrash.Location = New System.Drawing.Point(12, 40)
        Me.lvCrash.Name = "lvCrash"
        Me.lvCrash.Size = New System.Drawing.Size(656, 260)
        Me.lvCrash.TabIndex = 1
        Me.lvCrash.UseCompatibleStateImageBehavior = False
        Me.lvCrash.View = System.Windows.Forms.View.Details
        '
        'colFile
        '
        Me.colFile.Text = "File"
        Me.colFile.Width = 160
        '
        'colCommand
        '
        Me.colCommand.Text = "Command line"
        Me.colCommand.Width = 480
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(568, 310)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 30)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmCrash
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(680, 352)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lvCrash)
        Me.Controls.Add(Me.lblCrash)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmCrash"
        Me.ShowInTaskbar = False
        Me.Text = "Failed conversions"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCrash As System.Windows.Forms.Label
    Friend WithEvents lvCrash As System.Windows.Forms.ListView
    Friend WithEvents colFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents colCommand As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
