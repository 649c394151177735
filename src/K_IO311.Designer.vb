<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_IO311
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Trigger As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_IO311))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComIcon = New System.Windows.Forms.PictureBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.Trigger = New System.Windows.Forms.Label()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.Chk_TEMP = New System.Windows.Forms.CheckBox()
        Me.Chk_IGAS = New System.Windows.Forms.CheckBox()
        Me.Chk_AIR = New System.Windows.Forms.CheckBox()
        Me.Chk_PUMP = New System.Windows.Forms.CheckBox()
        Me.Chk_VAC = New System.Windows.Forms.CheckBox()
        Me.Chk_MIX = New System.Windows.Forms.CheckBox()
        Me.Chk_EV = New System.Windows.Forms.CheckBox()
        Me.Chk_MZ = New System.Windows.Forms.CheckBox()
        Me.Chk_AV = New System.Windows.Forms.CheckBox()
        Me.Chk_ZG = New System.Windows.Forms.CheckBox()
        Me.I_SES = New System.Windows.Forms.Label()
        Me.FB_igniters = New System.Windows.Forms.Label()
        Me.FB_supply = New System.Windows.Forms.Label()
        Me.I_BU3 = New System.Windows.Forms.Label()
        Me.I_BU1 = New System.Windows.Forms.Label()
        Me.I_BU2 = New System.Windows.Forms.Label()
        Me.LbO_AV_SUC = New System.Windows.Forms.Label()
        Me.I_SES_R = New System.Windows.Forms.Label()
        Me.Pnl_IO = New System.Windows.Forms.Panel()
        Me.Pic_right_closed = New System.Windows.Forms.PictureBox()
        Me.Pic_left_closed = New System.Windows.Forms.PictureBox()
        Me.Pic_right_open = New System.Windows.Forms.PictureBox()
        Me.Pic_left_open = New System.Windows.Forms.PictureBox()
        Me.LbNote = New System.Windows.Forms.Label()
        Me.LPZ_actual = New System.Windows.Forms.Label()
        Me.LPV_actual = New System.Windows.Forms.Label()
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.Pnl_IO.SuspendLayout()
        CType(Me.Pic_right_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'ComIcon
        Me.ComIcon.BackColor = System.Drawing.Color.Transparent
        Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
        Me.ComIcon.Location = New System.Drawing.Point(12, 648)
        Me.ComIcon.Name = "ComIcon"
        Me.ComIcon.Size = New System.Drawing.Size(38, 15)
        Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ComIcon.TabIndex = 141
        Me.ComIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
        Me.ComIcon.Visible = False
        'CmdExit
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
        Me.CmdExit.Location = New System.Drawing.Point(1100, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 162
        Me.CmdExit.TabStop = False
        Me.CmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdExit.UseVisualStyleBackColor = False
        'ImageList_Exit
        Me.ImageList_Exit.ImageStream = CType(resources.GetObject("ImageList_Exit.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Exit.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Exit.Images.SetKeyName(0, "W10_Exit_0.png")
        Me.ImageList_Exit.Images.SetKeyName(1, "W10_Exit_1.png")
        'Trigger
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(10, 32)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trigger.Size = New System.Drawing.Size(15, 15)
        Me.Trigger.TabIndex = 14
        Me.Trigger.Visible = False
        'PnlMe
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(1152, 40)
        Me.PnlMe.TabIndex = 168
        'LbMe
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(92, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Check  IO-Port"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'PnlCmd
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.ComIcon)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(1094, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
        Me.PnlCmd.TabIndex = 196
        'Chk_TEMP
        Me.Chk_TEMP.AutoEllipsis = True
        Me.Chk_TEMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_TEMP.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.Chk_TEMP.FlatAppearance.BorderSize = 0
        Me.Chk_TEMP.Location = New System.Drawing.Point(310, 110)
        Me.Chk_TEMP.Name = "Chk_TEMP"
        Me.Chk_TEMP.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_TEMP.Size = New System.Drawing.Size(90, 20)
        Me.Chk_TEMP.TabIndex = 199
        Me.Chk_TEMP.Text = "  O_TEMP"
        Me.Chk_TEMP.UseVisualStyleBackColor = False
        'Chk_IGAS
        Me.Chk_IGAS.AutoEllipsis = True
        Me.Chk_IGAS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_IGAS.FlatAppearance.BorderSize = 0
        Me.Chk_IGAS.Location = New System.Drawing.Point(310, 170)
        Me.Chk_IGAS.Name = "Chk_IGAS"
        Me.Chk_IGAS.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_IGAS.Size = New System.Drawing.Size(90, 20)
        Me.Chk_IGAS.TabIndex = 199
        Me.Chk_IGAS.Text = "  O_IGAS"
        Me.Chk_IGAS.UseVisualStyleBackColor = False
        'Chk_AIR
        Me.Chk_AIR.AutoEllipsis = True
        Me.Chk_AIR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_AIR.FlatAppearance.BorderSize = 0
        Me.Chk_AIR.Location = New System.Drawing.Point(310, 200)
        Me.Chk_AIR.Name = "Chk_AIR"
        Me.Chk_AIR.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_AIR.Size = New System.Drawing.Size(90, 20)
        Me.Chk_AIR.TabIndex = 199
        Me.Chk_AIR.Text = "  O_AIR"
        Me.Chk_AIR.UseVisualStyleBackColor = False
        'Chk_PUMP
        Me.Chk_PUMP.AutoEllipsis = True
        Me.Chk_PUMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_PUMP.FlatAppearance.BorderSize = 0
        Me.Chk_PUMP.Location = New System.Drawing.Point(119, 110)
        Me.Chk_PUMP.Name = "Chk_PUMP"
        Me.Chk_PUMP.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_PUMP.Size = New System.Drawing.Size(90, 20)
        Me.Chk_PUMP.TabIndex = 199
        Me.Chk_PUMP.Text = "  O_PUMP"
        Me.Chk_PUMP.UseVisualStyleBackColor = False
        'Chk_VAC
        Me.Chk_VAC.AutoEllipsis = True
        Me.Chk_VAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_VAC.FlatAppearance.BorderSize = 0
        Me.Chk_VAC.Location = New System.Drawing.Point(310, 140)
        Me.Chk_VAC.Name = "Chk_VAC"
        Me.Chk_VAC.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_VAC.Size = New System.Drawing.Size(90, 20)
        Me.Chk_VAC.TabIndex = 199
        Me.Chk_VAC.Text = "  O_VAC"
        Me.Chk_VAC.UseVisualStyleBackColor = False
        'Chk_MIX
        Me.Chk_MIX.AutoEllipsis = True
        Me.Chk_MIX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_MIX.FlatAppearance.BorderSize = 0
        Me.Chk_MIX.Location = New System.Drawing.Point(310, 230)
        Me.Chk_MIX.Name = "Chk_MIX"
        Me.Chk_MIX.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_MIX.Size = New System.Drawing.Size(90, 20)
        Me.Chk_MIX.TabIndex = 199
        Me.Chk_MIX.Text = "  O_MIX"
        Me.Chk_MIX.UseVisualStyleBackColor = False
        'Chk_EV
        Me.Chk_EV.AutoEllipsis = True
        Me.Chk_EV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_EV.FlatAppearance.BorderSize = 0
        Me.Chk_EV.Location = New System.Drawing.Point(310, 260)
        Me.Chk_EV.Name = "Chk_EV"
        Me.Chk_EV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_EV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_EV.TabIndex = 199
        Me.Chk_EV.Text = "  O_EV"
        Me.Chk_EV.UseVisualStyleBackColor = False
        'Chk_MZ
        Me.Chk_MZ.AutoEllipsis = True
        Me.Chk_MZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_MZ.Location = New System.Drawing.Point(119, 170)
        Me.Chk_MZ.Name = "Chk_MZ"
        Me.Chk_MZ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_MZ.Size = New System.Drawing.Size(90, 20)
        Me.Chk_MZ.TabIndex = 199
        Me.Chk_MZ.Text = "  O_MZ"
        Me.Chk_MZ.UseVisualStyleBackColor = False
        'Chk_AV
        Me.Chk_AV.AutoEllipsis = True
        Me.Chk_AV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_AV.Location = New System.Drawing.Point(119, 140)
        Me.Chk_AV.Name = "Chk_AV"
        Me.Chk_AV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_AV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_AV.TabIndex = 198
        Me.Chk_AV.Text = "  O_AV"
        Me.Chk_AV.UseVisualStyleBackColor = False
        'Chk_ZG
        Me.Chk_ZG.AutoEllipsis = True
        Me.Chk_ZG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_ZG.Location = New System.Drawing.Point(119, 200)
        Me.Chk_ZG.Name = "Chk_ZG"
        Me.Chk_ZG.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_ZG.Size = New System.Drawing.Size(90, 20)
        Me.Chk_ZG.TabIndex = 198
        Me.Chk_ZG.Text = "  O_ZG"
        Me.Chk_ZG.UseVisualStyleBackColor = False
        'I_SES
        Me.I_SES.AutoEllipsis = True
        Me.I_SES.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES.ForeColor = System.Drawing.Color.Black
        Me.I_SES.Location = New System.Drawing.Point(160, 351)
        Me.I_SES.Name = "I_SES"
        Me.I_SES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES.Size = New System.Drawing.Size(90, 20)
        Me.I_SES.TabIndex = 237
        Me.I_SES.Text = "safety switch"
        Me.I_SES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'FB_igniters
        Me.FB_igniters.AutoEllipsis = True
        Me.FB_igniters.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FB_igniters.Cursor = System.Windows.Forms.Cursors.Default
        Me.FB_igniters.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB_igniters.ForeColor = System.Drawing.Color.Black
        Me.FB_igniters.Location = New System.Drawing.Point(40, 351)
        Me.FB_igniters.Name = "FB_igniters"
        Me.FB_igniters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FB_igniters.Size = New System.Drawing.Size(110, 20)
        Me.FB_igniters.TabIndex = 231
        Me.FB_igniters.Text = "FB igniters"
        Me.FB_igniters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'FB_supply
        Me.FB_supply.AutoEllipsis = True
        Me.FB_supply.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FB_supply.Cursor = System.Windows.Forms.Cursors.Default
        Me.FB_supply.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB_supply.ForeColor = System.Drawing.Color.Black
        Me.FB_supply.Location = New System.Drawing.Point(490, 67)
        Me.FB_supply.Name = "FB_supply"
        Me.FB_supply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FB_supply.Size = New System.Drawing.Size(100, 20)
        Me.FB_supply.TabIndex = 230
        Me.FB_supply.Text = "FB-supply"
        Me.FB_supply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'I_BU3
        Me.I_BU3.AutoEllipsis = True
        Me.I_BU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU3.ForeColor = System.Drawing.Color.Black
        Me.I_BU3.Location = New System.Drawing.Point(948, 115)
        Me.I_BU3.Name = "I_BU3"
        Me.I_BU3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU3.Size = New System.Drawing.Size(90, 20)
        Me.I_BU3.TabIndex = 234
        Me.I_BU3.Text = "I_BU3"
        Me.I_BU3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'I_BU1
        Me.I_BU1.AutoEllipsis = True
        Me.I_BU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU1.ForeColor = System.Drawing.Color.Black
        Me.I_BU1.Location = New System.Drawing.Point(948, 175)
        Me.I_BU1.Name = "I_BU1"
        Me.I_BU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU1.Size = New System.Drawing.Size(90, 20)
        Me.I_BU1.TabIndex = 235
        Me.I_BU1.Text = "I_BU1"
        Me.I_BU1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'I_BU2
        Me.I_BU2.AutoEllipsis = True
        Me.I_BU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU2.ForeColor = System.Drawing.Color.Black
        Me.I_BU2.Location = New System.Drawing.Point(948, 145)
        Me.I_BU2.Name = "I_BU2"
        Me.I_BU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU2.Size = New System.Drawing.Size(90, 20)
        Me.I_BU2.TabIndex = 236
        Me.I_BU2.Text = "I_BU2"
        Me.I_BU2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LbO_AV_SUC
        Me.LbO_AV_SUC.AutoEllipsis = True
        Me.LbO_AV_SUC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LbO_AV_SUC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbO_AV_SUC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbO_AV_SUC.ForeColor = System.Drawing.Color.Black
        Me.LbO_AV_SUC.Location = New System.Drawing.Point(119, 230)
        Me.LbO_AV_SUC.Name = "LbO_AV_SUC"
        Me.LbO_AV_SUC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbO_AV_SUC.Size = New System.Drawing.Size(90, 20)
        Me.LbO_AV_SUC.TabIndex = 247
        Me.LbO_AV_SUC.Text = "AV_SUC"
        Me.LbO_AV_SUC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'I_SES_R
        Me.I_SES_R.AutoEllipsis = True
        Me.I_SES_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES_R.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES_R.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES_R.ForeColor = System.Drawing.Color.Black
        Me.I_SES_R.Location = New System.Drawing.Point(948, 85)
        Me.I_SES_R.Name = "I_SES_R"
        Me.I_SES_R.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES_R.Size = New System.Drawing.Size(90, 20)
        Me.I_SES_R.TabIndex = 256
        Me.I_SES_R.Text = "safety switch"
        Me.I_SES_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Pnl_IO
        Me.Pnl_IO.BackgroundImage = CType(resources.GetObject("Pnl_IO.BackgroundImage"), System.Drawing.Image)
        Me.Pnl_IO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pnl_IO.Controls.Add(Me.Pic_right_closed)
        Me.Pnl_IO.Controls.Add(Me.Pic_left_closed)
        Me.Pnl_IO.Controls.Add(Me.Pic_right_open)
        Me.Pnl_IO.Controls.Add(Me.Pic_left_open)
        Me.Pnl_IO.Controls.Add(Me.LbNote)
        Me.Pnl_IO.Controls.Add(Me.LPZ_actual)
        Me.Pnl_IO.Controls.Add(Me.LPV_actual)
        Me.Pnl_IO.Controls.Add(Me.Chk_PUMP)
        Me.Pnl_IO.Controls.Add(Me.I_SES_R)
        Me.Pnl_IO.Controls.Add(Me.Chk_MZ)
        Me.Pnl_IO.Controls.Add(Me.Chk_EV)
        Me.Pnl_IO.Controls.Add(Me.Chk_MIX)
        Me.Pnl_IO.Controls.Add(Me.Chk_VAC)
        Me.Pnl_IO.Controls.Add(Me.Chk_AIR)
        Me.Pnl_IO.Controls.Add(Me.Chk_IGAS)
        Me.Pnl_IO.Controls.Add(Me.Chk_TEMP)
        Me.Pnl_IO.Controls.Add(Me.I_BU1)
        Me.Pnl_IO.Controls.Add(Me.Chk_AV)
        Me.Pnl_IO.Controls.Add(Me.I_BU2)
        Me.Pnl_IO.Controls.Add(Me.Chk_ZG)
        Me.Pnl_IO.Controls.Add(Me.I_BU3)
        Me.Pnl_IO.Controls.Add(Me.FB_supply)
        Me.Pnl_IO.Controls.Add(Me.LbO_AV_SUC)
        Me.Pnl_IO.Controls.Add(Me.I_SES)
        Me.Pnl_IO.Controls.Add(Me.FB_igniters)
        Me.Pnl_IO.Location = New System.Drawing.Point(0, 40)
        Me.Pnl_IO.Name = "Pnl_IO"
        Me.Pnl_IO.Size = New System.Drawing.Size(1093, 677)
        Me.Pnl_IO.TabIndex = 257
        'Pic_right_closed
        Me.Pic_right_closed.Image = CType(resources.GetObject("Pic_right_closed.Image"), System.Drawing.Image)
        Me.Pic_right_closed.Location = New System.Drawing.Point(328, 493)
        Me.Pic_right_closed.Name = "Pic_right_closed"
        Me.Pic_right_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_closed.TabIndex = 263
        Me.Pic_right_closed.TabStop = False
        Me.Pic_right_closed.Visible = False
        'Pic_left_closed
        Me.Pic_left_closed.Image = CType(resources.GetObject("Pic_left_closed.Image"), System.Drawing.Image)
        Me.Pic_left_closed.Location = New System.Drawing.Point(33, 493)
        Me.Pic_left_closed.Name = "Pic_left_closed"
        Me.Pic_left_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_closed.TabIndex = 262
        Me.Pic_left_closed.TabStop = False
        Me.Pic_left_closed.Visible = False
        'Pic_right_open
        Me.Pic_right_open.Image = CType(resources.GetObject("Pic_right_open.Image"), System.Drawing.Image)
        Me.Pic_right_open.Location = New System.Drawing.Point(328, 493)
        Me.Pic_right_open.Name = "Pic_right_open"
        Me.Pic_right_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_open.TabIndex = 261
        Me.Pic_right_open.TabStop = False
        Me.Pic_right_open.Visible = False
        'Pic_left_open
        Me.Pic_left_open.Image = CType(resources.GetObject("Pic_left_open.Image"), System.Drawing.Image)
        Me.Pic_left_open.Location = New System.Drawing.Point(33, 493)
        Me.Pic_left_open.Name = "Pic_left_open"
        Me.Pic_left_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_open.TabIndex = 260
        Me.Pic_left_open.TabStop = False
        Me.Pic_left_open.Visible = False
        'LbNote
        Me.LbNote.BackColor = System.Drawing.Color.Transparent
        Me.LbNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbNote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNote.ForeColor = System.Drawing.Color.Black
        Me.LbNote.Location = New System.Drawing.Point(351, 599)
        Me.LbNote.Name = "LbNote"
        Me.LbNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbNote.Size = New System.Drawing.Size(378, 46)
        Me.LbNote.TabIndex = 259
        Me.LbNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'LPZ_actual
        Me.LPZ_actual.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPZ_actual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPZ_actual.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPZ_actual.ForeColor = System.Drawing.Color.Black
        Me.LPZ_actual.Location = New System.Drawing.Point(461, 453)
        Me.LPZ_actual.Name = "LPZ_actual"
        Me.LPZ_actual.Size = New System.Drawing.Size(95, 44)
        Me.LPZ_actual.TabIndex = 258
        Me.LPZ_actual.Text = "20.01"
        Me.LPZ_actual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'LPV_actual
        Me.LPV_actual.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPV_actual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPV_actual.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPV_actual.ForeColor = System.Drawing.Color.Black
        Me.LPV_actual.Location = New System.Drawing.Point(581, 453)
        Me.LPV_actual.Name = "LPV_actual"
        Me.LPV_actual.Size = New System.Drawing.Size(95, 44)
        Me.LPV_actual.TabIndex = 257
        Me.LPV_actual.Text = "1013"
        Me.LPV_actual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'K_IO311
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1152, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnl_IO)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.Trigger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(66, 118)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_IO311"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlCmd.PerformLayout()
        Me.Pnl_IO.ResumeLayout(False)
        CType(Me.Pic_right_closed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_closed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_open, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
	Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Friend WithEvents LbMe As System.Windows.Forms.Label
	Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Public WithEvents ComIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_TEMP As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_IGAS As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AIR As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_PUMP As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_VAC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MIX As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_EV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MZ As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ZG As System.Windows.Forms.CheckBox
    Public WithEvents I_SES As System.Windows.Forms.Label
    Public WithEvents FB_igniters As System.Windows.Forms.Label
    Public WithEvents FB_supply As System.Windows.Forms.Label
    Public WithEvents I_BU3 As System.Windows.Forms.Label
    Public WithEvents I_BU1 As System.Windows.Forms.Label
    Public WithEvents I_BU2 As System.Windows.Forms.Label
    Public WithEvents LbO_AV_SUC As System.Windows.Forms.Label
    Public WithEvents I_SES_R As System.Windows.Forms.Label
    Friend WithEvents Pnl_IO As System.Windows.Forms.Panel
    Friend WithEvents LPZ_actual As System.Windows.Forms.Label
    Friend WithEvents LPV_actual As System.Windows.Forms.Label
    Public WithEvents LbNote As System.Windows.Forms.Label
    Friend WithEvents Pic_right_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_closed As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_closed As System.Windows.Forms.PictureBox
#End Region
End Class
