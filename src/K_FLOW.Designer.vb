<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_FLOW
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_FLOW))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdStartStorage = New System.Windows.Forms.Button
        Me.CmdStartSphere = New System.Windows.Forms.Button
        Me.CmdCancelSphere = New System.Windows.Forms.Button
        Me.CmdCancelStorage = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CboSphere = New System.Windows.Forms.ComboBox
        Me.CboStorage = New System.Windows.Forms.ComboBox
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.LPz_current = New System.Windows.Forms.Label
        Me.LPv_current = New System.Windows.Forms.Label
        Me.opt_VAC = New System.Windows.Forms.RadioButton
        Me.opt_GAS = New System.Windows.Forms.RadioButton
        Me.opt_MIX = New System.Windows.Forms.RadioButton
        Me.opt_EV = New System.Windows.Forms.RadioButton
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.Pnl0 = New System.Windows.Forms.Panel
        Me.Pnl1 = New System.Windows.Forms.Panel
        Me.LbPzReco = New System.Windows.Forms.Label
        Me.LbPvReco = New System.Windows.Forms.Label
        Me.Lb15 = New System.Windows.Forms.Label
        Me.LPz_rate = New System.Windows.Forms.Label
        Me.Lb16 = New System.Windows.Forms.Label
        Me.LPv_rate = New System.Windows.Forms.Label
        Me.Pic_OK_Storage = New System.Windows.Forms.PictureBox
        Me.Pic_OK_Sphere = New System.Windows.Forms.PictureBox
        Me.Lb14 = New System.Windows.Forms.Label
        Me.Lb12 = New System.Windows.Forms.Label
        Me.Lb13 = New System.Windows.Forms.Label
        Me.Lb11 = New System.Windows.Forms.Label
        Me.Lb9 = New System.Windows.Forms.Label
        Me.Lb8 = New System.Windows.Forms.Label
        Me.Pic_right_open = New System.Windows.Forms.PictureBox
        Me.Pic_right_closed = New System.Windows.Forms.PictureBox
        Me.Pic_left_open = New System.Windows.Forms.PictureBox
        Me.Pic_left_closed = New System.Windows.Forms.PictureBox
        Me.Lb7 = New System.Windows.Forms.Label
        Me.Lb6 = New System.Windows.Forms.Label
        Me.Lb3 = New System.Windows.Forms.Label
        Me.Lb4 = New System.Windows.Forms.Label
        Me.Lb_storage = New System.Windows.Forms.Label
        Me.Lb_sphere = New System.Windows.Forms.Label
        Me.ChkFile = New System.Windows.Forms.CheckBox
        Me.Pnl2 = New System.Windows.Forms.Panel
        Me.Pnl3 = New System.Windows.Forms.Panel
        Me.Lb_adjust = New System.Windows.Forms.Label
        Me.LbGas = New System.Windows.Forms.Label
        Me.ImageList_Valves = New System.Windows.Forms.ImageList(Me.components)
        Me.LbMix = New System.Windows.Forms.Label
        Me.LbEv = New System.Windows.Forms.Label
        Me.LbVac = New System.Windows.Forms.Label
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.Pnl0.SuspendLayout()
        Me.Pnl1.SuspendLayout()
        CType(Me.Pic_OK_Storage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_OK_Sphere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl2.SuspendLayout()
        Me.Pnl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdStartStorage
        '
        Me.CmdStartStorage.BackColor = System.Drawing.Color.Transparent
        Me.CmdStartStorage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStartStorage.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdStartStorage.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdStartStorage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdStartStorage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdStartStorage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStartStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStartStorage.Image = CType(resources.GetObject("CmdStartStorage.Image"), System.Drawing.Image)
        Me.CmdStartStorage.Location = New System.Drawing.Point(8, 335)
        Me.CmdStartStorage.Name = "CmdStartStorage"
        Me.CmdStartStorage.Size = New System.Drawing.Size(42, 42)
        Me.CmdStartStorage.TabIndex = 0
        Me.CmdStartStorage.TabStop = False
        Me.CmdStartStorage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdStartStorage, " start test  ")
        Me.CmdStartStorage.UseVisualStyleBackColor = False
        Me.CmdStartStorage.Visible = False
        '
        'CmdStartSphere
        '
        Me.CmdStartSphere.BackColor = System.Drawing.Color.Transparent
        Me.CmdStartSphere.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStartSphere.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdStartSphere.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdStartSphere.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdStartSphere.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdStartSphere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStartSphere.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStartSphere.Image = CType(resources.GetObject("CmdStartSphere.Image"), System.Drawing.Image)
        Me.CmdStartSphere.Location = New System.Drawing.Point(8, 138)
        Me.CmdStartSphere.Name = "CmdStartSphere"
        Me.CmdStartSphere.Size = New System.Drawing.Size(42, 42)
        Me.CmdStartSphere.TabIndex = 1
        Me.CmdStartSphere.TabStop = False
        Me.CmdStartSphere.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdStartSphere, " start test  ")
        Me.CmdStartSphere.UseVisualStyleBackColor = False
        Me.CmdStartSphere.Visible = False
        '
        'CmdCancelSphere
        '
        Me.CmdCancelSphere.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancelSphere.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancelSphere.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCancelSphere.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelSphere.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelSphere.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelSphere.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancelSphere.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancelSphere.Image = CType(resources.GetObject("CmdCancelSphere.Image"), System.Drawing.Image)
        Me.CmdCancelSphere.Location = New System.Drawing.Point(8, 138)
        Me.CmdCancelSphere.Name = "CmdCancelSphere"
        Me.CmdCancelSphere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancelSphere.Size = New System.Drawing.Size(42, 42)
        Me.CmdCancelSphere.TabIndex = 173
        Me.CmdCancelSphere.TabStop = False
        Me.CmdCancelSphere.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdCancelSphere, " cancel ")
        Me.CmdCancelSphere.UseVisualStyleBackColor = False
        Me.CmdCancelSphere.Visible = False
        '
        'CmdCancelStorage
        '
        Me.CmdCancelStorage.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancelStorage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancelStorage.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCancelStorage.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelStorage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelStorage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCancelStorage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancelStorage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancelStorage.Image = CType(resources.GetObject("CmdCancelStorage.Image"), System.Drawing.Image)
        Me.CmdCancelStorage.Location = New System.Drawing.Point(8, 335)
        Me.CmdCancelStorage.Name = "CmdCancelStorage"
        Me.CmdCancelStorage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancelStorage.Size = New System.Drawing.Size(42, 42)
        Me.CmdCancelStorage.TabIndex = 174
        Me.CmdCancelStorage.TabStop = False
        Me.CmdCancelStorage.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdCancelStorage, " cancel ")
        Me.CmdCancelStorage.UseVisualStyleBackColor = False
        Me.CmdCancelStorage.Visible = False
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
        Me.CmdExit.Location = New System.Drawing.Point(565, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 162
        Me.CmdExit.TabStop = False
        Me.CmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'ImageList_Exit
        '
        Me.ImageList_Exit.ImageStream = CType(resources.GetObject("ImageList_Exit.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Exit.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Exit.Images.SetKeyName(0, "W10_Exit_0.png")
        Me.ImageList_Exit.Images.SetKeyName(1, "W10_Exit_1.png")
        '
        'CboSphere
        '
        Me.CboSphere.BackColor = System.Drawing.Color.White
        Me.CboSphere.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSphere.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSphere.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSphere.ForeColor = System.Drawing.Color.Black
        Me.CboSphere.Location = New System.Drawing.Point(196, 117)
        Me.CboSphere.Name = "CboSphere"
        Me.CboSphere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSphere.Size = New System.Drawing.Size(86, 23)
        Me.CboSphere.TabIndex = 270
        '
        'CboStorage
        '
        Me.CboStorage.BackColor = System.Drawing.Color.White
        Me.CboStorage.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboStorage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboStorage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboStorage.ForeColor = System.Drawing.Color.Black
        Me.CboStorage.Location = New System.Drawing.Point(196, 314)
        Me.CboStorage.Name = "CboStorage"
        Me.CboStorage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboStorage.Size = New System.Drawing.Size(86, 23)
        Me.CboStorage.TabIndex = 282
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(10, 32)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trigger.Size = New System.Drawing.Size(15, 15)
        Me.Trigger.TabIndex = 14
        Me.Trigger.Visible = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(619, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(64, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Flow Rate"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LPz_current
        '
        Me.LPz_current.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPz_current.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPz_current.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPz_current.ForeColor = System.Drawing.Color.Black
        Me.LPz_current.Location = New System.Drawing.Point(305, 314)
        Me.LPz_current.Name = "LPz_current"
        Me.LPz_current.Size = New System.Drawing.Size(86, 35)
        Me.LPz_current.TabIndex = 258
        Me.LPz_current.Text = "20.01"
        Me.LPz_current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPv_current
        '
        Me.LPv_current.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPv_current.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPv_current.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPv_current.ForeColor = System.Drawing.Color.Black
        Me.LPv_current.Location = New System.Drawing.Point(305, 117)
        Me.LPv_current.Name = "LPv_current"
        Me.LPv_current.Size = New System.Drawing.Size(86, 35)
        Me.LPv_current.TabIndex = 257
        Me.LPv_current.Text = "1013"
        Me.LPv_current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'opt_VAC
        '
        Me.opt_VAC.AutoEllipsis = True
        Me.opt_VAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt_VAC.Checked = True
        Me.opt_VAC.Location = New System.Drawing.Point(10, 100)
        Me.opt_VAC.Name = "opt_VAC"
        Me.opt_VAC.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.opt_VAC.Size = New System.Drawing.Size(172, 22)
        Me.opt_VAC.TabIndex = 259
        Me.opt_VAC.TabStop = True
        Me.opt_VAC.Text = "  VAC   vacuum"
        Me.opt_VAC.UseVisualStyleBackColor = False
        '
        'opt_GAS
        '
        Me.opt_GAS.AutoEllipsis = True
        Me.opt_GAS.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt_GAS.Location = New System.Drawing.Point(10, 130)
        Me.opt_GAS.Name = "opt_GAS"
        Me.opt_GAS.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.opt_GAS.Size = New System.Drawing.Size(172, 22)
        Me.opt_GAS.TabIndex = 260
        Me.opt_GAS.Text = "  GAS   inert / fuel"
        Me.opt_GAS.UseVisualStyleBackColor = False
        '
        'opt_MIX
        '
        Me.opt_MIX.AutoEllipsis = True
        Me.opt_MIX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt_MIX.Location = New System.Drawing.Point(10, 327)
        Me.opt_MIX.Name = "opt_MIX"
        Me.opt_MIX.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.opt_MIX.Size = New System.Drawing.Size(172, 22)
        Me.opt_MIX.TabIndex = 262
        Me.opt_MIX.Text = "  MIX   inert"
        Me.opt_MIX.UseVisualStyleBackColor = False
        '
        'opt_EV
        '
        Me.opt_EV.AutoEllipsis = True
        Me.opt_EV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.opt_EV.Location = New System.Drawing.Point(10, 297)
        Me.opt_EV.Name = "opt_EV"
        Me.opt_EV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.opt_EV.Size = New System.Drawing.Size(172, 22)
        Me.opt_EV.TabIndex = 263
        Me.opt_EV.Text = "  EV     air"
        Me.opt_EV.UseVisualStyleBackColor = False
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdCancelStorage)
        Me.PnlCmd.Controls.Add(Me.CmdCancelSphere)
        Me.PnlCmd.Controls.Add(Me.CmdStartSphere)
        Me.PnlCmd.Controls.Add(Me.CmdStartStorage)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(561, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 688)
        Me.PnlCmd.TabIndex = 266
        '
        'Pnl0
        '
        Me.Pnl0.BackColor = System.Drawing.Color.White
        Me.Pnl0.Controls.Add(Me.Pnl1)
        Me.Pnl0.Location = New System.Drawing.Point(13, 60)
        Me.Pnl0.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl0.Name = "Pnl0"
        Me.Pnl0.Padding = New System.Windows.Forms.Padding(1)
        Me.Pnl0.Size = New System.Drawing.Size(530, 400)
        Me.Pnl0.TabIndex = 269
        '
        'Pnl1
        '
        Me.Pnl1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Pnl1.Controls.Add(Me.LbPzReco)
        Me.Pnl1.Controls.Add(Me.LbPvReco)
        Me.Pnl1.Controls.Add(Me.Lb15)
        Me.Pnl1.Controls.Add(Me.LPz_rate)
        Me.Pnl1.Controls.Add(Me.Lb16)
        Me.Pnl1.Controls.Add(Me.LPv_rate)
        Me.Pnl1.Controls.Add(Me.Pic_OK_Storage)
        Me.Pnl1.Controls.Add(Me.Pic_OK_Sphere)
        Me.Pnl1.Controls.Add(Me.Lb14)
        Me.Pnl1.Controls.Add(Me.Lb12)
        Me.Pnl1.Controls.Add(Me.Lb13)
        Me.Pnl1.Controls.Add(Me.Lb11)
        Me.Pnl1.Controls.Add(Me.Lb9)
        Me.Pnl1.Controls.Add(Me.Lb8)
        Me.Pnl1.Controls.Add(Me.Pic_right_open)
        Me.Pnl1.Controls.Add(Me.Pic_right_closed)
        Me.Pnl1.Controls.Add(Me.Pic_left_open)
        Me.Pnl1.Controls.Add(Me.Pic_left_closed)
        Me.Pnl1.Controls.Add(Me.CboStorage)
        Me.Pnl1.Controls.Add(Me.Lb7)
        Me.Pnl1.Controls.Add(Me.CboSphere)
        Me.Pnl1.Controls.Add(Me.Lb6)
        Me.Pnl1.Controls.Add(Me.Lb3)
        Me.Pnl1.Controls.Add(Me.Lb4)
        Me.Pnl1.Controls.Add(Me.Lb_storage)
        Me.Pnl1.Controls.Add(Me.LPz_current)
        Me.Pnl1.Controls.Add(Me.opt_EV)
        Me.Pnl1.Controls.Add(Me.Lb_sphere)
        Me.Pnl1.Controls.Add(Me.opt_MIX)
        Me.Pnl1.Controls.Add(Me.LPv_current)
        Me.Pnl1.Controls.Add(Me.opt_VAC)
        Me.Pnl1.Controls.Add(Me.opt_GAS)
        Me.Pnl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl1.Location = New System.Drawing.Point(1, 1)
        Me.Pnl1.Name = "Pnl1"
        Me.Pnl1.Size = New System.Drawing.Size(528, 398)
        Me.Pnl1.TabIndex = 0
        '
        'LbPzReco
        '
        Me.LbPzReco.AutoEllipsis = True
        Me.LbPzReco.BackColor = System.Drawing.Color.Transparent
        Me.LbPzReco.Location = New System.Drawing.Point(196, 354)
        Me.LbPzReco.Name = "LbPzReco"
        Me.LbPzReco.Size = New System.Drawing.Size(304, 22)
        Me.LbPzReco.TabIndex = 301
        Me.LbPzReco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPvReco
        '
        Me.LbPvReco.BackColor = System.Drawing.Color.Transparent
        Me.LbPvReco.Location = New System.Drawing.Point(196, 157)
        Me.LbPvReco.Name = "LbPvReco"
        Me.LbPvReco.Size = New System.Drawing.Size(304, 22)
        Me.LbPvReco.TabIndex = 300
        Me.LbPvReco.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb15
        '
        Me.Lb15.AutoEllipsis = True
        Me.Lb15.BackColor = System.Drawing.Color.Transparent
        Me.Lb15.Location = New System.Drawing.Point(400, 288)
        Me.Lb15.Name = "Lb15"
        Me.Lb15.Size = New System.Drawing.Size(115, 22)
        Me.Lb15.TabIndex = 299
        Me.Lb15.Text = "rate [L/min]"
        Me.Lb15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPz_rate
        '
        Me.LPz_rate.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPz_rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPz_rate.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPz_rate.ForeColor = System.Drawing.Color.Black
        Me.LPz_rate.Location = New System.Drawing.Point(414, 314)
        Me.LPz_rate.Name = "LPz_rate"
        Me.LPz_rate.Size = New System.Drawing.Size(86, 35)
        Me.LPz_rate.TabIndex = 298
        Me.LPz_rate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb16
        '
        Me.Lb16.AutoEllipsis = True
        Me.Lb16.BackColor = System.Drawing.Color.Transparent
        Me.Lb16.Location = New System.Drawing.Point(400, 91)
        Me.Lb16.Name = "Lb16"
        Me.Lb16.Size = New System.Drawing.Size(115, 22)
        Me.Lb16.TabIndex = 297
        Me.Lb16.Text = "rate [L/min]"
        Me.Lb16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPv_rate
        '
        Me.LPv_rate.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPv_rate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPv_rate.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPv_rate.ForeColor = System.Drawing.Color.Black
        Me.LPv_rate.Location = New System.Drawing.Point(414, 117)
        Me.LPv_rate.Name = "LPv_rate"
        Me.LPv_rate.Size = New System.Drawing.Size(86, 35)
        Me.LPv_rate.TabIndex = 296
        Me.LPv_rate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_OK_Storage
        '
        Me.Pic_OK_Storage.Image = CType(resources.GetObject("Pic_OK_Storage.Image"), System.Drawing.Image)
        Me.Pic_OK_Storage.Location = New System.Drawing.Point(48, 240)
        Me.Pic_OK_Storage.Name = "Pic_OK_Storage"
        Me.Pic_OK_Storage.Size = New System.Drawing.Size(32, 32)
        Me.Pic_OK_Storage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_OK_Storage.TabIndex = 295
        Me.Pic_OK_Storage.TabStop = False
        Me.Pic_OK_Storage.Visible = False
        '
        'Pic_OK_Sphere
        '
        Me.Pic_OK_Sphere.Image = CType(resources.GetObject("Pic_OK_Sphere.Image"), System.Drawing.Image)
        Me.Pic_OK_Sphere.Location = New System.Drawing.Point(48, 43)
        Me.Pic_OK_Sphere.Name = "Pic_OK_Sphere"
        Me.Pic_OK_Sphere.Size = New System.Drawing.Size(32, 32)
        Me.Pic_OK_Sphere.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_OK_Sphere.TabIndex = 294
        Me.Pic_OK_Sphere.TabStop = False
        Me.Pic_OK_Sphere.Visible = False
        '
        'Lb14
        '
        Me.Lb14.BackColor = System.Drawing.Color.RoyalBlue
        Me.Lb14.Location = New System.Drawing.Point(415, 254)
        Me.Lb14.Name = "Lb14"
        Me.Lb14.Size = New System.Drawing.Size(22, 18)
        Me.Lb14.TabIndex = 293
        Me.Lb14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb12
        '
        Me.Lb12.BackColor = System.Drawing.Color.RoyalBlue
        Me.Lb12.Location = New System.Drawing.Point(415, 57)
        Me.Lb12.Name = "Lb12"
        Me.Lb12.Size = New System.Drawing.Size(22, 18)
        Me.Lb12.TabIndex = 292
        Me.Lb12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb13
        '
        Me.Lb13.BackColor = System.Drawing.Color.Red
        Me.Lb13.Location = New System.Drawing.Point(258, 254)
        Me.Lb13.Name = "Lb13"
        Me.Lb13.Size = New System.Drawing.Size(22, 18)
        Me.Lb13.TabIndex = 291
        Me.Lb13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb11
        '
        Me.Lb11.BackColor = System.Drawing.Color.Red
        Me.Lb11.Location = New System.Drawing.Point(258, 57)
        Me.Lb11.Name = "Lb11"
        Me.Lb11.Size = New System.Drawing.Size(22, 18)
        Me.Lb11.TabIndex = 290
        Me.Lb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb9
        '
        Me.Lb9.AutoEllipsis = True
        Me.Lb9.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Lb9.Location = New System.Drawing.Point(281, 254)
        Me.Lb9.Name = "Lb9"
        Me.Lb9.Size = New System.Drawing.Size(133, 18)
        Me.Lb9.TabIndex = 289
        Me.Lb9.Text = "< ball valves >"
        Me.Lb9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb8
        '
        Me.Lb8.AutoEllipsis = True
        Me.Lb8.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Lb8.Location = New System.Drawing.Point(281, 57)
        Me.Lb8.Name = "Lb8"
        Me.Lb8.Size = New System.Drawing.Size(133, 18)
        Me.Lb8.TabIndex = 288
        Me.Lb8.Text = "< ball valves >"
        Me.Lb8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_right_open
        '
        Me.Pic_right_open.Image = CType(resources.GetObject("Pic_right_open.Image"), System.Drawing.Image)
        Me.Pic_right_open.Location = New System.Drawing.Point(415, 27)
        Me.Pic_right_open.Name = "Pic_right_open"
        Me.Pic_right_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_open.TabIndex = 287
        Me.Pic_right_open.TabStop = False
        '
        'Pic_right_closed
        '
        Me.Pic_right_closed.Image = CType(resources.GetObject("Pic_right_closed.Image"), System.Drawing.Image)
        Me.Pic_right_closed.Location = New System.Drawing.Point(415, 224)
        Me.Pic_right_closed.Name = "Pic_right_closed"
        Me.Pic_right_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_closed.TabIndex = 286
        Me.Pic_right_closed.TabStop = False
        '
        'Pic_left_open
        '
        Me.Pic_left_open.Image = CType(resources.GetObject("Pic_left_open.Image"), System.Drawing.Image)
        Me.Pic_left_open.Location = New System.Drawing.Point(209, 224)
        Me.Pic_left_open.Name = "Pic_left_open"
        Me.Pic_left_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_open.TabIndex = 285
        Me.Pic_left_open.TabStop = False
        '
        'Pic_left_closed
        '
        Me.Pic_left_closed.Image = CType(resources.GetObject("Pic_left_closed.Image"), System.Drawing.Image)
        Me.Pic_left_closed.Location = New System.Drawing.Point(209, 27)
        Me.Pic_left_closed.Name = "Pic_left_closed"
        Me.Pic_left_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_closed.TabIndex = 284
        Me.Pic_left_closed.TabStop = False
        '
        'Lb7
        '
        Me.Lb7.AutoEllipsis = True
        Me.Lb7.BackColor = System.Drawing.Color.Transparent
        Me.Lb7.Location = New System.Drawing.Point(196, 91)
        Me.Lb7.Name = "Lb7"
        Me.Lb7.Size = New System.Drawing.Size(86, 22)
        Me.Lb7.TabIndex = 281
        Me.Lb7.Text = "on  [ms]"
        Me.Lb7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb6
        '
        Me.Lb6.AutoEllipsis = True
        Me.Lb6.BackColor = System.Drawing.Color.Transparent
        Me.Lb6.Location = New System.Drawing.Point(305, 288)
        Me.Lb6.Name = "Lb6"
        Me.Lb6.Size = New System.Drawing.Size(86, 22)
        Me.Lb6.TabIndex = 280
        Me.Lb6.Text = "Pz [bar]"
        Me.Lb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb3
        '
        Me.Lb3.AutoEllipsis = True
        Me.Lb3.BackColor = System.Drawing.Color.Transparent
        Me.Lb3.Location = New System.Drawing.Point(305, 91)
        Me.Lb3.Name = "Lb3"
        Me.Lb3.Size = New System.Drawing.Size(86, 22)
        Me.Lb3.TabIndex = 279
        Me.Lb3.Text = "Pv [mbar]"
        Me.Lb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb4
        '
        Me.Lb4.AutoEllipsis = True
        Me.Lb4.BackColor = System.Drawing.Color.Transparent
        Me.Lb4.Location = New System.Drawing.Point(196, 288)
        Me.Lb4.Name = "Lb4"
        Me.Lb4.Size = New System.Drawing.Size(86, 22)
        Me.Lb4.TabIndex = 277
        Me.Lb4.Text = "on  [ms]"
        Me.Lb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_storage
        '
        Me.Lb_storage.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Lb_storage.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_storage.Location = New System.Drawing.Point(0, 197)
        Me.Lb_storage.Name = "Lb_storage"
        Me.Lb_storage.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
        Me.Lb_storage.Size = New System.Drawing.Size(528, 25)
        Me.Lb_storage.TabIndex = 221
        Me.Lb_storage.Text = "dust storage"
        Me.Lb_storage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_sphere
        '
        Me.Lb_sphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Lb_sphere.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_sphere.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_sphere.Location = New System.Drawing.Point(0, 0)
        Me.Lb_sphere.Name = "Lb_sphere"
        Me.Lb_sphere.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
        Me.Lb_sphere.Size = New System.Drawing.Size(528, 25)
        Me.Lb_sphere.TabIndex = 221
        Me.Lb_sphere.Text = "sphere"
        Me.Lb_sphere.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkFile
        '
        Me.ChkFile.BackColor = System.Drawing.Color.Transparent
        Me.ChkFile.Location = New System.Drawing.Point(32, 694)
        Me.ChkFile.Name = "ChkFile"
        Me.ChkFile.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.ChkFile.Size = New System.Drawing.Size(202, 22)
        Me.ChkFile.TabIndex = 294
        Me.ChkFile.Text = "  write file ""flow_nn.txt"""
        Me.ChkFile.UseVisualStyleBackColor = False
        Me.ChkFile.Visible = False
        '
        'Pnl2
        '
        Me.Pnl2.BackColor = System.Drawing.Color.White
        Me.Pnl2.Controls.Add(Me.Pnl3)
        Me.Pnl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl2.ForeColor = System.Drawing.Color.Black
        Me.Pnl2.Location = New System.Drawing.Point(13, 480)
        Me.Pnl2.Name = "Pnl2"
        Me.Pnl2.Padding = New System.Windows.Forms.Padding(1)
        Me.Pnl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl2.Size = New System.Drawing.Size(530, 100)
        Me.Pnl2.TabIndex = 295
        '
        'Pnl3
        '
        Me.Pnl3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Pnl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Pnl3.Controls.Add(Me.Lb_adjust)
        Me.Pnl3.Controls.Add(Me.LbGas)
        Me.Pnl3.Controls.Add(Me.LbMix)
        Me.Pnl3.Controls.Add(Me.LbEv)
        Me.Pnl3.Controls.Add(Me.LbVac)
        Me.Pnl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pnl3.ForeColor = System.Drawing.Color.Black
        Me.Pnl3.Location = New System.Drawing.Point(1, 1)
        Me.Pnl3.Name = "Pnl3"
        Me.Pnl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl3.Size = New System.Drawing.Size(528, 98)
        Me.Pnl3.TabIndex = 296
        '
        'Lb_adjust
        '
        Me.Lb_adjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Lb_adjust.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lb_adjust.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_adjust.Location = New System.Drawing.Point(0, 0)
        Me.Lb_adjust.Name = "Lb_adjust"
        Me.Lb_adjust.Padding = New System.Windows.Forms.Padding(14, 0, 0, 0)
        Me.Lb_adjust.Size = New System.Drawing.Size(528, 25)
        Me.Lb_adjust.TabIndex = 282
        Me.Lb_adjust.Text = "adjust flow rate using ..."
        Me.Lb_adjust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbGas
        '
        Me.LbGas.BackColor = System.Drawing.Color.Transparent
        Me.LbGas.ImageIndex = 2
        Me.LbGas.ImageList = Me.ImageList_Valves
        Me.LbGas.Location = New System.Drawing.Point(435, 28)
        Me.LbGas.Name = "LbGas"
        Me.LbGas.Size = New System.Drawing.Size(66, 66)
        Me.LbGas.TabIndex = 281
        Me.LbGas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList_Valves
        '
        Me.ImageList_Valves.ImageStream = CType(resources.GetObject("ImageList_Valves.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Valves.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Valves.Images.SetKeyName(0, "VACoff.png")
        Me.ImageList_Valves.Images.SetKeyName(1, "VACon.png")
        Me.ImageList_Valves.Images.SetKeyName(2, "ValveOff.png")
        Me.ImageList_Valves.Images.SetKeyName(3, "ValveOn.png")
        '
        'LbMix
        '
        Me.LbMix.BackColor = System.Drawing.Color.Transparent
        Me.LbMix.ImageIndex = 2
        Me.LbMix.ImageList = Me.ImageList_Valves
        Me.LbMix.Location = New System.Drawing.Point(217, 28)
        Me.LbMix.Name = "LbMix"
        Me.LbMix.Size = New System.Drawing.Size(66, 66)
        Me.LbMix.TabIndex = 280
        Me.LbMix.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbEv
        '
        Me.LbEv.BackColor = System.Drawing.Color.Transparent
        Me.LbEv.ImageIndex = 2
        Me.LbEv.ImageList = Me.ImageList_Valves
        Me.LbEv.Location = New System.Drawing.Point(116, 28)
        Me.LbEv.Name = "LbEv"
        Me.LbEv.Size = New System.Drawing.Size(66, 66)
        Me.LbEv.TabIndex = 279
        Me.LbEv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbVac
        '
        Me.LbVac.BackColor = System.Drawing.Color.Transparent
        Me.LbVac.ImageIndex = 0
        Me.LbVac.ImageList = Me.ImageList_Valves
        Me.LbVac.Location = New System.Drawing.Point(16, 28)
        Me.LbVac.Name = "LbVac"
        Me.LbVac.Size = New System.Drawing.Size(66, 66)
        Me.LbVac.TabIndex = 278
        Me.LbVac.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'K_FLOW
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(619, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnl2)
        Me.Controls.Add(Me.ChkFile)
        Me.Controls.Add(Me.Pnl0)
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
        Me.Name = "K_FLOW"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.Pnl0.ResumeLayout(False)
        Me.Pnl1.ResumeLayout(False)
        CType(Me.Pic_OK_Storage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_OK_Sphere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_closed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_closed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl2.ResumeLayout(False)
        Me.Pnl3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents LPz_current As System.Windows.Forms.Label
    Friend WithEvents LPv_current As System.Windows.Forms.Label
    Friend WithEvents opt_VAC As System.Windows.Forms.RadioButton
    Friend WithEvents opt_GAS As System.Windows.Forms.RadioButton
    Friend WithEvents opt_MIX As System.Windows.Forms.RadioButton
    Friend WithEvents opt_EV As System.Windows.Forms.RadioButton
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
	Public WithEvents CmdStartStorage As System.Windows.Forms.Button
    Friend WithEvents Pnl0 As System.Windows.Forms.Panel
    Friend WithEvents Pnl1 As System.Windows.Forms.Panel
    Friend WithEvents Lb4 As System.Windows.Forms.Label
    Friend WithEvents Lb6 As System.Windows.Forms.Label
    Friend WithEvents Lb3 As System.Windows.Forms.Label
    Public WithEvents CboSphere As System.Windows.Forms.ComboBox
    Friend WithEvents Lb7 As System.Windows.Forms.Label
    Public WithEvents CboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents Pic_left_closed As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_closed As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_open As System.Windows.Forms.PictureBox
    Friend WithEvents Lb_storage As System.Windows.Forms.Label
    Friend WithEvents Lb_sphere As System.Windows.Forms.Label
    Friend WithEvents Lb8 As System.Windows.Forms.Label
    Friend WithEvents Lb11 As System.Windows.Forms.Label
    Friend WithEvents Lb9 As System.Windows.Forms.Label
    Friend WithEvents Lb13 As System.Windows.Forms.Label
    Friend WithEvents Lb14 As System.Windows.Forms.Label
    Friend WithEvents Lb12 As System.Windows.Forms.Label
    Friend WithEvents ChkFile As System.Windows.Forms.CheckBox
    Friend WithEvents Pic_OK_Sphere As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_OK_Storage As System.Windows.Forms.PictureBox
    Public WithEvents CmdStartSphere As System.Windows.Forms.Button
    Friend WithEvents Lb16 As System.Windows.Forms.Label
    Friend WithEvents LPv_rate As System.Windows.Forms.Label
    Friend WithEvents Lb15 As System.Windows.Forms.Label
    Friend WithEvents LPz_rate As System.Windows.Forms.Label
    Friend WithEvents LbPvReco As System.Windows.Forms.Label
    Friend WithEvents LbPzReco As System.Windows.Forms.Label
    Public WithEvents CmdCancelSphere As System.Windows.Forms.Button
    Public WithEvents CmdCancelStorage As System.Windows.Forms.Button
    Public WithEvents Pnl2 As System.Windows.Forms.Panel
    Public WithEvents Pnl3 As System.Windows.Forms.Panel
    Friend WithEvents ImageList_Valves As System.Windows.Forms.ImageList
    Friend WithEvents LbVac As System.Windows.Forms.Label
    Friend WithEvents LbGas As System.Windows.Forms.Label
    Friend WithEvents LbMix As System.Windows.Forms.Label
    Friend WithEvents LbEv As System.Windows.Forms.Label
    Friend WithEvents Lb_adjust As System.Windows.Forms.Label
#End Region
End Class
