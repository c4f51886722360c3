<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLAME_Advanced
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLAME_Advanced))
        Me.Tabs = New System.Windows.Forms.TabControl()
        Me.tabAdvanced = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkDeinterlace = New System.Windows.Forms.CheckBox()
        Me.txtMinrate = New System.Windows.Forms.TextBox()
        Me.chkMinrate = New System.Windows.Forms.CheckBox()
        Me.cmbCoder = New System.Windows.Forms.ComboBox()
        Me.chkMBD = New System.Windows.Forms.CheckBox()
        Me.txtBuffsize = New System.Windows.Forms.TextBox()
        Me.chkBuffsize = New System.Windows.Forms.CheckBox()
        Me.cmbMBD = New System.Windows.Forms.ComboBox()
        Me.chkPreCMP = New System.Windows.Forms.CheckBox()
        Me.cmbIDCTCmp = New System.Windows.Forms.ComboBox()
        Me.chkMacroCMP = New System.Windows.Forms.CheckBox()
        Me.txtMaxRate = New System.Windows.Forms.TextBox()
        Me.chkCoder = New System.Windows.Forms.CheckBox()
        Me.cmbCMP = New System.Windows.Forms.ComboBox()
        Me.chkMe = New System.Windows.Forms.CheckBox()
        Me.cmbMe = New System.Windows.Forms.ComboBox()
        Me.cmbSubCMP = New System.Windows.Forms.ComboBox()
        Me.chkMaxRate = New System.Windows.Forms.CheckBox()
        Me.cmbPreCMP = New System.Windows.Forms.ComboBox()
        Me.chkFullCMP = New System.Windows.Forms.CheckBox()
        Me.cmbMacroCMP = New System.Windows.Forms.ComboBox()
        Me.chkIDCTCmp = New System.Windows.Forms.CheckBox()
        Me.chkSubCMP = New System.Windows.Forms.CheckBox()
        Me.tabFlags = New System.Windows.Forms.TabPage()
        Me.panelFlags_1 = New System.Windows.Forms.Panel()
        Me.chkAIV = New System.Windows.Forms.CheckBox()
        Me.chkQPRD = New System.Windows.Forms.CheckBox()
        Me.chkCBP = New System.Windows.Forms.CheckBox()
        Me.chkAIC = New System.Windows.Forms.CheckBox()
        Me.chkUMV = New System.Windows.Forms.CheckBox()
        Me.chkBITEXACT = New System.Windows.Forms.CheckBox()
        Me.chkTRELL = New System.Windows.Forms.CheckBox()
        Me.chkALT = New System.Windows.Forms.CheckBox()
        Me.chkILDCT = New System.Windows.Forms.CheckBox()
        Me.chkLOWDELAY = New System.Windows.Forms.CheckBox()
        Me.chkNAQ = New System.Windows.Forms.CheckBox()
        Me.chkPSNR = New System.Windows.Forms.CheckBox()
        Me.chkGRAY = New System.Windows.Forms.CheckBox()
        Me.chkPART = New System.Windows.Forms.CheckBox()
        Me.chkGMC = New System.Windows.Forms.CheckBox()
        Me.chkMV0 = New System.Windows.Forms.CheckBox()
        Me.chkLOOP = New System.Windows.Forms.CheckBox()
        Me.chkQPEL = New System.Windows.Forms.CheckBox()
        Me.chkOBMC = New System.Windows.Forms.CheckBox()
        Me.chkMV4 = New System.Windows.Forms.CheckBox()
        Me.tabFlags2 = New System.Windows.Forms.TabPage()
        Me.panelFlags_2 = New System.Windows.Forms.Panel()
        Me.chkSCAN_OFFSET = New System.Windows.Forms.CheckBox()
        Me.chkILME = New System.Windows.Forms.CheckBox()
        Me.chkSLICE = New System.Windows.Forms.CheckBox()
        Me.chkCGOP = New System.Windows.Forms.CheckBox()
        Me.panelFlags2 = New System.Windows.Forms.Panel()
        Me.chkFAST = New System.Windows.Forms.CheckBox()
        Me.chkSGOP = New System.Windows.Forms.CheckBox()
        Me.chkNOOUT = New System.Windows.Forms.CheckBox()
        Me.chkLOCAL_HEADER = New System.Windows.Forms.CheckBox()
        Me.chkWPRED = New System.Windows.Forms.CheckBox()
        Me.chkBPYRAMID = New System.Windows.Forms.CheckBox()
        Me.chkMIXED_REFS = New System.Windows.Forms.CheckBox()
        Me.chkDCT8x8 = New System.Windows.Forms.CheckBox()
        Me.chkFASTPSKIP = New System.Windows.Forms.CheckBox()
        Me.chkBRDO = New System.Windows.Forms.CheckBox()
        Me.chkAUD = New System.Windows.Forms.CheckBox()
        Me.chkSKIPRD = New System.Windows.Forms.CheckBox()
        Me.chkNON_LINEAR_Q = New System.Windows.Forms.CheckBox()
        Me.chkDROP_FRAME_TIMECODE = New System.Windows.Forms.CheckBox()
        Me.chkIVLC = New System.Windows.Forms.CheckBox()
        Me.pFlags2 = New System.Windows.Forms.Panel()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.ttHelp = New System.Windows.Forms.ToolTip(Me.components)
        Me.pForm = New System.Windows.Forms.Panel()
        Me.Tabs.SuspendLayout()
        Me.tabAdvanced.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabFlags.SuspendLayout()
        Me.panelFlags_1.SuspendLayout()
        Me.tabFlags2.SuspendLayout()
        Me.panelFlags_2.SuspendLayout()
        Me.panelFlags2.SuspendLayout()
        Me.pForm.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.tabAdvanced)
        Me.Tabs.Controls.Add(Me.tabFlags)
        Me.Tabs.Controls.Add(Me.tabFlags2)
        Me.Tabs.Location = New System.Drawing.Point(9, 9)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedIndex = 0
        Me.Tabs.Size = New System.Drawing.Size(452, 500)
        Me.Tabs.TabIndex = 0
        '
        'tabAdvanced
        '
        Me.tabAdvanced.Controls.Add(Me.Panel1)
        Me.tabAdvanced.Location = New System.Drawing.Point(4, 25)
        Me.tabAdvanced.Name = "tabAdvanced"
        Me.tabAdvanced.Size = New System.Drawing.Size(444, 471)
        Me.tabAdvanced.TabIndex = 2
        Me.tabAdvanced.Text = "Advanced"
        Me.tabAdvanced.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkDeinterlace)
        Me.Panel1.Controls.Add(Me.txtMinrate)
        Me.Panel1.Controls.Add(Me.chkMinrate)
        Me.Panel1.Controls.Add(Me.cmbCoder)
        Me.Panel1.Controls.Add(Me.chkMBD)
        Me.Panel1.Controls.Add(Me.txtBuffsize)
        Me.Panel1.Controls.Add(Me.chkBuffsize)
        Me.Panel1.Controls.Add(Me.cmbMBD)
        Me.Panel1.Controls.Add(Me.chkPreCMP)
        Me.Panel1.Controls.Add(Me.cmbIDCTCmp)
        Me.Panel1.Controls.Add(Me.chkMacroCMP)
        Me.Panel1.Controls.Add(Me.txtMaxRate)
        Me.Panel1.Controls.Add(Me.chkCoder)
        Me.Panel1.Controls.Add(Me.cmbCMP)
        Me.Panel1.Controls.Add(Me.chkMe)
        Me.Panel1.Controls.Add(Me.cmbMe)
        Me.Panel1.Controls.Add(Me.cmbSubCMP)
        Me.Panel1.Controls.Add(Me.chkMaxRate)
        Me.Panel1.Controls.Add(Me.cmbPreCMP)
        Me.Panel1.Controls.Add(Me.chkFullCMP)
        Me.Panel1.Controls.Add(Me.cmbMacroCMP)
        Me.Panel1.Controls.Add(Me.chkIDCTCmp)
        Me.Panel1.Controls.Add(Me.chkSubCMP)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(432, 377)
        Me.Panel1.TabIndex = 96
        '
        'chkDeinterlace
        '
        Me.chkDeinterlace.AutoSize = True
        Me.chkDeinterlace.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeinterlace.Location = New System.Drawing.Point(9, 336)
        Me.chkDeinterlace.Name = "chkDeinterlace"
        Me.chkDeinterlace.Size = New System.Drawing.Size(106, 21)
        Me.chkDeinterlace.TabIndex = 95
        Me.chkDeinterlace.Text = "Deinterlace"
        Me.chkDeinterlace.UseVisualStyleBackColor = True
        '
        'txtMinrate
        '
        Me.txtMinrate.Enabled = False
        Me.txtMinrate.Location = New System.Drawing.Point(346, 247)
        Me.txtMinrate.Name = "txtMinrate"
        Me.txtMinrate.Size = New System.Drawing.Size(76, 22)
        Me.txtMinrate.TabIndex = 34
        '
        'chkMinrate
        '
        Me.chkMinrate.AutoSize = True
        Me.chkMinrate.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMinrate.Location = New System.Drawing.Point(9, 249)
        Me.chkMinrate.Name = "chkMinrate"
        Me.chkMinrate.Size = New System.Drawing.Size(311, 21)
        Me.chkMinrate.TabIndex = 33
        Me.chkMinrate.Text = "Minimum Video Bitrate Tolerance ( kbps )"
        Me.chkMinrate.UseVisualStyleBackColor = True
        '
        'cmbCoder
        '
        Me.cmbCoder.Enabled = False
        Me.cmbCoder.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCoder.FormattingEnabled = True
        Me.cmbCoder.Items.AddRange(New Object() {"vlc", "ac", "raw", "rle", "deflate"})
        Me.cmbCoder.Location = New System.Drawing.Point(346, 217)
        Me.cmbCoder.Name = "cmbCoder"
        Me.cmbCoder.Size = New System.Drawing.Size(76, 24)
        Me.cmbCoder.TabIndex = 32
        Me.cmbCoder.Text = "vlc"
        Me.ttHelp.SetToolTip(Me.cmbCoder, resources.GetString("cmbCoder.ToolTip"))
        '
        'chkMBD
        '
        Me.chkMBD.AutoSize = True
        Me.chkMBD.Checked = True
        Me.chkMBD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMBD.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMBD.Location = New System.Drawing.Point(9, 39)
        Me.chkMBD.Name = "chkMBD"
        Me.chkMBD.Size = New System.Drawing.Size(243, 21)
        Me.chkMBD.TabIndex = 16
        Me.chkMBD.Text = "Macroblock Decision Algorithm"
        Me.chkMBD.UseVisualStyleBackColor = True
        '
        'txtBuffsize
        '
        Me.txtBuffsize.Enabled = False
        Me.txtBuffsize.Location = New System.Drawing.Point(346, 307)
        Me.txtBuffsize.Name = "txtBuffsize"
        Me.txtBuffsize.Size = New System.Drawing.Size(76, 22)
        Me.txtBuffsize.TabIndex = 19
        Me.txtBuffsize.Text = "24"
        '
        'chkBuffsize
        '
        Me.chkBuffsize.AutoSize = True
        Me.chkBuffsize.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBuffsize.Location = New System.Drawing.Point(9, 309)
        Me.chkBuffsize.Name = "chkBuffsize"
        Me.chkBuffsize.Size = New System.Drawing.Size(264, 21)
        Me.chkBuffsize.TabIndex = 18
        Me.chkBuffsize.Text = "Rate Control Buffer Size ( kilobits )"
        Me.chkBuffsize.UseVisualStyleBackColor = True
        '
        'cmbMBD
        '
        Me.cmbMBD.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMBD.FormattingEnabled = True
        Me.cmbMBD.Items.AddRange(New Object() {"simple", "bits", "rd"})
        Me.cmbMBD.Location = New System.Drawing.Point(346, 37)
        Me.cmbMBD.Name = "cmbMBD"
        Me.cmbMBD.Size = New System.Drawing.Size(76, 24)
        Me.cmbMBD.TabIndex = 17
        Me.cmbMBD.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbMBD, resources.GetString("cmbMBD.ToolTip"))
        '
        'chkPreCMP
        '
        Me.chkPreCMP.AutoSize = True
        Me.chkPreCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreCMP.Location = New System.Drawing.Point(9, 129)
        Me.chkPreCMP.Name = "chkPreCMP"
        Me.chkPreCMP.Size = New System.Drawing.Size(211, 21)
        Me.chkPreCMP.TabIndex = 26
        Me.chkPreCMP.Text = "Pre m.e Compare Function"
        Me.chkPreCMP.UseVisualStyleBackColor = True
        '
        'cmbIDCTCmp
        '
        Me.cmbIDCTCmp.Enabled = False
        Me.cmbIDCTCmp.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIDCTCmp.FormattingEnabled = True
        Me.cmbIDCTCmp.Items.AddRange(New Object() {"sad", "sse", "satd", "dct", "psnr", "bit", "rd", "zero", "vsad", "vsse", "nsse", "w53", "w97", "dctmax", "chroma"})
        Me.cmbIDCTCmp.Location = New System.Drawing.Point(346, 187)
        Me.cmbIDCTCmp.Name = "cmbIDCTCmp"
        Me.cmbIDCTCmp.Size = New System.Drawing.Size(76, 24)
        Me.cmbIDCTCmp.TabIndex = 30
        Me.cmbIDCTCmp.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbIDCTCmp, resources.GetString("cmbIDCTCmp.ToolTip"))
        '
        'chkMacroCMP
        '
        Me.chkMacroCMP.AutoSize = True
        Me.chkMacroCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMacroCMP.Location = New System.Drawing.Point(9, 159)
        Me.chkMacroCMP.Name = "chkMacroCMP"
        Me.chkMacroCMP.Size = New System.Drawing.Size(239, 21)
        Me.chkMacroCMP.TabIndex = 24
        Me.chkMacroCMP.Text = "Macroblock Compare Function"
        Me.chkMacroCMP.UseVisualStyleBackColor = True
        '
        'txtMaxRate
        '
        Me.txtMaxRate.Enabled = False
        Me.txtMaxRate.Location = New System.Drawing.Point(346, 277)
        Me.txtMaxRate.Name = "txtMaxRate"
        Me.txtMaxRate.Size = New System.Drawing.Size(76, 22)
        Me.txtMaxRate.TabIndex = 15
        '
        'chkCoder
        '
        Me.chkCoder.AutoSize = True
        Me.chkCoder.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCoder.Location = New System.Drawing.Point(9, 219)
        Me.chkCoder.Name = "chkCoder"
        Me.chkCoder.Size = New System.Drawing.Size(71, 21)
        Me.chkCoder.TabIndex = 31
        Me.chkCoder.Text = "Coder"
        Me.chkCoder.UseVisualStyleBackColor = True
        '
        'cmbCMP
        '
        Me.cmbCMP.Enabled = False
        Me.cmbCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCMP.FormattingEnabled = True
        Me.cmbCMP.Items.AddRange(New Object() {"sad", "sse", "satd", "dct", "psnr", "bit", "rd", "zero", "vsad", "vsse", "nsse", "w53", "w97", "dctmax", "chroma"})
        Me.cmbCMP.Location = New System.Drawing.Point(346, 67)
        Me.cmbCMP.Name = "cmbCMP"
        Me.cmbCMP.Size = New System.Drawing.Size(76, 24)
        Me.cmbCMP.TabIndex = 22
        Me.cmbCMP.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbCMP, resources.GetString("cmbCMP.ToolTip"))
        '
        'chkMe
        '
        Me.chkMe.AutoSize = True
        Me.chkMe.Checked = True
        Me.chkMe.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMe.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMe.Location = New System.Drawing.Point(9, 9)
        Me.chkMe.Name = "chkMe"
        Me.chkMe.Size = New System.Drawing.Size(209, 21)
        Me.chkMe.TabIndex = 12
        Me.chkMe.Text = "Motion Estimation Method"
        Me.chkMe.UseVisualStyleBackColor = True
        '
        'cmbMe
        '
        Me.cmbMe.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMe.FormattingEnabled = True
        Me.cmbMe.Items.AddRange(New Object() {"zero", "full", "epzs", "log", "phods", "x1", "hex", "umh", "iter"})
        Me.cmbMe.Location = New System.Drawing.Point(346, 7)
        Me.cmbMe.Name = "cmbMe"
        Me.cmbMe.Size = New System.Drawing.Size(76, 24)
        Me.cmbMe.TabIndex = 13
        Me.cmbMe.Text = "umh"
        Me.ttHelp.SetToolTip(Me.cmbMe, resources.GetString("cmbMe.ToolTip"))
        '
        'cmbSubCMP
        '
        Me.cmbSubCMP.Enabled = False
        Me.cmbSubCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSubCMP.FormattingEnabled = True
        Me.cmbSubCMP.Items.AddRange(New Object() {"sad", "sse", "satd", "dct", "psnr", "bit", "rd", "zero", "vsad", "vsse", "nsse", "w53", "w97", "dctmax", "chroma"})
        Me.cmbSubCMP.Location = New System.Drawing.Point(346, 97)
        Me.cmbSubCMP.Name = "cmbSubCMP"
        Me.cmbSubCMP.Size = New System.Drawing.Size(76, 24)
        Me.cmbSubCMP.TabIndex = 23
        Me.cmbSubCMP.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbSubCMP, resources.GetString("cmbSubCMP.ToolTip"))
        '
        'chkMaxRate
        '
        Me.chkMaxRate.AutoSize = True
        Me.chkMaxRate.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaxRate.Location = New System.Drawing.Point(9, 279)
        Me.chkMaxRate.Name = "chkMaxRate"
        Me.chkMaxRate.Size = New System.Drawing.Size(315, 21)
        Me.chkMaxRate.TabIndex = 14
        Me.chkMaxRate.Text = "Maximum Video Bitrate Tolerance ( kbps )"
        Me.chkMaxRate.UseVisualStyleBackColor = True
        '
        'cmbPreCMP
        '
        Me.cmbPreCMP.Enabled = False
        Me.cmbPreCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPreCMP.FormattingEnabled = True
        Me.cmbPreCMP.Items.AddRange(New Object() {"sad", "sse", "satd", "dct", "psnr", "bit", "rd", "zero", "vsad", "vsse", "nsse", "w53", "w97", "dctmax", "chroma"})
        Me.cmbPreCMP.Location = New System.Drawing.Point(346, 127)
        Me.cmbPreCMP.Name = "cmbPreCMP"
        Me.cmbPreCMP.Size = New System.Drawing.Size(76, 24)
        Me.cmbPreCMP.TabIndex = 27
        Me.cmbPreCMP.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbPreCMP, resources.GetString("cmbPreCMP.ToolTip"))
        '
        'chkFullCMP
        '
        Me.chkFullCMP.AutoSize = True
        Me.chkFullCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFullCMP.Location = New System.Drawing.Point(9, 69)
        Me.chkFullCMP.Name = "chkFullCMP"
        Me.chkFullCMP.Size = New System.Drawing.Size(243, 21)
        Me.chkFullCMP.TabIndex = 20
        Me.chkFullCMP.Text = "Full pel m.e. Compare Function"
        Me.chkFullCMP.UseVisualStyleBackColor = True
        '
        'cmbMacroCMP
        '
        Me.cmbMacroCMP.Enabled = False
        Me.cmbMacroCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMacroCMP.FormattingEnabled = True
        Me.cmbMacroCMP.Items.AddRange(New Object() {"sad", "sse", "satd", "dct", "psnr", "bit", "rd", "zero", "vsad", "vsse", "nsse", "w53", "w97", "dctmax", "chroma"})
        Me.cmbMacroCMP.Location = New System.Drawing.Point(346, 157)
        Me.cmbMacroCMP.Name = "cmbMacroCMP"
        Me.cmbMacroCMP.Size = New System.Drawing.Size(76, 24)
        Me.cmbMacroCMP.TabIndex = 25
        Me.cmbMacroCMP.Text = "rd"
        Me.ttHelp.SetToolTip(Me.cmbMacroCMP, resources.GetString("cmbMacroCMP.ToolTip"))
        '
        'chkIDCTCmp
        '
        Me.chkIDCTCmp.AutoSize = True
        Me.chkIDCTCmp.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIDCTCmp.Location = New System.Drawing.Point(9, 189)
        Me.chkIDCTCmp.Name = "chkIDCTCmp"
        Me.chkIDCTCmp.Size = New System.Drawing.Size(261, 21)
        Me.chkIDCTCmp.TabIndex = 29
        Me.chkIDCTCmp.Text = "Interlaced DCT Compare Function"
        Me.chkIDCTCmp.UseVisualStyleBackColor = True
        '
        'chkSubCMP
        '
        Me.chkSubCMP.AutoSize = True
        Me.chkSubCMP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubCMP.Location = New System.Drawing.Point(9, 99)
        Me.chkSubCMP.Name = "chkSubCMP"
        Me.chkSubCMP.Size = New System.Drawing.Size(244, 21)
        Me.chkSubCMP.TabIndex = 21
        Me.chkSubCMP.Text = "Sub pel m.e. Compare Function"
        Me.chkSubCMP.UseVisualStyleBackColor = True
        '
        'tabFlags
        '
        Me.tabFlags.Controls.Add(Me.panelFlags_1)
        Me.tabFlags.Location = New System.Drawing.Point(4, 25)
        Me.tabFlags.Name = "tabFlags"
        Me.tabFlags.Size = New System.Drawing.Size(444, 471)
        Me.tabFlags.TabIndex = 6
        Me.tabFlags.Text = "Flags"
        Me.tabFlags.UseVisualStyleBackColor = True
        '
        'panelFlags_1
        '
        Me.panelFlags_1.Controls.Add(Me.chkAIV)
        Me.panelFlags_1.Controls.Add(Me.chkQPRD)
        Me.panelFlags_1.Controls.Add(Me.chkCBP)
        Me.panelFlags_1.Controls.Add(Me.chkAIC)
        Me.panelFlags_1.Controls.Add(Me.chkUMV)
        Me.panelFlags_1.Controls.Add(Me.chkBITEXACT)
        Me.panelFlags_1.Controls.Add(Me.chkTRELL)
        Me.panelFlags_1.Controls.Add(Me.chkALT)
        Me.panelFlags_1.Controls.Add(Me.chkILDCT)
        Me.panelFlags_1.Controls.Add(Me.chkLOWDELAY)
        Me.panelFlags_1.Controls.Add(Me.chkNAQ)
        Me.panelFlags_1.Controls.Add(Me.chkPSNR)
        Me.panelFlags_1.Controls.Add(Me.chkGRAY)
        Me.panelFlags_1.Controls.Add(Me.chkPART)
        Me.panelFlags_1.Controls.Add(Me.chkGMC)
        Me.panelFlags_1.Controls.Add(Me.chkMV0)
        Me.panelFlags_1.Controls.Add(Me.chkLOOP)
        Me.panelFlags_1.Controls.Add(Me.chkQPEL)
        Me.panelFlags_1.Controls.Add(Me.chkOBMC)
        Me.panelFlags_1.Controls.Add(Me.chkMV4)
        Me.panelFlags_1.Location = New System.Drawing.Point(0, 0)
        Me.panelFlags_1.Name = "panelFlags_1"
        Me.panelFlags_1.Size = New System.Drawing.Size(422, 462)
        Me.panelFlags_1.TabIndex = 0
        '
        'chkAIV
        '
        Me.chkAIV.AutoSize = True
        Me.chkAIV.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAIV.Location = New System.Drawing.Point(10, 10)
        Me.chkAIV.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkAIV.Name = "chkAIV"
        Me.chkAIV.Size = New System.Drawing.Size(200, 21)
        Me.chkAIV.TabIndex = 95
        Me.chkAIV.Text = "H263 alternative inter vlc"
        Me.chkAIV.UseVisualStyleBackColor = True
        '
        'chkQPRD
        '
        Me.chkQPRD.AutoSize = True
        Me.chkQPRD.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQPRD.Location = New System.Drawing.Point(10, 32)
        Me.chkQPRD.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkQPRD.Name = "chkQPRD"
        Me.chkQPRD.Size = New System.Drawing.Size(358, 21)
        Me.chkQPRD.TabIndex = 94
        Me.chkQPRD.Text = "Use rate distortion optimization for qp selection"
        Me.chkQPRD.UseVisualStyleBackColor = True
        '
        'chkCBP
        '
        Me.chkCBP.AutoSize = True
        Me.chkCBP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCBP.Location = New System.Drawing.Point(10, 54)
        Me.chkCBP.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkCBP.Name = "chkCBP"
        Me.chkCBP.Size = New System.Drawing.Size(300, 21)
        Me.chkCBP.TabIndex = 93
        Me.chkCBP.Text = "Use rate distortion optimization for cbp"
        Me.chkCBP.UseVisualStyleBackColor = True
        '
        'chkAIC
        '
        Me.chkAIC.AutoSize = True
        Me.chkAIC.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAIC.Location = New System.Drawing.Point(10, 76)
        Me.chkAIC.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkAIC.Name = "chkAIC"
        Me.chkAIC.Size = New System.Drawing.Size(378, 21)
        Me.chkAIC.TabIndex = 92
        Me.chkAIC.Text = "H263 advanced intra coding / mpeg4 ac prediction"
        Me.chkAIC.UseVisualStyleBackColor = True
        '
        'chkUMV
        '
        Me.chkUMV.AutoSize = True
        Me.chkUMV.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUMV.Location = New System.Drawing.Point(10, 98)
        Me.chkUMV.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkUMV.Name = "chkUMV"
        Me.chkUMV.Size = New System.Drawing.Size(229, 21)
        Me.chkUMV.TabIndex = 91
        Me.chkUMV.Text = "Use unlimited motion vectors"
        Me.chkUMV.UseVisualStyleBackColor = True
        '
        'chkBITEXACT
        '
        Me.chkBITEXACT.AutoSize = True
        Me.chkBITEXACT.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBITEXACT.Location = New System.Drawing.Point(10, 120)
        Me.chkBITEXACT.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkBITEXACT.Name = "chkBITEXACT"
        Me.chkBITEXACT.Size = New System.Drawing.Size(181, 21)
        Me.chkBITEXACT.TabIndex = 90
        Me.chkBITEXACT.Text = "Use only bitexact stuff"
        Me.chkBITEXACT.UseVisualStyleBackColor = True
        '
        'chkTRELL
        '
        Me.chkTRELL.AutoSize = True
        Me.chkTRELL.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTRELL.Location = New System.Drawing.Point(10, 142)
        Me.chkTRELL.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkTRELL.Name = "chkTRELL"
        Me.chkTRELL.Size = New System.Drawing.Size(187, 21)
        Me.chkTRELL.TabIndex = 89
        Me.chkTRELL.Text = "Use trellis quantization"
        Me.chkTRELL.UseVisualStyleBackColor = True
        '
        'chkALT
        '
        Me.chkALT.AutoSize = True
        Me.chkALT.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkALT.Location = New System.Drawing.Point(10, 164)
        Me.chkALT.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkALT.Name = "chkALT"
        Me.chkALT.Size = New System.Drawing.Size(326, 21)
        Me.chkALT.TabIndex = 88
        Me.chkALT.Text = "Enable alternate scantable (mpeg2/mpeg4)"
        Me.chkALT.UseVisualStyleBackColor = True
        '
        'chkILDCT
        '
        Me.chkILDCT.AutoSize = True
        Me.chkILDCT.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkILDCT.Location = New System.Drawing.Point(10, 186)
        Me.chkILDCT.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkILDCT.Name = "chkILDCT"
        Me.chkILDCT.Size = New System.Drawing.Size(151, 21)
        Me.chkILDCT.TabIndex = 87
        Me.chkILDCT.Text = "Use interlaced dct"
        Me.chkILDCT.UseVisualStyleBackColor = True
        '
        'chkLOWDELAY
        '
        Me.chkLOWDELAY.AutoSize = True
        Me.chkLOWDELAY.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLOWDELAY.Location = New System.Drawing.Point(10, 208)
        Me.chkLOWDELAY.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkLOWDELAY.Name = "chkLOWDELAY"
        Me.chkLOWDELAY.Size = New System.Drawing.Size(135, 21)
        Me.chkLOWDELAY.TabIndex = 86
        Me.chkLOWDELAY.Text = "Force low delay"
        Me.chkLOWDELAY.UseVisualStyleBackColor = True
        '
        'chkNAQ
        '
        Me.chkNAQ.AutoSize = True
        Me.chkNAQ.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNAQ.Location = New System.Drawing.Point(10, 230)
        Me.chkNAQ.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkNAQ.Name = "chkNAQ"
        Me.chkNAQ.Size = New System.Drawing.Size(252, 21)
        Me.chkNAQ.TabIndex = 85
        Me.chkNAQ.Text = "Normalize adaptive quantization"
        Me.chkNAQ.UseVisualStyleBackColor = True
        '
        'chkPSNR
        '
        Me.chkPSNR.AutoSize = True
        Me.chkPSNR.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPSNR.Location = New System.Drawing.Point(10, 252)
        Me.chkPSNR.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkPSNR.Name = "chkPSNR"
        Me.chkPSNR.Size = New System.Drawing.Size(319, 21)
        Me.chkPSNR.TabIndex = 84
        Me.chkPSNR.Text = "Error variables will be set during encoding"
        Me.chkPSNR.UseVisualStyleBackColor = True
        '
        'chkGRAY
        '
        Me.chkGRAY.AutoSize = True
        Me.chkGRAY.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGRAY.Location = New System.Drawing.Point(10, 274)
        Me.chkGRAY.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkGRAY.Name = "chkGRAY"
        Me.chkGRAY.Size = New System.Drawing.Size(239, 21)
        Me.chkGRAY.TabIndex = 83
        Me.chkGRAY.Text = "Only decode/encode grayscale"
        Me.chkGRAY.UseVisualStyleBackColor = True
        '
        'chkPART
        '
        Me.chkPART.AutoSize = True
        Me.chkPART.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPART.Location = New System.Drawing.Point(10, 296)
        Me.chkPART.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkPART.Name = "chkPART"
        Me.chkPART.Size = New System.Drawing.Size(173, 21)
        Me.chkPART.TabIndex = 82
        Me.chkPART.Text = "Use data partitioning"
        Me.chkPART.UseVisualStyleBackColor = True
        '
        'chkGMC
        '
        Me.chkGMC.AutoSize = True
        Me.chkGMC.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGMC.Location = New System.Drawing.Point(10, 318)
        Me.chkGMC.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkGMC.Name = "chkGMC"
        Me.chkGMC.Size = New System.Drawing.Size(255, 21)
        Me.chkGMC.TabIndex = 81
        Me.chkGMC.Text = "Use global motion compensation"
        Me.chkGMC.UseVisualStyleBackColor = True
        '
        'chkMV0
        '
        Me.chkMV0.AutoSize = True
        Me.chkMV0.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMV0.Location = New System.Drawing.Point(10, 340)
        Me.chkMV0.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkMV0.Name = "chkMV0"
        Me.chkMV0.Size = New System.Drawing.Size(306, 21)
        Me.chkMV0.TabIndex = 80
        Me.chkMV0.Text = "Always try a macroblock with mv=<0,0>"
        Me.chkMV0.UseVisualStyleBackColor = True
        '
        'chkLOOP
        '
        Me.chkLOOP.AutoSize = True
        Me.chkLOOP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLOOP.Location = New System.Drawing.Point(10, 362)
        Me.chkLOOP.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkLOOP.Name = "chkLOOP"
        Me.chkLOOP.Size = New System.Drawing.Size(125, 21)
        Me.chkLOOP.TabIndex = 79
        Me.chkLOOP.Text = "Use loop filter"
        Me.chkLOOP.UseVisualStyleBackColor = True
        '
        'chkQPEL
        '
        Me.chkQPEL.AutoSize = True
        Me.chkQPEL.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQPEL.Location = New System.Drawing.Point(10, 384)
        Me.chkQPEL.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkQPEL.Name = "chkQPEL"
        Me.chkQPEL.Size = New System.Drawing.Size(262, 21)
        Me.chkQPEL.TabIndex = 78
        Me.chkQPEL.Text = "Use 1/4 pel motion compensation"
        Me.chkQPEL.UseVisualStyleBackColor = True
        '
        'chkOBMC
        '
        Me.chkOBMC.AutoSize = True
        Me.chkOBMC.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOBMC.Location = New System.Drawing.Point(10, 406)
        Me.chkOBMC.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkOBMC.Name = "chkOBMC"
        Me.chkOBMC.Size = New System.Drawing.Size(391, 21)
        Me.chkOBMC.TabIndex = 77
        Me.chkOBMC.Text = "Use overlapped block motion compensation (h263+)"
        Me.chkOBMC.UseVisualStyleBackColor = True
        '
        'chkMV4
        '
        Me.chkMV4.AutoSize = True
        Me.chkMV4.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMV4.Location = New System.Drawing.Point(10, 428)
        Me.chkMV4.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkMV4.Name = "chkMV4"
        Me.chkMV4.Size = New System.Drawing.Size(352, 21)
        Me.chkMV4.TabIndex = 76
        Me.chkMV4.Text = "Use four motion vector by macroblock (mpeg4)"
        Me.chkMV4.UseVisualStyleBackColor = True
        '
        'tabFlags2
        '
        Me.tabFlags2.Controls.Add(Me.panelFlags_2)
        Me.tabFlags2.Controls.Add(Me.panelFlags2)
        Me.tabFlags2.Controls.Add(Me.pFlags2)
        Me.tabFlags2.Location = New System.Drawing.Point(4, 25)
        Me.tabFlags2.Name = "tabFlags2"
        Me.tabFlags2.Size = New System.Drawing.Size(444, 471)
        Me.tabFlags2.TabIndex = 7
        Me.tabFlags2.Text = "Flags2"
        Me.tabFlags2.UseVisualStyleBackColor = True
        '
        'panelFlags_2
        '
        Me.panelFlags_2.Controls.Add(Me.chkSCAN_OFFSET)
        Me.panelFlags_2.Controls.Add(Me.chkILME)
        Me.panelFlags_2.Controls.Add(Me.chkSLICE)
        Me.panelFlags_2.Controls.Add(Me.chkCGOP)
        Me.panelFlags_2.Location = New System.Drawing.Point(0, 0)
        Me.panelFlags_2.Name = "panelFlags_2"
        Me.panelFlags_2.Size = New System.Drawing.Size(431, 96)
        Me.panelFlags_2.TabIndex = 98
        '
        'chkSCAN_OFFSET
        '
        Me.chkSCAN_OFFSET.AutoSize = True
        Me.chkSCAN_OFFSET.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSCAN_OFFSET.Location = New System.Drawing.Point(10, 10)
        Me.chkSCAN_OFFSET.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkSCAN_OFFSET.Name = "chkSCAN_OFFSET"
        Me.chkSCAN_OFFSET.Size = New System.Drawing.Size(354, 21)
        Me.chkSCAN_OFFSET.TabIndex = 82
        Me.chkSCAN_OFFSET.Text = "Will reserve space for svcd scan offset user data"
        Me.chkSCAN_OFFSET.UseVisualStyleBackColor = True
        '
        'chkILME
        '
        Me.chkILME.AutoSize = True
        Me.chkILME.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkILME.Location = New System.Drawing.Point(10, 32)
        Me.chkILME.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkILME.Name = "chkILME"
        Me.chkILME.Size = New System.Drawing.Size(226, 21)
        Me.chkILME.TabIndex = 80
        Me.chkILME.Text = "Interlaced motion estimation"
        Me.chkILME.UseVisualStyleBackColor = True
        '
        'chkSLICE
        '
        Me.chkSLICE.AutoSize = True
        Me.chkSLICE.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSLICE.Location = New System.Drawing.Point(10, 54)
        Me.chkSLICE.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkSLICE.Name = "chkSLICE"
        Me.chkSLICE.Size = New System.Drawing.Size(60, 21)
        Me.chkSLICE.TabIndex = 79
        Me.chkSLICE.Text = "Slice"
        Me.chkSLICE.UseVisualStyleBackColor = True
        '
        'chkCGOP
        '
        Me.chkCGOP.AutoSize = True
        Me.chkCGOP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCGOP.Location = New System.Drawing.Point(10, 76)
        Me.chkCGOP.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkCGOP.Name = "chkCGOP"
        Me.chkCGOP.Size = New System.Drawing.Size(199, 21)
        Me.chkCGOP.TabIndex = 81
        Me.chkCGOP.Text = "Closed group of pictures"
        Me.chkCGOP.UseVisualStyleBackColor = True
        '
        'panelFlags2
        '
        Me.panelFlags2.Controls.Add(Me.chkFAST)
        Me.panelFlags2.Controls.Add(Me.chkSGOP)
        Me.panelFlags2.Controls.Add(Me.chkNOOUT)
        Me.panelFlags2.Controls.Add(Me.chkLOCAL_HEADER)
        Me.panelFlags2.Controls.Add(Me.chkWPRED)
        Me.panelFlags2.Controls.Add(Me.chkBPYRAMID)
        Me.panelFlags2.Controls.Add(Me.chkMIXED_REFS)
        Me.panelFlags2.Controls.Add(Me.chkDCT8x8)
        Me.panelFlags2.Controls.Add(Me.chkFASTPSKIP)
        Me.panelFlags2.Controls.Add(Me.chkBRDO)
        Me.panelFlags2.Controls.Add(Me.chkAUD)
        Me.panelFlags2.Controls.Add(Me.chkSKIPRD)
        Me.panelFlags2.Controls.Add(Me.chkNON_LINEAR_Q)
        Me.panelFlags2.Controls.Add(Me.chkDROP_FRAME_TIMECODE)
        Me.panelFlags2.Controls.Add(Me.chkIVLC)
        Me.panelFlags2.Location = New System.Drawing.Point(0, 98)
        Me.panelFlags2.Name = "panelFlags2"
        Me.panelFlags2.Size = New System.Drawing.Size(431, 346)
        Me.panelFlags2.TabIndex = 97
        '
        'chkFAST
        '
        Me.chkFAST.AutoSize = True
        Me.chkFAST.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFAST.Location = New System.Drawing.Point(10, 2)
        Me.chkFAST.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkFAST.Name = "chkFAST"
        Me.chkFAST.Size = New System.Drawing.Size(309, 21)
        Me.chkFAST.TabIndex = 94
        Me.chkFAST.Text = "Allow non spec compliant speedup tricks"
        Me.chkFAST.UseVisualStyleBackColor = True
        '
        'chkSGOP
        '
        Me.chkSGOP.AutoSize = True
        Me.chkSGOP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSGOP.Location = New System.Drawing.Point(10, 24)
        Me.chkSGOP.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkSGOP.Name = "chkSGOP"
        Me.chkSGOP.Size = New System.Drawing.Size(193, 21)
        Me.chkSGOP.TabIndex = 95
        Me.chkSGOP.Text = "Strictly enforce gop size"
        Me.chkSGOP.UseVisualStyleBackColor = True
        '
        'chkNOOUT
        '
        Me.chkNOOUT.AutoSize = True
        Me.chkNOOUT.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNOOUT.Location = New System.Drawing.Point(10, 46)
        Me.chkNOOUT.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkNOOUT.Name = "chkNOOUT"
        Me.chkNOOUT.Size = New System.Drawing.Size(195, 21)
        Me.chkNOOUT.TabIndex = 96
        Me.chkNOOUT.Text = "Skip bitstream encoding"
        Me.chkNOOUT.UseVisualStyleBackColor = True
        '
        'chkLOCAL_HEADER
        '
        Me.chkLOCAL_HEADER.AutoSize = True
        Me.chkLOCAL_HEADER.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLOCAL_HEADER.Location = New System.Drawing.Point(10, 68)
        Me.chkLOCAL_HEADER.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkLOCAL_HEADER.Name = "chkLOCAL_HEADER"
        Me.chkLOCAL_HEADER.Size = New System.Drawing.Size(294, 21)
        Me.chkLOCAL_HEADER.TabIndex = 97
        Me.chkLOCAL_HEADER.Text = "Place global headers at every keyframe"
        Me.chkLOCAL_HEADER.UseVisualStyleBackColor = True
        '
        'chkWPRED
        '
        Me.chkWPRED.AutoSize = True
        Me.chkWPRED.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWPRED.Location = New System.Drawing.Point(10, 90)
        Me.chkWPRED.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkWPRED.Name = "chkWPRED"
        Me.chkWPRED.Size = New System.Drawing.Size(327, 21)
        Me.chkWPRED.TabIndex = 98
        Me.chkWPRED.Text = "Weighted biprediction for b-frames (H.264)"
        Me.chkWPRED.UseVisualStyleBackColor = True
        '
        'chkBPYRAMID
        '
        Me.chkBPYRAMID.AutoSize = True
        Me.chkBPYRAMID.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBPYRAMID.Location = New System.Drawing.Point(10, 112)
        Me.chkBPYRAMID.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkBPYRAMID.Name = "chkBPYRAMID"
        Me.chkBPYRAMID.Size = New System.Drawing.Size(410, 21)
        Me.chkBPYRAMID.TabIndex = 99
        Me.chkBPYRAMID.Text = "Allows B-frames to be used as references for predicting"
        Me.chkBPYRAMID.UseVisualStyleBackColor = True
        '
        'chkMIXED_REFS
        '
        Me.chkMIXED_REFS.AutoSize = True
        Me.chkMIXED_REFS.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMIXED_REFS.Location = New System.Drawing.Point(10, 134)
        Me.chkMIXED_REFS.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkMIXED_REFS.Name = "chkMIXED_REFS"
        Me.chkMIXED_REFS.Size = New System.Drawing.Size(216, 21)
        Me.chkMIXED_REFS.TabIndex = 100
        Me.chkMIXED_REFS.Text = "One reference per partition"
        Me.chkMIXED_REFS.UseVisualStyleBackColor = True
        '
        'chkDCT8x8
        '
        Me.chkDCT8x8.AutoSize = True
        Me.chkDCT8x8.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDCT8x8.Location = New System.Drawing.Point(10, 156)
        Me.chkDCT8x8.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkDCT8x8.Name = "chkDCT8x8"
        Me.chkDCT8x8.Size = New System.Drawing.Size(268, 21)
        Me.chkDCT8x8.TabIndex = 101
        Me.chkDCT8x8.Text = "High profile 8x8 transform (H.264)"
        Me.chkDCT8x8.UseVisualStyleBackColor = True
        '
        'chkFASTPSKIP
        '
        Me.chkFASTPSKIP.AutoSize = True
        Me.chkFASTPSKIP.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFASTPSKIP.Location = New System.Drawing.Point(10, 178)
        Me.chkFASTPSKIP.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkFASTPSKIP.Name = "chkFASTPSKIP"
        Me.chkFASTPSKIP.Size = New System.Drawing.Size(153, 21)
        Me.chkFASTPSKIP.TabIndex = 102
        Me.chkFASTPSKIP.Text = "Fast pskip (H.264)"
        Me.chkFASTPSKIP.UseVisualStyleBackColor = True
        '
        'chkBRDO
        '
        Me.chkBRDO.AutoSize = True
        Me.chkBRDO.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBRDO.Location = New System.Drawing.Point(10, 200)
        Me.chkBRDO.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkBRDO.Name = "chkBRDO"
        Me.chkBRDO.Size = New System.Drawing.Size(282, 21)
        Me.chkBRDO.TabIndex = 103
        Me.chkBRDO.Text = "B-frame rate-distortion optimization"
        Me.chkBRDO.UseVisualStyleBackColor = True
        '
        'chkAUD
        '
        Me.chkAUD.AutoSize = True
        Me.chkAUD.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAUD.Location = New System.Drawing.Point(10, 222)
        Me.chkAUD.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkAUD.Name = "chkAUD"
        Me.chkAUD.Size = New System.Drawing.Size(233, 21)
        Me.chkAUD.TabIndex = 104
        Me.chkAUD.Text = "Access unit delimiters (H.264)"
        Me.chkAUD.UseVisualStyleBackColor = True
        '
        'chkSKIPRD
        '
        Me.chkSKIPRD.AutoSize = True
        Me.chkSKIPRD.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSKIPRD.Location = New System.Drawing.Point(10, 244)
        Me.chkSKIPRD.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkSKIPRD.Name = "chkSKIPRD"
        Me.chkSKIPRD.Size = New System.Drawing.Size(285, 21)
        Me.chkSKIPRD.TabIndex = 105
        Me.chkSKIPRD.Text = "RD optimal MB level residual skipping"
        Me.chkSKIPRD.UseVisualStyleBackColor = True
        '
        'chkNON_LINEAR_Q
        '
        Me.chkNON_LINEAR_Q.AutoSize = True
        Me.chkNON_LINEAR_Q.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNON_LINEAR_Q.Location = New System.Drawing.Point(10, 266)
        Me.chkNON_LINEAR_Q.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkNON_LINEAR_Q.Name = "chkNON_LINEAR_Q"
        Me.chkNON_LINEAR_Q.Size = New System.Drawing.Size(198, 21)
        Me.chkNON_LINEAR_Q.TabIndex = 108
        Me.chkNON_LINEAR_Q.Text = "Use non linear quantizer"
        Me.chkNON_LINEAR_Q.UseVisualStyleBackColor = True
        '
        'chkDROP_FRAME_TIMECODE
        '
        Me.chkDROP_FRAME_TIMECODE.AutoSize = True
        Me.chkDROP_FRAME_TIMECODE.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDROP_FRAME_TIMECODE.Location = New System.Drawing.Point(10, 288)
        Me.chkDROP_FRAME_TIMECODE.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkDROP_FRAME_TIMECODE.Name = "chkDROP_FRAME_TIMECODE"
        Me.chkDROP_FRAME_TIMECODE.Size = New System.Drawing.Size(174, 21)
        Me.chkDROP_FRAME_TIMECODE.TabIndex = 106
        Me.chkDROP_FRAME_TIMECODE.Text = "Drop frame timecode"
        Me.chkDROP_FRAME_TIMECODE.UseVisualStyleBackColor = True
        '
        'chkIVLC
        '
        Me.chkIVLC.AutoSize = True
        Me.chkIVLC.Font = New System.Drawing.Font("Lucida Sans Unicode", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIVLC.Location = New System.Drawing.Point(10, 310)
        Me.chkIVLC.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.chkIVLC.Name = "chkIVLC"
        Me.chkIVLC.Size = New System.Drawing.Size(121, 21)
        Me.chkIVLC.TabIndex = 107
        Me.chkIVLC.Text = "Intra vlc table"
        Me.chkIVLC.UseVisualStyleBackColor = True
        '
        'pFlags2
        '
        Me.pFlags2.Location = New System.Drawing.Point(470, 38)
        Me.pFlags2.Name = "pFlags2"
        Me.pFlags2.Size = New System.Drawing.Size(430, 320)
        Me.pFlags2.TabIndex = 95
        '
        'cmdClose
        '
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(343, 518)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(114, 35)
        Me.cmdClose.TabIndex = 22
        Me.cmdClose.Text = "CLOSE"
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'pForm
        '
        Me.pForm.Controls.Add(Me.Tabs)
        Me.pForm.Controls.Add(Me.cmdClose)
        Me.pForm.Location = New System.Drawing.Point(0, 0)
        Me.pForm.Name = "pForm"
        Me.pForm.Size = New System.Drawing.Size(473, 563)
        Me.pForm.TabIndex = 23
        '
        'frmAdvanced
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 565)
        Me.ControlBox = False
        Me.Controls.Add(Me.pForm)
        Me.MaximizeBox = False
        Me.Name = "frmAdvanced"
        Me.ShowInTaskbar = False
        Me.Text = "Advanced options"
        Me.Tabs.ResumeLayout(False)
        Me.tabAdvanced.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabFlags.ResumeLayout(False)
        Me.panelFlags_1.ResumeLayout(False)
        Me.panelFlags_1.PerformLayout()
        Me.tabFlags2.ResumeLayout(False)
        Me.panelFlags_2.ResumeLayout(False)
        Me.panelFlags_2.PerformLayout()
        Me.panelFlags2.ResumeLayout(False)
        Me.panelFlags2.PerformLayout()
        Me.pForm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tabs As System.Windows.Forms.TabControl

    Friend WithEvents tabAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents chkBuffsize As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoder As System.Windows.Forms.CheckBox
    Friend WithEvents chkFullCMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkSubCMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkIDCTCmp As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaxRate As System.Windows.Forms.CheckBox
    Friend WithEvents chkMe As System.Windows.Forms.CheckBox
    Friend WithEvents chkMacroCMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkPreCMP As System.Windows.Forms.CheckBox
    Friend WithEvents chkMBD As System.Windows.Forms.CheckBox
    Friend WithEvents tabFlags As System.Windows.Forms.TabPage
    Friend WithEvents tabFlags2 As System.Windows.Forms.TabPage
    Friend WithEvents cmbCoder As System.Windows.Forms.ComboBox
    Friend WithEvents txtBuffsize As System.Windows.Forms.TextBox
    Friend WithEvents cmbMBD As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIDCTCmp As System.Windows.Forms.ComboBox
    Friend WithEvents txtMaxRate As System.Windows.Forms.TextBox
    Friend WithEvents cmbCMP As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMe As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSubCMP As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPreCMP As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMacroCMP As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents ttHelp As System.Windows.Forms.ToolTip
    Friend WithEvents txtMinrate As System.Windows.Forms.TextBox
    Friend WithEvents chkMinrate As System.Windows.Forms.CheckBox
    Friend WithEvents pFlags2 As System.Windows.Forms.Panel
    Friend WithEvents chkDeinterlace As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents panelFlags_1 As System.Windows.Forms.Panel
    Friend WithEvents chkAIV As System.Windows.Forms.CheckBox
    Friend WithEvents chkQPRD As System.Windows.Forms.CheckBox
    Friend WithEvents chkCBP As System.Windows.Forms.CheckBox
    Friend WithEvents chkAIC As System.Windows.Forms.CheckBox
    Friend WithEvents chkUMV As System.Windows.Forms.CheckBox
    Friend WithEvents chkBITEXACT As System.Windows.Forms.CheckBox
    Friend WithEvents chkTRELL As System.Windows.Forms.CheckBox
    Friend WithEvents chkALT As System.Windows.Forms.CheckBox
    Friend WithEvents chkILDCT As System.Windows.Forms.CheckBox
    Friend WithEvents chkLOWDELAY As System.Windows.Forms.CheckBox
    Friend WithEvents chkNAQ As System.Windows.Forms.CheckBox
    Friend WithEvents chkPSNR As System.Windows.Forms.CheckBox
    Friend WithEvents chkGRAY As System.Windows.Forms.CheckBox
    Friend WithEvents chkPART As System.Windows.Forms.CheckBox
    Friend WithEvents chkGMC As System.Windows.Forms.CheckBox
    Friend WithEvents chkMV0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkLOOP As System.Windows.Forms.CheckBox
    Friend WithEvents chkQPEL As System.Windows.Forms.CheckBox
    Friend WithEvents chkOBMC As System.Windows.Forms.CheckBox
    Friend WithEvents chkMV4 As System.Windows.Forms.CheckBox
    Friend WithEvents panelFlags_2 As System.Windows.Forms.Panel
    Friend WithEvents chkSCAN_OFFSET As System.Windows.Forms.CheckBox
    Friend WithEvents chkILME As System.Windows.Forms.CheckBox
    Friend WithEvents chkSLICE As System.Windows.Forms.CheckBox
    Friend WithEvents chkCGOP As System.Windows.Forms.CheckBox
    Friend WithEvents panelFlags2 As System.Windows.Forms.Panel
    Friend WithEvents chkFAST As System.Windows.Forms.CheckBox
    Friend WithEvents chkSGOP As System.Windows.Forms.CheckBox
    Friend WithEvents chkNOOUT As System.Windows.Forms.CheckBox
    Friend WithEvents chkLOCAL_HEADER As System.Windows.Forms.CheckBox
    Friend WithEvents chkWPRED As System.Windows.Forms.CheckBox
    Friend WithEvents chkBPYRAMID As System.Windows.Forms.CheckBox
    Friend WithEvents chkMIXED_REFS As System.Windows.Forms.CheckBox
    Friend WithEvents chkDCT8x8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkFASTPSKIP As System.Windows.Forms.CheckBox
    Friend WithEvents chkBRDO As System.Windows.Forms.CheckBox
    Friend WithEvents chkAUD As System.Windows.Forms.CheckBox
    Friend WithEvents chkSKIPRD As System.Windows.Forms.CheckBox
    Friend WithEvents chkNON_LINEAR_Q As System.Windows.Forms.CheckBox
    Friend WithEvents chkDROP_FRAME_TIMECODE As System.Windows.Forms.CheckBox
    Friend WithEvents chkIVLC As System.Windows.Forms.CheckBox
    Friend WithEvents pForm As System.Windows.Forms.Panel
End Class
