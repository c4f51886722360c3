<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.lstNav = New System.Windows.Forms.ListBox
        Me.pPage = New System.Windows.Forms.Panel
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lstNav
        '
        Me.lstNav.FormattingEnabled = True
        Me.lstNav.IntegralHeight = False
        Me.lstNav.ItemHeight = 16
        Me.lstNav.Location = New System.Drawing.Point(12, 12)
        Me.lstNav.Name = "lstNav"
        Me.lstNav.Size = New System.Drawing.Size(170, 443)
        Me.lstNav.TabIndex = 0
        '
        'pPage
        '
        Me.pPage.Location = New System.Drawing.Point(190, 12)
        Me.pPage.Name = "pPage"
        Me.pPage.Size = New System.Drawing.Size(445, 443)
        Me.pPage.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(535, 465)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 30)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 507)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.pPage)
        Me.Controls.Add(Me.lstNav)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSettings"
        Me.ShowInTaskbar = False
        Me.Text = "Settings"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstNav As System.Windows.Forms.ListBox
    Friend WithEvents pPage As System.Windows.Forms.Panel
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
