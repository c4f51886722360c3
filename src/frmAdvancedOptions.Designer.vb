<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdvancedOptions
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
        Me.grpThreads = New System.Windows.Forms.GroupBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.cmbThreads = New System.Windows.Forms.ComboBox()
        Me.lblThreads = New System.Windows.Forms.Label()
        Me.chkMultithreading = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdAdvanced = New System.Windows.Forms.Button()
        Me.pForm.SuspendLayout()
        Me.grpThreads.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.grpThreads)
        Me.pForm.Controls.Add(Me.GroupBox2)
        Me.pForm.Location = New System.Drawing.Point(10, 0)
        Me.pForm.Margin = New System.Windows.Forms.Padding(0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(430, 420)
        Me.pForm.TabIndex = 75
        '
        'grpThreads
        '
        Me.grpThreads.Controls.Add(Me.PictureBox9)
        Me.grpThreads.Controls.Add(Me.cmbThreads)
        Me.grpThreads.Controls.Add(Me.lblThreads)
        Me.grpThreads.Controls.Add(Me.chkMultithreading)
        Me.grpThreads.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpThreads.Location = New System.Drawing.Point(0, 0)
        Me.grpThreads.Margin = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.grpThreads.Name = "grpThreads"
        Me.grpThreads.Size = New System.Drawing.Size(420, 98)
        Me.grpThreads.TabIndex = 27
        Me.grpThreads.TabStop = False
        Me.grpThreads.Text = "Multithreading"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = Global.MELTEDOR.My.Resources.Resources.Threading
        Me.PictureBox9.Location = New System.Drawing.Point(345, 26)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 52
        Me.PictureBox9.TabStop = False
        '
        'cmbThreads
        '
        Me.cmbThreads.Enabled = False
        Me.cmbThreads.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbThreads.FormattingEnabled = True
        Me.cmbThreads.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.cmbThreads.Location = New System.Drawing.Point(189, 57)
        Me.cmbThreads.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbThreads.Name = "cmbThreads"
        Me.cmbThreads.Size = New System.Drawing.Size(79, 24)
        Me.cmbThreads.TabIndex = 19
        '
        'lblThreads
        '
        Me.lblThreads.AutoSize = True
        Me.lblThreads.Enabled = False
        Me.lblThreads.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThreads.Location = New System.Drawing.Point(32, 59)
        Me.lblThreads.Name = "lblThreads"
        Me.lblThreads.Size = New System.Drawing.Size(137, 17)
        Me.lblThreads.TabIndex = 18
        Me.lblThreads.Text = "Number of threads"
        '
        'chkMultithreading
        '
        Me.chkMultithreading.AutoSize = True
        Me.chkMultithreading.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultithreading.Location = New System.Drawing.Point(11, 25)
        Me.chkMultithreading.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkMultithreading.Name = "chkMultithreading"
        Me.chkMultithreading.Size = New System.Drawing.Size(331, 21)
        Me.chkMultithreading.TabIndex = 17
        Me.chkMultithreading.Text = "Enable multithreading for supported codecs" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.chkMultithreading.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdAdvanced)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 102)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 103)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Advanced options"
        '
        'cmdAdvanced
        '
        Me.cmdAdvanced.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdvanced.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdvanced.Location = New System.Drawing.Point(45, 33)
        Me.cmdAdvanced.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdAdvanced.Name = "cmdAdvanced"
        Me.cmdAdvanced.Size = New System.Drawing.Size(349, 43)
        Me.cmdAdvanced.TabIndex = 22
        Me.cmdAdvanced.Text = "Show advanced options"
        Me.cmdAdvanced.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdAdvanced.UseVisualStyleBackColor = True
        '
        'frmAdvancedOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 498)
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmAdvancedOptions"
        Me.Text = "frmAdvancedOptions"
        Me.pForm.ResumeLayout(False)
        Me.grpThreads.ResumeLayout(False)
        Me.grpThreads.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pForm As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpThreads As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents cmbThreads As System.Windows.Forms.ComboBox
    Friend WithEvents lblThreads As System.Windows.Forms.Label
    Friend WithEvents chkMultithreading As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAdvanced As System.Windows.Forms.Button
End Class
