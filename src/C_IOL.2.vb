Partial Public Class C_IOL

    Inherits System.Windows.Forms.Form

<System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_IOL))
            Dim DataGridViewCellStyle159 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle160 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle247 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle248 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle249 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
            Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
            Me.CmdExit = New System.Windows.Forms.Button()
            Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
            Me.ComIcon = New System.Windows.Forms.PictureBox()
            Me.CmdReset = New System.Windows.Forms.Button()
            Me.CmdDefault_LVA = New System.Windows.Forms.Button()
            Me.CmdDefault_LVB = New System.Windows.Forms.Button()
            Me.CmdDefault_PXA = New System.Windows.Forms.Button()
            Me.CmdDefault_PXB = New System.Windows.Forms.Button()
            Me.PnlMe = New System.Windows.Forms.Panel()
            Me.LbMe = New System.Windows.Forms.Label()
            Me.PnlCmd = New System.Windows.Forms.Panel()
            Me.Trigger = New System.Windows.Forms.Label()
            Me.FgDevLVA = New System.Windows.Forms.DataGridView()
            Me.Col_0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Col_1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PnlLVA0 = New System.Windows.Forms.Panel()
            Me.PnlLVA1 = New System.Windows.Forms.Panel()
            Me.CmdRefresh_LVA = New System.Windows.Forms.Button()
            Me.LbLVA = New System.Windows.Forms.Label()
            Me.FgPDinLVA = New System.Windows.Forms.DataGridView()
            Me.Col0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.Col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgVarLVA = New System.Windows.Forms.DataGridView()
            Me.LVAvar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.LVAvar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PicLVA = New System.Windows.Forms.PictureBox()
            Me.ChkResetLV = New System.Windows.Forms.CheckBox()
            Me.PnlLVB0 = New System.Windows.Forms.Panel()
            Me.PnlLVB1 = New System.Windows.Forms.Panel()
            Me.LbLVB = New System.Windows.Forms.Label()
            Me.CmdRefresh_LVB = New System.Windows.Forms.Button()
            Me.FgPDinLVB = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgVarLVB = New System.Windows.Forms.DataGridView()
            Me.LVBvar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.LVBvar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgDevLVB = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PicLVB = New System.Windows.Forms.PictureBox()
            Me.PnlPXA0 = New System.Windows.Forms.Panel()
            Me.PnlPXA1 = New System.Windows.Forms.Panel()
            Me.LbPzDisabled = New System.Windows.Forms.Label()
            Me.CmdRefresh_PXA = New System.Windows.Forms.Button()
            Me.LbPXA = New System.Windows.Forms.Label()
            Me.FgPDinPA = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgVarPA = New System.Windows.Forms.DataGridView()
            Me.PXAvar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PXAvar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgDevPXA = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PicPXA = New System.Windows.Forms.PictureBox()
            Me.PnlPXB0 = New System.Windows.Forms.Panel()
            Me.PnlPXB1 = New System.Windows.Forms.Panel()
            Me.LbPvDisabled = New System.Windows.Forms.Label()
            Me.LbPXB = New System.Windows.Forms.Label()
            Me.CmdRefresh_PXB = New System.Windows.Forms.Button()
            Me.FgPDinPB = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgVarPB = New System.Windows.Forms.DataGridView()
            Me.PXBvar1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PXBvar2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.FgDevPXB = New System.Windows.Forms.DataGridView()
            Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.PicPXB = New System.Windows.Forms.PictureBox()
            Me.ProgWait = New System.Windows.Forms.ProgressBar()
            CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlMe.SuspendLayout()
            Me.PnlCmd.SuspendLayout()
            CType(Me.FgDevLVA, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlLVA0.SuspendLayout()
            Me.PnlLVA1.SuspendLayout()
            CType(Me.FgPDinLVA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgVarLVA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PicLVA, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlLVB0.SuspendLayout()
            Me.PnlLVB1.SuspendLayout()
            CType(Me.FgPDinLVB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgVarLVB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgDevLVB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PicLVB, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlPXA0.SuspendLayout()
            Me.PnlPXA1.SuspendLayout()
            CType(Me.FgPDinPA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgVarPA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgDevPXA, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PicPXA, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.PnlPXB0.SuspendLayout()
            Me.PnlPXB1.SuspendLayout()
            CType(Me.FgPDinPB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgVarPB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.FgDevPXB, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PicPXB, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'CmdExit
            '
            Me.CmdExit.BackColor = System.Drawing.Color.Transparent
            Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdExit.FlatAppearance.BorderSize = 0
            Me.CmdExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
            Me.CmdExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdExit.ImageIndex = 0
            Me.CmdExit.ImageList = Me.ImageList_Exit
            Me.CmdExit.Location = New System.Drawing.Point(1110, 4)
            Me.CmdExit.Name = "CmdExit"
            Me.CmdExit.Size = New System.Drawing.Size(48, 32)
            Me.CmdExit.TabIndex = 162
            Me.CmdExit.TabStop = False
            Me.CmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdExit, " close ")
            Me.CmdExit.UseVisualStyleBackColor = False
            '
            'ImageList_Exit
            '
            Me.ImageList_Exit.ImageStream = CType(resources.GetObject("ImageList_Exit.ImageStream"), System.Windows.Forms.ImageListStreamer)
            Me.ImageList_Exit.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
            Me.ImageList_Exit.Images.SetKeyName(0, "W10_Exit_0.png")
            Me.ImageList_Exit.Images.SetKeyName(1, "W10_Exit_1.png")
            '
            'ComIcon
            '
            Me.ComIcon.BackColor = System.Drawing.Color.Transparent
            Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
            Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
            Me.ComIcon.Location = New System.Drawing.Point(10, 512)
            Me.ComIcon.Name = "ComIcon"
            Me.ComIcon.Size = New System.Drawing.Size(38, 15)
            Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.ComIcon.TabIndex = 141
            Me.ComIcon.TabStop = False
            Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
            Me.ComIcon.Visible = False
            '
            'CmdReset
            '
            Me.CmdReset.BackColor = System.Drawing.Color.Transparent
            Me.CmdReset.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdReset.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdReset.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdReset.Image = CType(resources.GetObject("CmdReset.Image"), System.Drawing.Image)
            Me.CmdReset.Location = New System.Drawing.Point(8, 590)
            Me.CmdReset.Name = "CmdReset"
            Me.CmdReset.Size = New System.Drawing.Size(42, 42)
            Me.CmdReset.TabIndex = 198
            Me.CmdReset.TabStop = False
            Me.CmdReset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdReset, " reset IO-link  ")
            Me.CmdReset.UseVisualStyleBackColor = False
            '
            'CmdDefault_LVA
            '
            Me.CmdDefault_LVA.BackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVA.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdDefault_LVA.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdDefault_LVA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdDefault_LVA.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdDefault_LVA.Image = CType(resources.GetObject("CmdDefault_LVA.Image"), System.Drawing.Image)
            Me.CmdDefault_LVA.Location = New System.Drawing.Point(213, 502)
            Me.CmdDefault_LVA.Name = "CmdDefault_LVA"
            Me.CmdDefault_LVA.Size = New System.Drawing.Size(42, 42)
            Me.CmdDefault_LVA.TabIndex = 220
            Me.CmdDefault_LVA.TabStop = False
            Me.CmdDefault_LVA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdDefault_LVA, " default settings ")
            Me.CmdDefault_LVA.UseVisualStyleBackColor = False
            Me.CmdDefault_LVA.Visible = False
            '
            'CmdDefault_LVB
            '
            Me.CmdDefault_LVB.BackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVB.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdDefault_LVB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdDefault_LVB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_LVB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdDefault_LVB.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdDefault_LVB.Image = CType(resources.GetObject("CmdDefault_LVB.Image"), System.Drawing.Image)
            Me.CmdDefault_LVB.Location = New System.Drawing.Point(213, 502)
            Me.CmdDefault_LVB.Name = "CmdDefault_LVB"
            Me.CmdDefault_LVB.Size = New System.Drawing.Size(42, 42)
            Me.CmdDefault_LVB.TabIndex = 221
            Me.CmdDefault_LVB.TabStop = False
            Me.CmdDefault_LVB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdDefault_LVB, " default settings ")
            Me.CmdDefault_LVB.UseVisualStyleBackColor = False
            Me.CmdDefault_LVB.Visible = False
            '
            'CmdDefault_PXA
            '
            Me.CmdDefault_PXA.BackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXA.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdDefault_PXA.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdDefault_PXA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdDefault_PXA.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdDefault_PXA.Image = CType(resources.GetObject("CmdDefault_PXA.Image"), System.Drawing.Image)
            Me.CmdDefault_PXA.Location = New System.Drawing.Point(213, 502)
            Me.CmdDefault_PXA.Name = "CmdDefault_PXA"
            Me.CmdDefault_PXA.Size = New System.Drawing.Size(42, 42)
            Me.CmdDefault_PXA.TabIndex = 222
            Me.CmdDefault_PXA.TabStop = False
            Me.CmdDefault_PXA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdDefault_PXA, " default settings ")
            Me.CmdDefault_PXA.UseVisualStyleBackColor = False
            Me.CmdDefault_PXA.Visible = False
            '
            'CmdDefault_PXB
            '
            Me.CmdDefault_PXB.BackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXB.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdDefault_PXB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdDefault_PXB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdDefault_PXB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdDefault_PXB.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdDefault_PXB.Image = CType(resources.GetObject("CmdDefault_PXB.Image"), System.Drawing.Image)
            Me.CmdDefault_PXB.Location = New System.Drawing.Point(213, 502)
            Me.CmdDefault_PXB.Name = "CmdDefault_PXB"
            Me.CmdDefault_PXB.Size = New System.Drawing.Size(42, 42)
            Me.CmdDefault_PXB.TabIndex = 224
            Me.CmdDefault_PXB.TabStop = False
            Me.CmdDefault_PXB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.ToolTip1.SetToolTip(Me.CmdDefault_PXB, " default settings ")
            Me.CmdDefault_PXB.UseVisualStyleBackColor = False
            Me.CmdDefault_PXB.Visible = False
            '
            'PnlMe
            '
            Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
            Me.PnlMe.Controls.Add(Me.CmdExit)
            Me.PnlMe.Controls.Add(Me.LbMe)
            Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
            Me.PnlMe.Location = New System.Drawing.Point(0, 0)
            Me.PnlMe.Name = "PnlMe"
            Me.PnlMe.Size = New System.Drawing.Size(1162, 40)
            Me.PnlMe.TabIndex = 168
            '
            'LbMe
            '
            Me.LbMe.AutoSize = True
            Me.LbMe.BackColor = System.Drawing.Color.Transparent
            Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
            Me.LbMe.ForeColor = System.Drawing.Color.White
            Me.LbMe.Location = New System.Drawing.Point(18, 12)
            Me.LbMe.Name = "LbMe"
            Me.LbMe.Size = New System.Drawing.Size(48, 17)
            Me.LbMe.TabIndex = 157
            Me.LbMe.Text = "IO-Link"
            Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'PnlCmd
            '
            Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
            Me.PnlCmd.Controls.Add(Me.CmdReset)
            Me.PnlCmd.Controls.Add(Me.ComIcon)
            Me.PnlCmd.Controls.Add(Me.Trigger)
            Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
            Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
            Me.PnlCmd.ForeColor = System.Drawing.Color.Black
            Me.PnlCmd.Location = New System.Drawing.Point(1104, 40)
            Me.PnlCmd.Name = "PnlCmd"
            Me.PnlCmd.Size = New System.Drawing.Size(58, 644)
            Me.PnlCmd.TabIndex = 196
            '
            'Trigger
            '
            Me.Trigger.BackColor = System.Drawing.Color.Yellow
            Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
            Me.Trigger.ForeColor = System.Drawing.Color.Black
            Me.Trigger.Location = New System.Drawing.Point(19, 478)
            Me.Trigger.Name = "Trigger"
            Me.Trigger.Size = New System.Drawing.Size(13, 13)
            Me.Trigger.TabIndex = 197
            Me.Trigger.Visible = False
            '
            'FgDevLVA
            '
            Me.FgDevLVA.AllowUserToAddRows = False
            Me.FgDevLVA.AllowUserToDeleteRows = False
            Me.FgDevLVA.AllowUserToResizeColumns = False
            Me.FgDevLVA.AllowUserToResizeRows = False
            Me.FgDevLVA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgDevLVA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle159.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle159.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle159.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle159.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle159.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle159.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevLVA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle159
            Me.FgDevLVA.ColumnHeadersHeight = 25
            Me.FgDevLVA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgDevLVA.ColumnHeadersVisible = False
            Me.FgDevLVA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_0, Me.Col_1})
            DataGridViewCellStyle160.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle160.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle160.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle160.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle160.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle160.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle160.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgDevLVA.DefaultCellStyle = DataGridViewCellStyle160
            Me.FgDevLVA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgDevLVA.EnableHeadersVisualStyles = False
            Me.FgDevLVA.GridColor = System.Drawing.Color.White
            Me.FgDevLVA.Location = New System.Drawing.Point(76, 30)
            Me.FgDevLVA.MultiSelect = False
            Me.FgDevLVA.Name = "FgDevLVA"
            Me.FgDevLVA.ReadOnly = True
            Me.FgDevLVA.RowHeadersVisible = False
            Me.FgDevLVA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevLVA.RowsDefaultCellStyle = DataGridViewCellStyle8
            Me.FgDevLVA.RowTemplate.Height = 20
            Me.FgDevLVA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgDevLVA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgDevLVA.ShowCellErrors = False
            Me.FgDevLVA.ShowCellToolTips = False
            Me.FgDevLVA.ShowEditingIcon = False
            Me.FgDevLVA.ShowRowErrors = False
            Me.FgDevLVA.Size = New System.Drawing.Size(179, 130)
            Me.FgDevLVA.TabIndex = 199
            Me.FgDevLVA.TabStop = False
            Me.FgDevLVA.Visible = False
            '
            'Col_0
            '
            DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle11.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
            Me.Col_0.DefaultCellStyle = DataGridViewCellStyle11
            Me.Col_0.Frozen = True
            Me.Col_0.HeaderText = ""
            Me.Col_0.Name = "Col_0"
            Me.Col_0.ReadOnly = True
            Me.Col_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Col_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Col_0.Width = 80
            '
            'Col_1
            '
            DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle15.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
            Me.Col_1.DefaultCellStyle = DataGridViewCellStyle15
            Me.Col_1.Frozen = True
            Me.Col_1.HeaderText = ""
            Me.Col_1.Name = "Col_1"
            Me.Col_1.ReadOnly = True
            Me.Col_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Col_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Col_1.Width = 40
            '
            'PnlLVA0
            '
            Me.PnlLVA0.BackColor = System.Drawing.Color.White
            Me.PnlLVA0.Controls.Add(Me.PnlLVA1)
            Me.PnlLVA0.Location = New System.Drawing.Point(13, 62)
            Me.PnlLVA0.Margin = New System.Windows.Forms.Padding(4)
            Me.PnlLVA0.Name = "PnlLVA0"
            Me.PnlLVA0.Padding = New System.Windows.Forms.Padding(1)
            Me.PnlLVA0.Size = New System.Drawing.Size(265, 560)
            Me.PnlLVA0.TabIndex = 200
            '
            'PnlLVA1
            '
            Me.PnlLVA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
            Me.PnlLVA1.Controls.Add(Me.CmdDefault_LVA)
            Me.PnlLVA1.Controls.Add(Me.CmdRefresh_LVA)
            Me.PnlLVA1.Controls.Add(Me.LbLVA)
            Me.PnlLVA1.Controls.Add(Me.FgPDinLVA)
            Me.PnlLVA1.Controls.Add(Me.FgVarLVA)
            Me.PnlLVA1.Controls.Add(Me.PicLVA)
            Me.PnlLVA1.Controls.Add(Me.FgDevLVA)
            Me.PnlLVA1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PnlLVA1.Location = New System.Drawing.Point(1, 1)
            Me.PnlLVA1.Name = "PnlLVA1"
            Me.PnlLVA1.Size = New System.Drawing.Size(263, 558)
            Me.PnlLVA1.TabIndex = 0
            '
            'CmdRefresh_LVA
            '
            Me.CmdRefresh_LVA.BackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVA.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdRefresh_LVA.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdRefresh_LVA.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdRefresh_LVA.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdRefresh_LVA.Image = CType(resources.GetObject("CmdRefresh_LVA.Image"), System.Drawing.Image)
            Me.CmdRefresh_LVA.Location = New System.Drawing.Point(8, 115)
            Me.CmdRefresh_LVA.Name = "CmdRefresh_LVA"
            Me.CmdRefresh_LVA.Size = New System.Drawing.Size(42, 42)
            Me.CmdRefresh_LVA.TabIndex = 219
            Me.CmdRefresh_LVA.TabStop = False
            Me.CmdRefresh_LVA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.CmdRefresh_LVA.UseVisualStyleBackColor = False
            Me.CmdRefresh_LVA.Visible = False
            '
            'LbLVA
            '
            Me.LbLVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
            Me.LbLVA.Dock = System.Windows.Forms.DockStyle.Top
            Me.LbLVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbLVA.Location = New System.Drawing.Point(0, 0)
            Me.LbLVA.Name = "LbLVA"
            Me.LbLVA.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbLVA.Size = New System.Drawing.Size(263, 25)
            Me.LbLVA.TabIndex = 218
            Me.LbLVA.Text = "LV A"
            Me.LbLVA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'FgPDinLVA
            '
            Me.FgPDinLVA.AllowUserToAddRows = False
            Me.FgPDinLVA.AllowUserToDeleteRows = False
            Me.FgPDinLVA.AllowUserToResizeColumns = False
            Me.FgPDinLVA.AllowUserToResizeRows = False
            Me.FgPDinLVA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgPDinLVA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle247.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle247.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle247.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle247.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle247.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle247.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinLVA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle247
            Me.FgPDinLVA.ColumnHeadersHeight = 25
            Me.FgPDinLVA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgPDinLVA.ColumnHeadersVisible = False
            Me.FgPDinLVA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col0, Me.Col1, Me.Col2})
            DataGridViewCellStyle248.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle248.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle248.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle248.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle248.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle248.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle248.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgPDinLVA.DefaultCellStyle = DataGridViewCellStyle248
            Me.FgPDinLVA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgPDinLVA.EnableHeadersVisualStyles = False
            Me.FgPDinLVA.GridColor = System.Drawing.Color.White
            Me.FgPDinLVA.Location = New System.Drawing.Point(8, 163)
            Me.FgPDinLVA.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgPDinLVA.MultiSelect = False
            Me.FgPDinLVA.Name = "FgPDinLVA"
            Me.FgPDinLVA.ReadOnly = True
            Me.FgPDinLVA.RowHeadersVisible = False
            Me.FgPDinLVA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle249.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle249.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle249.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle249.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle249.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle249.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinLVA.RowsDefaultCellStyle = DataGridViewCellStyle249
            Me.FgPDinLVA.RowTemplate.Height = 20
            Me.FgPDinLVA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgPDinLVA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgPDinLVA.ShowCellErrors = False
            Me.FgPDinLVA.ShowCellToolTips = False
            Me.FgPDinLVA.ShowEditingIcon = False
            Me.FgPDinLVA.ShowRowErrors = False
            Me.FgPDinLVA.Size = New System.Drawing.Size(247, 104)
            Me.FgPDinLVA.TabIndex = 201
            Me.FgPDinLVA.TabStop = False
            Me.FgPDinLVA.Visible = False
            '
            'Col0
            '
            DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.Col0.DefaultCellStyle = DataGridViewCellStyle12
            Me.Col0.Frozen = True
            Me.Col0.HeaderText = ""
            Me.Col0.Name = "Col0"
            Me.Col0.ReadOnly = True
            Me.Col0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Col0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Col0.Width = 10
            '
            'Col1
            '
            DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle14.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
            Me.Col1.DefaultCellStyle = DataGridViewCellStyle14
            Me.Col1.Frozen = True
            Me.Col1.HeaderText = ""
            Me.Col1.Name = "Col1"
            Me.Col1.ReadOnly = True
            Me.Col1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Col1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Col1.Width = 32
            '
            'Col2
            '
            DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle18.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
            Me.Col2.DefaultCellStyle = DataGridViewCellStyle18
            Me.Col2.Frozen = True
            Me.Col2.HeaderText = ""
            Me.Col2.Name = "Col2"
            Me.Col2.ReadOnly = True
            Me.Col2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.Col2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.Col2.Width = 24
            '
            'FgVarLVA
            '
            Me.FgVarLVA.AllowUserToAddRows = False
            Me.FgVarLVA.AllowUserToDeleteRows = False
            Me.FgVarLVA.AllowUserToResizeColumns = False
            Me.FgVarLVA.AllowUserToResizeRows = False
            Me.FgVarLVA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgVarLVA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle23.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarLVA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
            Me.FgVarLVA.ColumnHeadersHeight = 25
            Me.FgVarLVA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgVarLVA.ColumnHeadersVisible = False
            Me.FgVarLVA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LVAvar1, Me.LVAvar2})
            DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.Navy
            DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.White
            DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgVarLVA.DefaultCellStyle = DataGridViewCellStyle24
            Me.FgVarLVA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgVarLVA.EnableHeadersVisualStyles = False
            Me.FgVarLVA.GridColor = System.Drawing.Color.White
            Me.FgVarLVA.Location = New System.Drawing.Point(8, 272)
            Me.FgVarLVA.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgVarLVA.MultiSelect = False
            Me.FgVarLVA.Name = "FgVarLVA"
            Me.FgVarLVA.ReadOnly = True
            Me.FgVarLVA.RowHeadersVisible = False
            Me.FgVarLVA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarLVA.RowsDefaultCellStyle = DataGridViewCellStyle17
            Me.FgVarLVA.RowTemplate.Height = 20
            Me.FgVarLVA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgVarLVA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgVarLVA.ShowCellErrors = False
            Me.FgVarLVA.ShowCellToolTips = False
            Me.FgVarLVA.ShowEditingIcon = False
            Me.FgVarLVA.ShowRowErrors = False
            Me.FgVarLVA.Size = New System.Drawing.Size(247, 215)
            Me.FgVarLVA.TabIndex = 200
            Me.FgVarLVA.TabStop = False
            Me.FgVarLVA.Visible = False
            '
            'LVAvar1
            '
            DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle19.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
            Me.LVAvar1.DefaultCellStyle = DataGridViewCellStyle19
            Me.LVAvar1.Frozen = True
            Me.LVAvar1.HeaderText = ""
            Me.LVAvar1.Name = "LVAvar1"
            Me.LVAvar1.ReadOnly = True
            Me.LVAvar1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.LVAvar1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.LVAvar1.Width = 32
            '
            'LVAvar2
            '
            DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle21.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
            Me.LVAvar2.DefaultCellStyle = DataGridViewCellStyle21
            Me.LVAvar2.Frozen = True
            Me.LVAvar2.HeaderText = ""
            Me.LVAvar2.Name = "LVAvar2"
            Me.LVAvar2.ReadOnly = True
            Me.LVAvar2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.LVAvar2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.LVAvar2.Width = 24
            '
            'PicLVA
            '
            Me.PicLVA.Image = CType(resources.GetObject("PicLVA.Image"), System.Drawing.Image)
            Me.PicLVA.Location = New System.Drawing.Point(4, 30)
            Me.PicLVA.Name = "PicLVA"
            Me.PicLVA.Size = New System.Drawing.Size(48, 44)
            Me.PicLVA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.PicLVA.TabIndex = 134
            Me.PicLVA.TabStop = False
            '
            'ChkResetLV
            '
            Me.ChkResetLV.Location = New System.Drawing.Point(21, 645)
            Me.ChkResetLV.Name = "ChkResetLV"
            Me.ChkResetLV.Size = New System.Drawing.Size(120, 30)
            Me.ChkResetLV.TabIndex = 219
            Me.ChkResetLV.Text = " LV reset"
            Me.ChkResetLV.UseVisualStyleBackColor = True
            '
            'PnlLVB0
            '
            Me.PnlLVB0.BackColor = System.Drawing.Color.White
            Me.PnlLVB0.Controls.Add(Me.PnlLVB1)
            Me.PnlLVB0.Location = New System.Drawing.Point(286, 62)
            Me.PnlLVB0.Margin = New System.Windows.Forms.Padding(4)
            Me.PnlLVB0.Name = "PnlLVB0"
            Me.PnlLVB0.Padding = New System.Windows.Forms.Padding(1)
            Me.PnlLVB0.Size = New System.Drawing.Size(265, 560)
            Me.PnlLVB0.TabIndex = 201
            '
            'PnlLVB1
            '
            Me.PnlLVB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
            Me.PnlLVB1.Controls.Add(Me.CmdDefault_LVB)
            Me.PnlLVB1.Controls.Add(Me.LbLVB)
            Me.PnlLVB1.Controls.Add(Me.CmdRefresh_LVB)
            Me.PnlLVB1.Controls.Add(Me.FgPDinLVB)
            Me.PnlLVB1.Controls.Add(Me.FgVarLVB)
            Me.PnlLVB1.Controls.Add(Me.FgDevLVB)
            Me.PnlLVB1.Controls.Add(Me.PicLVB)
            Me.PnlLVB1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PnlLVB1.Location = New System.Drawing.Point(1, 1)
            Me.PnlLVB1.Name = "PnlLVB1"
            Me.PnlLVB1.Size = New System.Drawing.Size(263, 558)
            Me.PnlLVB1.TabIndex = 0
            '
            'LbLVB
            '
            Me.LbLVB.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
            Me.LbLVB.Dock = System.Windows.Forms.DockStyle.Top
            Me.LbLVB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbLVB.Location = New System.Drawing.Point(0, 0)
            Me.LbLVB.Name = "LbLVB"
            Me.LbLVB.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbLVB.Size = New System.Drawing.Size(263, 25)
            Me.LbLVB.TabIndex = 219
            Me.LbLVB.Text = "LV B"
            Me.LbLVB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdRefresh_LVB
            '
            Me.CmdRefresh_LVB.BackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVB.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdRefresh_LVB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdRefresh_LVB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_LVB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdRefresh_LVB.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdRefresh_LVB.Image = CType(resources.GetObject("CmdRefresh_LVB.Image"), System.Drawing.Image)
            Me.CmdRefresh_LVB.Location = New System.Drawing.Point(8, 115)
            Me.CmdRefresh_LVB.Name = "CmdRefresh_LVB"
            Me.CmdRefresh_LVB.Size = New System.Drawing.Size(42, 42)
            Me.CmdRefresh_LVB.TabIndex = 221
            Me.CmdRefresh_LVB.TabStop = False
            Me.CmdRefresh_LVB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.CmdRefresh_LVB.UseVisualStyleBackColor = False
            Me.CmdRefresh_LVB.Visible = False
            '
            'FgPDinLVB
            '
            Me.FgPDinLVB.AllowUserToAddRows = False
            Me.FgPDinLVB.AllowUserToDeleteRows = False
            Me.FgPDinLVB.AllowUserToResizeColumns = False
            Me.FgPDinLVB.AllowUserToResizeRows = False
            Me.FgPDinLVB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgPDinLVB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle26.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle26.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle26.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinLVB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
            Me.FgPDinLVB.ColumnHeadersHeight = 25
            Me.FgPDinLVB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgPDinLVB.ColumnHeadersVisible = False
            Me.FgPDinLVB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
            DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle27.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle27.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgPDinLVB.DefaultCellStyle = DataGridViewCellStyle27
            Me.FgPDinLVB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgPDinLVB.EnableHeadersVisualStyles = False
            Me.FgPDinLVB.GridColor = System.Drawing.Color.White
            Me.FgPDinLVB.Location = New System.Drawing.Point(8, 163)
            Me.FgPDinLVB.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgPDinLVB.MultiSelect = False
            Me.FgPDinLVB.Name = "FgPDinLVB"
            Me.FgPDinLVB.ReadOnly = True
            Me.FgPDinLVB.RowHeadersVisible = False
            Me.FgPDinLVB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle22.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle22.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinLVB.RowsDefaultCellStyle = DataGridViewCellStyle22
            Me.FgPDinLVB.RowTemplate.Height = 20
            Me.FgPDinLVB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgPDinLVB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgPDinLVB.ShowCellErrors = False
            Me.FgPDinLVB.ShowCellToolTips = False
            Me.FgPDinLVB.ShowEditingIcon = False
            Me.FgPDinLVB.ShowRowErrors = False
            Me.FgPDinLVB.Size = New System.Drawing.Size(247, 104)
            Me.FgPDinLVB.TabIndex = 211
            Me.FgPDinLVB.TabStop = False
            Me.FgPDinLVB.Visible = False
            '
            'DataGridViewTextBoxColumn10
            '
            DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle29
            Me.DataGridViewTextBoxColumn10.Frozen = True
            Me.DataGridViewTextBoxColumn10.HeaderText = ""
            Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
            Me.DataGridViewTextBoxColumn10.ReadOnly = True
            Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn10.Width = 10
            '
            'DataGridViewTextBoxColumn11
            '
            DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle30.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle30
            Me.DataGridViewTextBoxColumn11.Frozen = True
            Me.DataGridViewTextBoxColumn11.HeaderText = ""
            Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
            Me.DataGridViewTextBoxColumn11.ReadOnly = True
            Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn11.Width = 32
            '
            'DataGridViewTextBoxColumn12
            '
            DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle28.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle28
            Me.DataGridViewTextBoxColumn12.Frozen = True
            Me.DataGridViewTextBoxColumn12.HeaderText = ""
            Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
            Me.DataGridViewTextBoxColumn12.ReadOnly = True
            Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn12.Width = 24
            '
            'FgVarLVB
            '
            Me.FgVarLVB.AllowUserToAddRows = False
            Me.FgVarLVB.AllowUserToDeleteRows = False
            Me.FgVarLVB.AllowUserToResizeColumns = False
            Me.FgVarLVB.AllowUserToResizeRows = False
            Me.FgVarLVB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgVarLVB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle31.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle31.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle31.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle31.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle31.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarLVB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
            Me.FgVarLVB.ColumnHeadersHeight = 25
            Me.FgVarLVB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgVarLVB.ColumnHeadersVisible = False
            Me.FgVarLVB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.LVBvar1, Me.LVBvar2})
            DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle34.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle34.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle34.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle34.SelectionBackColor = System.Drawing.Color.White
            DataGridViewCellStyle34.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgVarLVB.DefaultCellStyle = DataGridViewCellStyle34
            Me.FgVarLVB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgVarLVB.EnableHeadersVisualStyles = False
            Me.FgVarLVB.GridColor = System.Drawing.Color.White
            Me.FgVarLVB.Location = New System.Drawing.Point(8, 272)
            Me.FgVarLVB.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgVarLVB.MultiSelect = False
            Me.FgVarLVB.Name = "FgVarLVB"
            Me.FgVarLVB.ReadOnly = True
            Me.FgVarLVB.RowHeadersVisible = False
            Me.FgVarLVB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle32.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarLVB.RowsDefaultCellStyle = DataGridViewCellStyle32
            Me.FgVarLVB.RowTemplate.Height = 20
            Me.FgVarLVB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgVarLVB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgVarLVB.ShowCellErrors = False
            Me.FgVarLVB.ShowCellToolTips = False
            Me.FgVarLVB.ShowEditingIcon = False
            Me.FgVarLVB.ShowRowErrors = False
            Me.FgVarLVB.Size = New System.Drawing.Size(247, 215)
            Me.FgVarLVB.TabIndex = 210
            Me.FgVarLVB.TabStop = False
            Me.FgVarLVB.Visible = False
            '
            'LVBvar1
            '
            DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle35.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
            Me.LVBvar1.DefaultCellStyle = DataGridViewCellStyle35
            Me.LVBvar1.Frozen = True
            Me.LVBvar1.HeaderText = ""
            Me.LVBvar1.Name = "LVBvar1"
            Me.LVBvar1.ReadOnly = True
            Me.LVBvar1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.LVBvar1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.LVBvar1.Width = 32
            '
            'LVBvar2
            '
            DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle37.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle37.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
            Me.LVBvar2.DefaultCellStyle = DataGridViewCellStyle37
            Me.LVBvar2.Frozen = True
            Me.LVBvar2.HeaderText = ""
            Me.LVBvar2.Name = "LVBvar2"
            Me.LVBvar2.ReadOnly = True
            Me.LVBvar2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.LVBvar2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.LVBvar2.Width = 24
            '
            'FgDevLVB
            '
            Me.FgDevLVB.AllowUserToAddRows = False
            Me.FgDevLVB.AllowUserToDeleteRows = False
            Me.FgDevLVB.AllowUserToResizeColumns = False
            Me.FgDevLVB.AllowUserToResizeRows = False
            Me.FgDevLVB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgDevLVB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle41.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle41.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle41.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle41.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevLVB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
            Me.FgDevLVB.ColumnHeadersHeight = 25
            Me.FgDevLVB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgDevLVB.ColumnHeadersVisible = False
            Me.FgDevLVB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2})
            DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle42.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.White
            DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgDevLVB.DefaultCellStyle = DataGridViewCellStyle42
            Me.FgDevLVB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgDevLVB.EnableHeadersVisualStyles = False
            Me.FgDevLVB.GridColor = System.Drawing.Color.White
            Me.FgDevLVB.Location = New System.Drawing.Point(76, 30)
            Me.FgDevLVB.MultiSelect = False
            Me.FgDevLVB.Name = "FgDevLVB"
            Me.FgDevLVB.ReadOnly = True
            Me.FgDevLVB.RowHeadersVisible = False
            Me.FgDevLVB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle40.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle40.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle40.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevLVB.RowsDefaultCellStyle = DataGridViewCellStyle40
            Me.FgDevLVB.RowTemplate.Height = 20
            Me.FgDevLVB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgDevLVB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgDevLVB.ShowCellErrors = False
            Me.FgDevLVB.ShowCellToolTips = False
            Me.FgDevLVB.ShowEditingIcon = False
            Me.FgDevLVB.ShowRowErrors = False
            Me.FgDevLVB.Size = New System.Drawing.Size(179, 130)
            Me.FgDevLVB.TabIndex = 200
            Me.FgDevLVB.TabStop = False
            Me.FgDevLVB.Visible = False
            '
            'DataGridViewTextBoxColumn1
            '
            DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle43.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle43.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle43.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle43
            Me.DataGridViewTextBoxColumn1.Frozen = True
            Me.DataGridViewTextBoxColumn1.HeaderText = ""
            Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
            Me.DataGridViewTextBoxColumn1.ReadOnly = True
            Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn1.Width = 80
            '
            'DataGridViewTextBoxColumn2
            '
            DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle45.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle45.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle45.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle45
            Me.DataGridViewTextBoxColumn2.Frozen = True
            Me.DataGridViewTextBoxColumn2.HeaderText = ""
            Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
            Me.DataGridViewTextBoxColumn2.ReadOnly = True
            Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn2.Width = 40
            '
            'PicLVB
            '
            Me.PicLVB.Image = CType(resources.GetObject("PicLVB.Image"), System.Drawing.Image)
            Me.PicLVB.Location = New System.Drawing.Point(4, 30)
            Me.PicLVB.Name = "PicLVB"
            Me.PicLVB.Size = New System.Drawing.Size(48, 44)
            Me.PicLVB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.PicLVB.TabIndex = 134
            Me.PicLVB.TabStop = False
            '
            'PnlPXA0
            '
            Me.PnlPXA0.BackColor = System.Drawing.Color.White
            Me.PnlPXA0.Controls.Add(Me.PnlPXA1)
            Me.PnlPXA0.Location = New System.Drawing.Point(559, 62)
            Me.PnlPXA0.Margin = New System.Windows.Forms.Padding(4)
            Me.PnlPXA0.Name = "PnlPXA0"
            Me.PnlPXA0.Padding = New System.Windows.Forms.Padding(1)
            Me.PnlPXA0.Size = New System.Drawing.Size(265, 560)
            Me.PnlPXA0.TabIndex = 202
            '
            'PnlPXA1
            '
            Me.PnlPXA1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
            Me.PnlPXA1.Controls.Add(Me.CmdDefault_PXA)
            Me.PnlPXA1.Controls.Add(Me.LbPzDisabled)
            Me.PnlPXA1.Controls.Add(Me.CmdRefresh_PXA)
            Me.PnlPXA1.Controls.Add(Me.LbPXA)
            Me.PnlPXA1.Controls.Add(Me.FgPDinPA)
            Me.PnlPXA1.Controls.Add(Me.FgVarPA)
            Me.PnlPXA1.Controls.Add(Me.FgDevPXA)
            Me.PnlPXA1.Controls.Add(Me.PicPXA)
            Me.PnlPXA1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PnlPXA1.Location = New System.Drawing.Point(1, 1)
            Me.PnlPXA1.Name = "PnlPXA1"
            Me.PnlPXA1.Size = New System.Drawing.Size(263, 558)
            Me.PnlPXA1.TabIndex = 0
            '
            'LbPzDisabled
            '
            Me.LbPzDisabled.BackColor = System.Drawing.Color.Transparent
            Me.LbPzDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbPzDisabled.Location = New System.Drawing.Point(1, 502)
            Me.LbPzDisabled.Name = "LbPzDisabled"
            Me.LbPzDisabled.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbPzDisabled.Size = New System.Drawing.Size(184, 35)
            Me.LbPzDisabled.TabIndex = 221
            Me.LbPzDisabled.Text = "disabled, see settings"
            Me.LbPzDisabled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LbPzDisabled.Visible = False
            '
            'CmdRefresh_PXA
            '
            Me.CmdRefresh_PXA.BackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXA.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdRefresh_PXA.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdRefresh_PXA.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdRefresh_PXA.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdRefresh_PXA.Image = CType(resources.GetObject("CmdRefresh_PXA.Image"), System.Drawing.Image)
            Me.CmdRefresh_PXA.Location = New System.Drawing.Point(8, 115)
            Me.CmdRefresh_PXA.Name = "CmdRefresh_PXA"
            Me.CmdRefresh_PXA.Size = New System.Drawing.Size(42, 42)
            Me.CmdRefresh_PXA.TabIndex = 220
            Me.CmdRefresh_PXA.TabStop = False
            Me.CmdRefresh_PXA.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.CmdRefresh_PXA.UseVisualStyleBackColor = False
            Me.CmdRefresh_PXA.Visible = False
            '
            'LbPXA
            '
            Me.LbPXA.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
            Me.LbPXA.Dock = System.Windows.Forms.DockStyle.Top
            Me.LbPXA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbPXA.Location = New System.Drawing.Point(0, 0)
            Me.LbPXA.Name = "LbPXA"
            Me.LbPXA.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbPXA.Size = New System.Drawing.Size(263, 25)
            Me.LbPXA.TabIndex = 220
            Me.LbPXA.Text = "Pz   ( PXA )"
            Me.LbPXA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'FgPDinPA
            '
            Me.FgPDinPA.AllowUserToAddRows = False
            Me.FgPDinPA.AllowUserToDeleteRows = False
            Me.FgPDinPA.AllowUserToResizeColumns = False
            Me.FgPDinPA.AllowUserToResizeRows = False
            Me.FgPDinPA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgPDinPA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle59.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle59.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinPA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle59
            Me.FgPDinPA.ColumnHeadersHeight = 25
            Me.FgPDinPA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgPDinPA.ColumnHeadersVisible = False
            Me.FgPDinPA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21})
            DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle60.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle60.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle60.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle60.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgPDinPA.DefaultCellStyle = DataGridViewCellStyle60
            Me.FgPDinPA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgPDinPA.EnableHeadersVisualStyles = False
            Me.FgPDinPA.GridColor = System.Drawing.Color.White
            Me.FgPDinPA.Location = New System.Drawing.Point(8, 163)
            Me.FgPDinPA.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgPDinPA.MultiSelect = False
            Me.FgPDinPA.Name = "FgPDinPA"
            Me.FgPDinPA.ReadOnly = True
            Me.FgPDinPA.RowHeadersVisible = False
            Me.FgPDinPA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle61.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle61.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle61.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle61.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinPA.RowsDefaultCellStyle = DataGridViewCellStyle61
            Me.FgPDinPA.RowTemplate.Height = 20
            Me.FgPDinPA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgPDinPA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgPDinPA.ShowCellErrors = False
            Me.FgPDinPA.ShowCellToolTips = False
            Me.FgPDinPA.ShowEditingIcon = False
            Me.FgPDinPA.ShowRowErrors = False
            Me.FgPDinPA.Size = New System.Drawing.Size(247, 52)
            Me.FgPDinPA.TabIndex = 207
            Me.FgPDinPA.TabStop = False
            Me.FgPDinPA.Visible = False
            '
            'DataGridViewTextBoxColumn19
            '
            DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle63
            Me.DataGridViewTextBoxColumn19.Frozen = True
            Me.DataGridViewTextBoxColumn19.HeaderText = ""
            Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
            Me.DataGridViewTextBoxColumn19.ReadOnly = True
            Me.DataGridViewTextBoxColumn19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn19.Width = 10
            '
            'DataGridViewTextBoxColumn20
            '
            DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle65.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle65.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle65.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle65.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle65
            Me.DataGridViewTextBoxColumn20.Frozen = True
            Me.DataGridViewTextBoxColumn20.HeaderText = ""
            Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
            Me.DataGridViewTextBoxColumn20.ReadOnly = True
            Me.DataGridViewTextBoxColumn20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn20.Width = 32
            '
            'DataGridViewTextBoxColumn21
            '
            DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle64.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle64.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle64.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle64.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle64
            Me.DataGridViewTextBoxColumn21.Frozen = True
            Me.DataGridViewTextBoxColumn21.HeaderText = ""
            Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
            Me.DataGridViewTextBoxColumn21.ReadOnly = True
            Me.DataGridViewTextBoxColumn21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn21.Width = 24
            '
            'FgVarPA
            '
            Me.FgVarPA.AllowUserToAddRows = False
            Me.FgVarPA.AllowUserToDeleteRows = False
            Me.FgVarPA.AllowUserToResizeColumns = False
            Me.FgVarPA.AllowUserToResizeRows = False
            Me.FgVarPA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgVarPA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle67.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle67.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle67.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle67.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle67.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarPA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
            Me.FgVarPA.ColumnHeadersHeight = 25
            Me.FgVarPA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgVarPA.ColumnHeadersVisible = False
            Me.FgVarPA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PXAvar1, Me.PXAvar2})
            DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle70.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle70.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle70.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle70.SelectionBackColor = System.Drawing.Color.Navy
            DataGridViewCellStyle70.SelectionForeColor = System.Drawing.Color.White
            DataGridViewCellStyle70.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgVarPA.DefaultCellStyle = DataGridViewCellStyle70
            Me.FgVarPA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgVarPA.EnableHeadersVisualStyles = False
            Me.FgVarPA.GridColor = System.Drawing.Color.White
            Me.FgVarPA.Location = New System.Drawing.Point(8, 220)
            Me.FgVarPA.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgVarPA.MultiSelect = False
            Me.FgVarPA.Name = "FgVarPA"
            Me.FgVarPA.ReadOnly = True
            Me.FgVarPA.RowHeadersVisible = False
            Me.FgVarPA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle69.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle69.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle69.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle69.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle69.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarPA.RowsDefaultCellStyle = DataGridViewCellStyle69
            Me.FgVarPA.RowTemplate.Height = 20
            Me.FgVarPA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgVarPA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgVarPA.ShowCellErrors = False
            Me.FgVarPA.ShowCellToolTips = False
            Me.FgVarPA.ShowEditingIcon = False
            Me.FgVarPA.ShowRowErrors = False
            Me.FgVarPA.Size = New System.Drawing.Size(247, 229)
            Me.FgVarPA.TabIndex = 206
            Me.FgVarPA.TabStop = False
            Me.FgVarPA.Visible = False
            '
            'PXAvar1
            '
            DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle71.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle71.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle71.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle71.SelectionForeColor = System.Drawing.Color.Black
            Me.PXAvar1.DefaultCellStyle = DataGridViewCellStyle71
            Me.PXAvar1.Frozen = True
            Me.PXAvar1.HeaderText = ""
            Me.PXAvar1.Name = "PXAvar1"
            Me.PXAvar1.ReadOnly = True
            Me.PXAvar1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.PXAvar1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.PXAvar1.Width = 32
            '
            'PXAvar2
            '
            DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle73.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle73.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle73.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle73.SelectionForeColor = System.Drawing.Color.Black
            Me.PXAvar2.DefaultCellStyle = DataGridViewCellStyle73
            Me.PXAvar2.Frozen = True
            Me.PXAvar2.HeaderText = ""
            Me.PXAvar2.Name = "PXAvar2"
            Me.PXAvar2.ReadOnly = True
            Me.PXAvar2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.PXAvar2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.PXAvar2.Width = 24
            '
            'FgDevPXA
            '
            Me.FgDevPXA.AllowUserToAddRows = False
            Me.FgDevPXA.AllowUserToDeleteRows = False
            Me.FgDevPXA.AllowUserToResizeColumns = False
            Me.FgDevPXA.AllowUserToResizeRows = False
            Me.FgDevPXA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgDevPXA.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle47.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle47.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle47.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle47.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevPXA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle47
            Me.FgDevPXA.ColumnHeadersHeight = 25
            Me.FgDevPXA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgDevPXA.ColumnHeadersVisible = False
            Me.FgDevPXA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
            DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle48.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle48.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle48.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle48.SelectionBackColor = System.Drawing.Color.White
            DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgDevPXA.DefaultCellStyle = DataGridViewCellStyle48
            Me.FgDevPXA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgDevPXA.EnableHeadersVisualStyles = False
            Me.FgDevPXA.GridColor = System.Drawing.Color.White
            Me.FgDevPXA.Location = New System.Drawing.Point(76, 30)
            Me.FgDevPXA.MultiSelect = False
            Me.FgDevPXA.Name = "FgDevPXA"
            Me.FgDevPXA.ReadOnly = True
            Me.FgDevPXA.RowHeadersVisible = False
            Me.FgDevPXA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle46.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle46.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle46.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle46.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle46.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevPXA.RowsDefaultCellStyle = DataGridViewCellStyle46
            Me.FgDevPXA.RowTemplate.Height = 20
            Me.FgDevPXA.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgDevPXA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgDevPXA.ShowCellErrors = False
            Me.FgDevPXA.ShowCellToolTips = False
            Me.FgDevPXA.ShowEditingIcon = False
            Me.FgDevPXA.ShowRowErrors = False
            Me.FgDevPXA.Size = New System.Drawing.Size(179, 130)
            Me.FgDevPXA.TabIndex = 200
            Me.FgDevPXA.TabStop = False
            Me.FgDevPXA.Visible = False
            '
            'DataGridViewTextBoxColumn3
            '
            DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle49.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle49
            Me.DataGridViewTextBoxColumn3.Frozen = True
            Me.DataGridViewTextBoxColumn3.HeaderText = ""
            Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
            Me.DataGridViewTextBoxColumn3.ReadOnly = True
            Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn3.Width = 80
            '
            'DataGridViewTextBoxColumn4
            '
            DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle51.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle51.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle51.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle51
            Me.DataGridViewTextBoxColumn4.Frozen = True
            Me.DataGridViewTextBoxColumn4.HeaderText = ""
            Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
            Me.DataGridViewTextBoxColumn4.ReadOnly = True
            Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn4.Width = 40
            '
            'PicPXA
            '
            Me.PicPXA.Image = CType(resources.GetObject("PicPXA.Image"), System.Drawing.Image)
            Me.PicPXA.Location = New System.Drawing.Point(4, 35)
            Me.PicPXA.Name = "PicPXA"
            Me.PicPXA.Size = New System.Drawing.Size(48, 48)
            Me.PicPXA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.PicPXA.TabIndex = 134
            Me.PicPXA.TabStop = False
            '
            'PnlPXB0
            '
            Me.PnlPXB0.BackColor = System.Drawing.Color.White
            Me.PnlPXB0.Controls.Add(Me.PnlPXB1)
            Me.PnlPXB0.Location = New System.Drawing.Point(830, 62)
            Me.PnlPXB0.Margin = New System.Windows.Forms.Padding(4)
            Me.PnlPXB0.Name = "PnlPXB0"
            Me.PnlPXB0.Padding = New System.Windows.Forms.Padding(1)
            Me.PnlPXB0.Size = New System.Drawing.Size(265, 560)
            Me.PnlPXB0.TabIndex = 203
            '
            'PnlPXB1
            '
            Me.PnlPXB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
            Me.PnlPXB1.Controls.Add(Me.CmdDefault_PXB)
            Me.PnlPXB1.Controls.Add(Me.LbPvDisabled)
            Me.PnlPXB1.Controls.Add(Me.LbPXB)
            Me.PnlPXB1.Controls.Add(Me.CmdRefresh_PXB)
            Me.PnlPXB1.Controls.Add(Me.FgPDinPB)
            Me.PnlPXB1.Controls.Add(Me.FgVarPB)
            Me.PnlPXB1.Controls.Add(Me.FgDevPXB)
            Me.PnlPXB1.Controls.Add(Me.PicPXB)
            Me.PnlPXB1.Dock = System.Windows.Forms.DockStyle.Fill
            Me.PnlPXB1.Location = New System.Drawing.Point(1, 1)
            Me.PnlPXB1.Name = "PnlPXB1"
            Me.PnlPXB1.Size = New System.Drawing.Size(263, 558)
            Me.PnlPXB1.TabIndex = 0
            '
            'LbPvDisabled
            '
            Me.LbPvDisabled.BackColor = System.Drawing.Color.Transparent
            Me.LbPvDisabled.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbPvDisabled.Location = New System.Drawing.Point(1, 502)
            Me.LbPvDisabled.Name = "LbPvDisabled"
            Me.LbPvDisabled.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbPvDisabled.Size = New System.Drawing.Size(184, 35)
            Me.LbPvDisabled.TabIndex = 223
            Me.LbPvDisabled.Text = "disabled, see settings"
            Me.LbPvDisabled.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LbPvDisabled.Visible = False
            '
            'LbPXB
            '
            Me.LbPXB.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
            Me.LbPXB.Dock = System.Windows.Forms.DockStyle.Top
            Me.LbPXB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LbPXB.Location = New System.Drawing.Point(0, 0)
            Me.LbPXB.Name = "LbPXB"
            Me.LbPXB.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
            Me.LbPXB.Size = New System.Drawing.Size(263, 25)
            Me.LbPXB.TabIndex = 221
            Me.LbPXB.Text = "Pv   ( PXB )"
            Me.LbPXB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'CmdRefresh_PXB
            '
            Me.CmdRefresh_PXB.BackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXB.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdRefresh_PXB.FlatAppearance.BorderColor = System.Drawing.Color.White
            Me.CmdRefresh_PXB.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
            Me.CmdRefresh_PXB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
            Me.CmdRefresh_PXB.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdRefresh_PXB.Image = CType(resources.GetObject("CmdRefresh_PXB.Image"), System.Drawing.Image)
            Me.CmdRefresh_PXB.Location = New System.Drawing.Point(8, 115)
            Me.CmdRefresh_PXB.Name = "CmdRefresh_PXB"
            Me.CmdRefresh_PXB.Size = New System.Drawing.Size(42, 42)
            Me.CmdRefresh_PXB.TabIndex = 222
            Me.CmdRefresh_PXB.TabStop = False
            Me.CmdRefresh_PXB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            Me.CmdRefresh_PXB.UseVisualStyleBackColor = False
            Me.CmdRefresh_PXB.Visible = False
            '
            'FgPDinPB
            '
            Me.FgPDinPB.AllowUserToAddRows = False
            Me.FgPDinPB.AllowUserToDeleteRows = False
            Me.FgPDinPB.AllowUserToResizeColumns = False
            Me.FgPDinPB.AllowUserToResizeRows = False
            Me.FgPDinPB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgPDinPB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle76.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle76.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle76.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle76.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle76.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinPB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle76
            Me.FgPDinPB.ColumnHeadersHeight = 25
            Me.FgPDinPB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgPDinPB.ColumnHeadersVisible = False
            Me.FgPDinPB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30})
            DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle72.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle72.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle72.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle72.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle72.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgPDinPB.DefaultCellStyle = DataGridViewCellStyle72
            Me.FgPDinPB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgPDinPB.EnableHeadersVisualStyles = False
            Me.FgPDinPB.GridColor = System.Drawing.Color.White
            Me.FgPDinPB.Location = New System.Drawing.Point(8, 163)
            Me.FgPDinPB.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgPDinPB.MultiSelect = False
            Me.FgPDinPB.Name = "FgPDinPB"
            Me.FgPDinPB.ReadOnly = True
            Me.FgPDinPB.RowHeadersVisible = False
            Me.FgPDinPB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle77.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle77.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle77.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle77.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle77.SelectionForeColor = System.Drawing.Color.Black
            Me.FgPDinPB.RowsDefaultCellStyle = DataGridViewCellStyle77
            Me.FgPDinPB.RowTemplate.Height = 20
            Me.FgPDinPB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgPDinPB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgPDinPB.ShowCellErrors = False
            Me.FgPDinPB.ShowCellToolTips = False
            Me.FgPDinPB.ShowEditingIcon = False
            Me.FgPDinPB.ShowRowErrors = False
            Me.FgPDinPB.Size = New System.Drawing.Size(247, 52)
            Me.FgPDinPB.TabIndex = 210
            Me.FgPDinPB.TabStop = False
            Me.FgPDinPB.Visible = False
            '
            'DataGridViewTextBoxColumn28
            '
            DataGridViewCellStyle75.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
            Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle75
            Me.DataGridViewTextBoxColumn28.Frozen = True
            Me.DataGridViewTextBoxColumn28.HeaderText = ""
            Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
            Me.DataGridViewTextBoxColumn28.ReadOnly = True
            Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn28.Width = 10
            '
            'DataGridViewTextBoxColumn29
            '
            DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle74.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle74.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle74.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle74.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle74
            Me.DataGridViewTextBoxColumn29.Frozen = True
            Me.DataGridViewTextBoxColumn29.HeaderText = ""
            Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
            Me.DataGridViewTextBoxColumn29.ReadOnly = True
            Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn29.Width = 32
            '
            'DataGridViewTextBoxColumn30
            '
            DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle1.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle1
            Me.DataGridViewTextBoxColumn30.Frozen = True
            Me.DataGridViewTextBoxColumn30.HeaderText = ""
            Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
            Me.DataGridViewTextBoxColumn30.ReadOnly = True
            Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn30.Width = 24
            '
            'FgVarPB
            '
            Me.FgVarPB.AllowUserToAddRows = False
            Me.FgVarPB.AllowUserToDeleteRows = False
            Me.FgVarPB.AllowUserToResizeColumns = False
            Me.FgVarPB.AllowUserToResizeRows = False
            Me.FgVarPB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgVarPB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarPB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
            Me.FgVarPB.ColumnHeadersHeight = 25
            Me.FgVarPB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgVarPB.ColumnHeadersVisible = False
            Me.FgVarPB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PXBvar1, Me.PXBvar2})
            DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
            DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
            DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgVarPB.DefaultCellStyle = DataGridViewCellStyle5
            Me.FgVarPB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgVarPB.EnableHeadersVisualStyles = False
            Me.FgVarPB.GridColor = System.Drawing.Color.White
            Me.FgVarPB.Location = New System.Drawing.Point(8, 220)
            Me.FgVarPB.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
            Me.FgVarPB.MultiSelect = False
            Me.FgVarPB.Name = "FgVarPB"
            Me.FgVarPB.ReadOnly = True
            Me.FgVarPB.RowHeadersVisible = False
            Me.FgVarPB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
            Me.FgVarPB.RowsDefaultCellStyle = DataGridViewCellStyle4
            Me.FgVarPB.RowTemplate.Height = 20
            Me.FgVarPB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgVarPB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgVarPB.ShowCellErrors = False
            Me.FgVarPB.ShowCellToolTips = False
            Me.FgVarPB.ShowEditingIcon = False
            Me.FgVarPB.ShowRowErrors = False
            Me.FgVarPB.Size = New System.Drawing.Size(247, 229)
            Me.FgVarPB.TabIndex = 209
            Me.FgVarPB.TabStop = False
            Me.FgVarPB.Visible = False
            '
            'PXBvar1
            '
            DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle55.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle55.SelectionForeColor = System.Drawing.Color.Black
            Me.PXBvar1.DefaultCellStyle = DataGridViewCellStyle55
            Me.PXBvar1.Frozen = True
            Me.PXBvar1.HeaderText = ""
            Me.PXBvar1.Name = "PXBvar1"
            Me.PXBvar1.ReadOnly = True
            Me.PXBvar1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.PXBvar1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.PXBvar1.Width = 32
            '
            'PXBvar2
            '
            DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle57.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.Black
            Me.PXBvar2.DefaultCellStyle = DataGridViewCellStyle57
            Me.PXBvar2.Frozen = True
            Me.PXBvar2.HeaderText = ""
            Me.PXBvar2.Name = "PXBvar2"
            Me.PXBvar2.ReadOnly = True
            Me.PXBvar2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.PXBvar2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.PXBvar2.Width = 24
            '
            'FgDevPXB
            '
            Me.FgDevPXB.AllowUserToAddRows = False
            Me.FgDevPXB.AllowUserToDeleteRows = False
            Me.FgDevPXB.AllowUserToResizeColumns = False
            Me.FgDevPXB.AllowUserToResizeRows = False
            Me.FgDevPXB.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            Me.FgDevPXB.BorderStyle = System.Windows.Forms.BorderStyle.None
            DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle53.BackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle53.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle53.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle53.SelectionBackColor = System.Drawing.Color.Gainsboro
            DataGridViewCellStyle53.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevPXB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle53
            Me.FgDevPXB.ColumnHeadersHeight = 25
            Me.FgDevPXB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            Me.FgDevPXB.ColumnHeadersVisible = False
            Me.FgDevPXB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6})
            DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle54.BackColor = System.Drawing.Color.White
            DataGridViewCellStyle54.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle54.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle54.SelectionBackColor = System.Drawing.Color.White
            DataGridViewCellStyle54.SelectionForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
            Me.FgDevPXB.DefaultCellStyle = DataGridViewCellStyle54
            Me.FgDevPXB.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnF2
            Me.FgDevPXB.EnableHeadersVisualStyles = False
            Me.FgDevPXB.GridColor = System.Drawing.Color.White
            Me.FgDevPXB.Location = New System.Drawing.Point(76, 30)
            Me.FgDevPXB.MultiSelect = False
            Me.FgDevPXB.Name = "FgDevPXB"
            Me.FgDevPXB.ReadOnly = True
            Me.FgDevPXB.RowHeadersVisible = False
            Me.FgDevPXB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
            DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle52.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle52.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle52.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
            DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.Black
            Me.FgDevPXB.RowsDefaultCellStyle = DataGridViewCellStyle52
            Me.FgDevPXB.RowTemplate.Height = 20
            Me.FgDevPXB.ScrollBars = System.Windows.Forms.ScrollBars.None
            Me.FgDevPXB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
            Me.FgDevPXB.ShowCellErrors = False
            Me.FgDevPXB.ShowCellToolTips = False
            Me.FgDevPXB.ShowEditingIcon = False
            Me.FgDevPXB.ShowRowErrors = False
            Me.FgDevPXB.Size = New System.Drawing.Size(179, 130)
            Me.FgDevPXB.TabIndex = 200
            Me.FgDevPXB.TabStop = False
            Me.FgDevPXB.Visible = False
            '
            'DataGridViewTextBoxColumn5
            '
            DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle56.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle56.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle56.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle56
            Me.DataGridViewTextBoxColumn5.Frozen = True
            Me.DataGridViewTextBoxColumn5.HeaderText = ""
            Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
            Me.DataGridViewTextBoxColumn5.ReadOnly = True
            Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn5.Width = 80
            '
            'DataGridViewTextBoxColumn6
            '
            DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
            DataGridViewCellStyle58.BackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Black
            DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.Transparent
            DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.Black
            Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle58
            Me.DataGridViewTextBoxColumn6.Frozen = True
            Me.DataGridViewTextBoxColumn6.HeaderText = ""
            Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
            Me.DataGridViewTextBoxColumn6.ReadOnly = True
            Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
            Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Me.DataGridViewTextBoxColumn6.Width = 40
            '
            'PicPXB
            '
            Me.PicPXB.Image = CType(resources.GetObject("PicPXB.Image"), System.Drawing.Image)
            Me.PicPXB.Location = New System.Drawing.Point(4, 35)
            Me.PicPXB.Name = "PicPXB"
            Me.PicPXB.Size = New System.Drawing.Size(48, 48)
            Me.PicPXB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
            Me.PicPXB.TabIndex = 134
            Me.PicPXB.TabStop = False
            '
            'ProgWait
            '
            Me.ProgWait.Location = New System.Drawing.Point(829, 645)
            Me.ProgWait.Name = "ProgWait"
            Me.ProgWait.Size = New System.Drawing.Size(265, 14)
            Me.ProgWait.TabIndex = 220
            Me.ProgWait.Visible = False
            '
            'C_IOL
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
            Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
            Me.ClientSize = New System.Drawing.Size(1162, 684)
            Me.ControlBox = False
            Me.Controls.Add(Me.ProgWait)
            Me.Controls.Add(Me.ChkResetLV)
            Me.Controls.Add(Me.PnlPXB0)
            Me.Controls.Add(Me.PnlPXA0)
            Me.Controls.Add(Me.PnlLVB0)
            Me.Controls.Add(Me.PnlLVA0)
            Me.Controls.Add(Me.PnlCmd)
            Me.Controls.Add(Me.PnlMe)
            Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ForeColor = System.Drawing.Color.Black
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.KeyPreview = True
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "C_IOL"
            Me.ShowIcon = False
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PnlMe.ResumeLayout(False)
            Me.PnlMe.PerformLayout()
            Me.PnlCmd.ResumeLayout(False)
            Me.PnlCmd.PerformLayout()
            CType(Me.FgDevLVA, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PnlLVA0.ResumeLayout(False)
            Me.PnlLVA1.ResumeLayout(False)
            Me.PnlLVA1.PerformLayout()
            CType(Me.FgPDinLVA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgVarLVA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PicLVA, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PnlLVB0.ResumeLayout(False)
            Me.PnlLVB1.ResumeLayout(False)
            Me.PnlLVB1.PerformLayout()
            CType(Me.FgPDinLVB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgVarLVB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgDevLVB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PicLVB, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PnlPXA0.ResumeLayout(False)
            Me.PnlPXA1.ResumeLayout(False)
            Me.PnlPXA1.PerformLayout()
            CType(Me.FgPDinPA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgVarPA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgDevPXA, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PicPXA, System.ComponentModel.ISupportInitialize).EndInit()
            Me.PnlPXB0.ResumeLayout(False)
            Me.PnlPXB1.ResumeLayout(False)
            Me.PnlPXB1.PerformLayout()
            CType(Me.FgPDinPB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgVarPB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.FgDevPXB, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PicPXB, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

End Class
