<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainSub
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
        Me.pDouble = New System.Windows.Forms.SplitContainer
        Me.lvFiles = New System.Windows.Forms.ListView
        Me.colName = New System.Windows.Forms.ColumnHeader
        Me.colExtension = New System.Windows.Forms.ColumnHeader
        Me.colSize = New System.Windows.Forms.ColumnHeader
        Me.colDuration = New System.Windows.Forms.ColumnHeader
        Me.colAudioCodec = New System.Windows.Forms.ColumnHeader
        Me.colAudioBitrate = New System.Windows.Forms.ColumnHeader
        Me.colChannels = New System.Windows.Forms.ColumnHeader
        Me.colSamplingRate = New System.Windows.Forms.ColumnHeader
        Me.colVideoCodec = New System.Windows.Forms.ColumnHeader
        Me.colVideoBitrate = New System.Windows.Forms.ColumnHeader
        Me.colResolution = New System.Windows.Forms.ColumnHeader
        Me.colFramerate = New System.Windows.Forms.ColumnHeader
        Me.mnuFiles = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuInfoPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.txtInfo = New System.Windows.Forms.TextBox
        Me.pDouble.Panel1.SuspendLayout()
        Me.pDouble.Panel2.SuspendLayout()
        Me.pDouble.SuspendLayout()
        Me.mnuFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'pDouble
        '
        Me.pDouble.Location = New System.Drawing.Point(0, 0)
        Me.pDouble.Name = "pDouble"
        '
        'pDouble.Panel1
        '
        Me.pDouble.Panel1.Controls.Add(Me.lvFiles)
        '
        'pDouble.Panel2
        '
        Me.pDouble.Panel2.Controls.Add(Me.txtInfo)
        Me.pDouble.Size = New System.Drawing.Size(954, 511)
        Me.pDouble.SplitterDistance = 640
        Me.pDouble.TabIndex = 0
        '
        'lvFiles
        '
        Me.lvFiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFiles.CheckBoxes = True
        Me.lvFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colName, Me.colExtension, Me.colSize, Me.colDuration, Me.colAudioCodec, Me.colAudioBitrate, Me.colChannels, Me.colSamplingRate, Me.colVideoCodec, Me.colVideoBitrate, Me.colResolution, Me.colFramerate})
        Me.lvFiles.ContextMenuStrip = Me.mnuFiles
        Me.lvFiles.FullRowSelect = True
        Me.lvFiles.Location = New System.Drawing.Point(0, 0)
        Me.lvFiles.Name = "lvFiles"
        Me.lvFiles.Size = New System.Drawing.Size(944, 501)
        Me.lvFiles.TabIndex = 0
        Me.lvFiles.UseCompatibleStateImageBehavior = False
        Me.lvFiles.View = System.Windows.Forms.View.Details
        '
        'colName
        '
        Me.colName.Text = "Name"
        Me.colName.Width = 180
        '
        'colExtension
        '
        Me.colExtension.Text = "Extension"
        '
        'colSize
        '
        Me.colSize.Text = "Size"
        Me.colSize.Width = 80
        '
        'colDuration
        '
        Me.colDuration.Text = "Duration"
        Me.colDuration.Width = 80
        '
        'colAudioCodec
        '
        Me.colAudioCodec.Text = "Audio codec"
        Me.colAudioCodec.Width = 100
        '
        'colAudioBitrate
        '
        Me.colAudioBitrate.Text = "Bitrate"
        Me.colAudioBitrate.Width = 80
        '
        'colChannels
        '
        Me.colChannels.Text = "Channels"
        Me.colChannels.Width = 80
        '
        'colSamplingRate
        '
        Me.colSamplingRate.Text = "Sampling rate"
        Me.colSamplingRate.Width = 90
        '
        'colVideoCodec
        '
        Me.colVideoCodec.Text = "Video codec"
        Me.colVideoCodec.Width = 100
        '
        'colVideoBitrate
        '
        Me.colVideoBitrate.Text = "Bitrate"
        Me.colVideoBitrate.Width = 80
        '
        'colResolution
        '
        Me.colResolution.Text = "Resolution"
        Me.colResolution.Width = 80
        '
        'colFramerate
        '
        Me.colFramerate.Text = "Frame rate"
        Me.colFramerate.Width = 80
        '
        'mnuFiles
        '
        Me.mnuFiles.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInfoPanel})
        Me.mnuFiles.Name = "mnuFiles"
        Me.mnuFiles.Size = New System.Drawing.Size(220, 28)
        '
        'mnuInfoPanel
        '
        Me.mnuInfoPanel.Name = "mnuInfoPanel"
        Me.mnuInfoPanel.Size = New System.Drawing.Size(219, 24)
        Me.mnuInfoPanel.Text = "Show or hide the info panel"
        '
        'txtInfo
        '
        Me.txtInfo.Location = New System.Drawing.Point(0, 0)
        Me.txtInfo.Multiline = True
        Me.txtInfo.Name = "txtInfo"
        Me.txtInfo.ReadOnly = True
        Me.txtInfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInfo.Size = New System.Drawing.Size(310, 511)
        Me.txtInfo.TabIndex = 0
        Me.txtInfo.WordWrap = False
        '
        'frmMainSub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(954, 511)
        Me.Controls.Add(Me.pDouble)
        Me.Name = "frmMainSub"
        Me.Text = "frmMainSub"
        Me.pDouble.Panel1.ResumeLayout(False)
        Me.pDouble.Panel2.ResumeLayout(False)
        Me.pDouble.Panel2.PerformLayout()
        Me.pDouble.ResumeLayout(False)
        Me.mnuFiles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pDouble As System.Windows.Forms.SplitContainer
    Friend WithEvents lvFiles As System.Windows.Forms.ListView
    Friend WithEvents colName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colExtension As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSize As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDuration As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAudioCodec As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAudioBitrate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colChannels As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSamplingRate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVideoCodec As System.Windows.Forms.ColumnHeader
    Friend WithEvents colVideoBitrate As System.Windows.Forms.ColumnHeader
    Friend WithEvents colResolution As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFramerate As System.Windows.Forms.ColumnHeader
    Friend WithEvents mnuFiles As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuInfoPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtInfo As System.Windows.Forms.TextBox
End Class
