<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreferences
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
        Me.components = New System.ComponentModel.Container()
        Me.panelPrefs = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpAppearance = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMonoFont = New System.Windows.Forms.TextBox()
        Me.cmdMonoFont = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmbButtons = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbTabStyles = New System.Windows.Forms.ComboBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtListFont = New System.Windows.Forms.TextBox()
        Me.cmdListFont = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtTextFont = New System.Windows.Forms.TextBox()
        Me.cmdTextFont = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.dlgMonoFont = New System.Windows.Forms.FontDialog()
        Me.dlgTextFont = New System.Windows.Forms.FontDialog()
        Me.dlgListFont = New System.Windows.Forms.FontDialog()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.pForm = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optProgress_Window = New System.Windows.Forms.RadioButton()
        Me.optProgress_Console = New System.Windows.Forms.RadioButton()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.panelPrefs.SuspendLayout()
        Me.grpAppearance.SuspendLayout()
        Me.pForm.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelPrefs
        '
        Me.panelPrefs.Controls.Add(Me.grpAppearance)
        Me.panelPrefs.Controls.Add(Me.GroupBox1)
        Me.panelPrefs.Location = New System.Drawing.Point(7, 6)
        Me.panelPrefs.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panelPrefs.Name = "panelPrefs"
        Me.panelPrefs.Size = New System.Drawing.Size(467, 415)
        Me.panelPrefs.TabIndex = 81
        '
        'grpAppearance
        '
        Me.grpAppearance.Controls.Add(Me.Label2)
        Me.grpAppearance.Controls.Add(Me.txtMonoFont)
        Me.grpAppearance.Controls.Add(Me.cmdMonoFont)
        Me.grpAppearance.Controls.Add(Me.Label17)
        Me.grpAppearance.Controls.Add(Me.cmbButtons)
        Me.grpAppearance.Controls.Add(Me.Label19)
        Me.grpAppearance.Controls.Add(Me.cmbTabStyles)
        Me.grpAppearance.Controls.Add(Me.Label24)
        Me.grpAppearance.Controls.Add(Me.txtListFont)
        Me.grpAppearance.Controls.Add(Me.cmdListFont)
        Me.grpAppearance.Controls.Add(Me.Label25)
        Me.grpAppearance.Controls.Add(Me.txtTextFont)
        Me.grpAppearance.Controls.Add(Me.cmdTextFont)
        Me.grpAppearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAppearance.Location = New System.Drawing.Point(3, 2)
        Me.grpAppearance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpAppearance.Name = "grpAppearance"
        Me.grpAppearance.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.grpAppearance.Size = New System.Drawing.Size(446, 211)
        Me.grpAppearance.TabIndex = 4
        Me.grpAppearance.TabStop = False
        Me.grpAppearance.Text = "Fonts and appearance"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(9, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Monospace font"
        '
        'txtMonoFont
        '
        Me.txtMonoFont.Location = New System.Drawing.Point(135, 93)
        Me.txtMonoFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtMonoFont.Name = "txtMonoFont"
        Me.txtMonoFont.Size = New System.Drawing.Size(207, 22)
        Me.txtMonoFont.TabIndex = 13
        '
        'cmdMonoFont
        '
        Me.cmdMonoFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMonoFont.Location = New System.Drawing.Point(357, 89)
        Me.cmdMonoFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdMonoFont.Name = "cmdMonoFont"
        Me.cmdMonoFont.Size = New System.Drawing.Size(68, 30)
        Me.cmdMonoFont.TabIndex = 12
        Me.cmdMonoFont.Text = "Font"
        Me.cmdMonoFont.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(9, 173)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 17)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Button style"
        '
        'cmbButtons
        '
        Me.cmbButtons.FormattingEnabled = True
        Me.cmbButtons.Items.AddRange(New Object() {"Normal", "FlatButtons"})
        Me.cmbButtons.Location = New System.Drawing.Point(135, 170)
        Me.cmbButtons.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbButtons.Name = "cmbButtons"
        Me.cmbButtons.Size = New System.Drawing.Size(290, 24)
        Me.cmbButtons.TabIndex = 10
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(9, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(66, 17)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Tab style"
        '
        'cmbTabStyles
        '
        Me.cmbTabStyles.FormattingEnabled = True
        Me.cmbTabStyles.Items.AddRange(New Object() {"Normal", "Buttons", "FlatButtons"})
        Me.cmbTabStyles.Location = New System.Drawing.Point(135, 135)
        Me.cmbTabStyles.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmbTabStyles.Name = "cmbTabStyles"
        Me.cmbTabStyles.Size = New System.Drawing.Size(290, 24)
        Me.cmbTabStyles.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 17)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "List font"
        '
        'txtListFont
        '
        Me.txtListFont.Location = New System.Drawing.Point(135, 59)
        Me.txtListFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtListFont.Name = "txtListFont"
        Me.txtListFont.Size = New System.Drawing.Size(207, 22)
        Me.txtListFont.TabIndex = 6
        '
        'cmdListFont
        '
        Me.cmdListFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdListFont.Location = New System.Drawing.Point(357, 55)
        Me.cmdListFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdListFont.Name = "cmdListFont"
        Me.cmdListFont.Size = New System.Drawing.Size(68, 30)
        Me.cmdListFont.TabIndex = 5
        Me.cmdListFont.Text = "Font"
        Me.cmdListFont.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 28)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 17)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Label font"
        '
        'txtTextFont
        '
        Me.txtTextFont.Location = New System.Drawing.Point(135, 25)
        Me.txtTextFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTextFont.Name = "txtTextFont"
        Me.txtTextFont.Size = New System.Drawing.Size(207, 22)
        Me.txtTextFont.TabIndex = 3
        '
        'cmdTextFont
        '
        Me.cmdTextFont.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTextFont.Location = New System.Drawing.Point(357, 21)
        Me.cmdTextFont.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdTextFont.Name = "cmdTextFont"
        Me.cmdTextFont.Size = New System.Drawing.Size(68, 30)
        Me.cmdTextFont.TabIndex = 2
        Me.cmdTextFont.Text = "Font"
        Me.cmdTextFont.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.Location = New System.Drawing.Point(368, 425)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(93, 33)
        Me.cmdOK.TabIndex = 82
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdReset
        '
        Me.cmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdReset.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.Location = New System.Drawing.Point(169, 425)
        Me.cmdReset.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(193, 33)
        Me.cmdReset.TabIndex = 83
        Me.cmdReset.Text = "Reset to defaults"
        Me.cmdReset.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.panelPrefs)
        Me.pForm.Controls.Add(Me.cmdReset)
        Me.pForm.Controls.Add(Me.cmdOK)
        Me.pForm.Location = New System.Drawing.Point(0, 0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(479, 471)
        Me.pForm.TabIndex = 84
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optProgress_Console)
        Me.GroupBox1.Controls.Add(Me.optProgress_Window)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(446, 93)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Progress window"
        '
        'optProgress_Window
        '
        Me.optProgress_Window.AutoSize = True
        Me.optProgress_Window.Checked = True
        Me.optProgress_Window.Location = New System.Drawing.Point(12, 25)
        Me.optProgress_Window.Name = "optProgress_Window"
        Me.optProgress_Window.Size = New System.Drawing.Size(170, 21)
        Me.optProgress_Window.TabIndex = 0
        Me.optProgress_Window.TabStop = True
        Me.optProgress_Window.Text = "Show progress window"
        Me.tt.SetToolTip(Me.optProgress_Window, "If you are having problems with the progress window" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then please choose the FFmpeg co" & _
                "nsole window instead")
        Me.optProgress_Window.UseVisualStyleBackColor = True
        '
        'optProgress_Console
        '
        Me.optProgress_Console.AutoSize = True
        Me.optProgress_Console.Location = New System.Drawing.Point(12, 52)
        Me.optProgress_Console.Name = "optProgress_Console"
        Me.optProgress_Console.Size = New System.Drawing.Size(242, 21)
        Me.optProgress_Console.TabIndex = 1
        Me.optProgress_Console.Text = "Show the FFmpeg console window"
        Me.optProgress_Console.UseVisualStyleBackColor = True
        '
        'frmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 483)
        Me.ControlBox = False
        Me.Controls.Add(Me.pForm)
        Me.Name = "frmPreferences"
        Me.ShowInTaskbar = False
        Me.Text = "Preferences"
        Me.panelPrefs.ResumeLayout(False)
        Me.grpAppearance.ResumeLayout(False)
        Me.grpAppearance.PerformLayout()
        Me.pForm.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panelPrefs As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpAppearance As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMonoFont As System.Windows.Forms.TextBox
    Friend WithEvents cmdMonoFont As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmbButtons As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbTabStyles As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtListFont As System.Windows.Forms.TextBox
    Friend WithEvents cmdListFont As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtTextFont As System.Windows.Forms.TextBox
    Friend WithEvents cmdTextFont As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents dlgMonoFont As System.Windows.Forms.FontDialog
    Friend WithEvents dlgTextFont As System.Windows.Forms.FontDialog
    Friend WithEvents dlgListFont As System.Windows.Forms.FontDialog
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents pForm As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optProgress_Console As System.Windows.Forms.RadioButton
    Friend WithEvents optProgress_Window As System.Windows.Forms.RadioButton
    Friend WithEvents tt As System.Windows.Forms.ToolTip
End Class
