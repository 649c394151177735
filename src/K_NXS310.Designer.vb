<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_NXS310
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
   
    Public WithEvents Lbvti As System.Windows.Forms.Label
    Public WithEvents Lbvts As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_NXS310))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdOK = New System.Windows.Forms.Button
        Me.CmdDefaultSettings = New System.Windows.Forms.Button
        Me.Lbti = New System.Windows.Forms.Label
        Me.Lbts = New System.Windows.Forms.Label
        Me.Lbvti = New System.Windows.Forms.Label
        Me.Lbvts = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlAll1 = New System.Windows.Forms.Panel
        Me.PnlAll = New System.Windows.Forms.Panel
        Me.LbtdiDef = New System.Windows.Forms.Label
        Me.LbPzDef = New System.Windows.Forms.Label
        Me.LbPeDef = New System.Windows.Forms.Label
        Me.LbPiDef = New System.Windows.Forms.Label
        Me.LbtaDef = New System.Windows.Forms.Label
        Me.LbtvDef = New System.Windows.Forms.Label
        Me.LbtdDef = New System.Windows.Forms.Label
        Me.LbPdDef = New System.Windows.Forms.Label
        Me.LbPexDef = New System.Windows.Forms.Label
        Me.Lbtdi = New System.Windows.Forms.Label
        Me.LbPz = New System.Windows.Forms.Label
        Me.LbPe = New System.Windows.Forms.Label
        Me.LbPi = New System.Windows.Forms.Label
        Me.Lbta = New System.Windows.Forms.Label
        Me.Lbtv = New System.Windows.Forms.Label
        Me.Lbtd = New System.Windows.Forms.Label
        Me.LbPd = New System.Windows.Forms.Label
        Me.LbPex = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.LbTdiMax = New System.Windows.Forms.Label
        Me.LbvTdiMax = New System.Windows.Forms.Label
        Me.PnlTemp1 = New System.Windows.Forms.Panel
        Me.PnlTemp = New System.Windows.Forms.Panel
        Me.LbCtrl = New System.Windows.Forms.Label
        Me.ChkTempCtrl = New System.Windows.Forms.CheckBox
        Me.LbvTw = New System.Windows.Forms.Label
        Me.LbTw = New System.Windows.Forms.Label
        Me.PnlDef = New System.Windows.Forms.Panel
        Me.LbCleaning = New System.Windows.Forms.Label
        Me.LbInlet = New System.Windows.Forms.Label
        Me.LbPabs = New System.Windows.Forms.Label
        Me.LbPover = New System.Windows.Forms.Label
        Me.LbIgnition = New System.Windows.Forms.Label
        Me.PicDef = New System.Windows.Forms.PictureBox
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlAll1.SuspendLayout()
        Me.PnlAll.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PnlTemp1.SuspendLayout()
        Me.PnlTemp.SuspendLayout()
        Me.PnlDef.SuspendLayout()
        CType(Me.PicDef, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdExit.TabIndex = 159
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
        'CmdOK
        '
        Me.CmdOK.BackColor = System.Drawing.Color.Transparent
        Me.CmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOK.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOK.Image = CType(resources.GetObject("CmdOK.Image"), System.Drawing.Image)
        Me.CmdOK.Location = New System.Drawing.Point(8, 44)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(42, 42)
        Me.CmdOK.TabIndex = 0
        Me.CmdOK.TabStop = False
        Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOK, " save settings and exit   ")
        Me.CmdOK.UseVisualStyleBackColor = False
        '
        'CmdDefaultSettings
        '
        Me.CmdDefaultSettings.BackColor = System.Drawing.Color.Transparent
        Me.CmdDefaultSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDefaultSettings.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDefaultSettings.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdDefaultSettings.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdDefaultSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDefaultSettings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDefaultSettings.Image = CType(resources.GetObject("CmdDefaultSettings.Image"), System.Drawing.Image)
        Me.CmdDefaultSettings.Location = New System.Drawing.Point(8, 611)
        Me.CmdDefaultSettings.Name = "CmdDefaultSettings"
        Me.CmdDefaultSettings.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefaultSettings.TabIndex = 1
        Me.CmdDefaultSettings.TabStop = False
        Me.CmdDefaultSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdDefaultSettings, " default settings ")
        Me.CmdDefaultSettings.UseVisualStyleBackColor = False
        '
        'Lbti
        '
        Me.Lbti.AutoEllipsis = True
        Me.Lbti.BackColor = System.Drawing.Color.Transparent
        Me.Lbti.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbti.ForeColor = System.Drawing.Color.Black
        Me.Lbti.Location = New System.Drawing.Point(3, 95)
        Me.Lbti.Name = "Lbti"
        Me.Lbti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbti.Size = New System.Drawing.Size(265, 22)
        Me.Lbti.TabIndex = 18
        Me.Lbti.Text = "ti = dust storage refill  [s]"
        Me.Lbti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbts
        '
        Me.Lbts.AutoEllipsis = True
        Me.Lbts.BackColor = System.Drawing.Color.Transparent
        Me.Lbts.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbts.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbts.ForeColor = System.Drawing.Color.Black
        Me.Lbts.Location = New System.Drawing.Point(3, 65)
        Me.Lbts.Name = "Lbts"
        Me.Lbts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbts.Size = New System.Drawing.Size(265, 22)
        Me.Lbts.TabIndex = 20
        Me.Lbts.Text = "ts = dust storage filling  [s]"
        Me.Lbts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbvti
        '
        Me.Lbvti.BackColor = System.Drawing.Color.White
        Me.Lbvti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbvti.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbvti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbvti.ForeColor = System.Drawing.Color.Black
        Me.Lbvti.Location = New System.Drawing.Point(280, 95)
        Me.Lbvti.Name = "Lbvti"
        Me.Lbvti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbvti.Size = New System.Drawing.Size(75, 22)
        Me.Lbvti.TabIndex = 2
        Me.Lbvti.Text = "?"
        Me.Lbvti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbvts
        '
        Me.Lbvts.BackColor = System.Drawing.Color.White
        Me.Lbvts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbvts.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbvts.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbvts.ForeColor = System.Drawing.Color.Black
        Me.Lbvts.Location = New System.Drawing.Point(280, 65)
        Me.Lbvts.Name = "Lbvts"
        Me.Lbvts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbvts.Size = New System.Drawing.Size(75, 22)
        Me.Lbvts.TabIndex = 1
        Me.Lbvts.Text = "?"
        Me.Lbvts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.PnlMe.TabIndex = 190
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(142, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Test settings (TELTEFEN310)"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.Trigger)
        Me.PnlCmd.Controls.Add(Me.CmdOK)
        Me.PnlCmd.Controls.Add(Me.CmdDefaultSettings)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(1104, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
        Me.PnlCmd.TabIndex = 1
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(22, 10)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 196
        Me.Trigger.Visible = False
        '
        'PnlAll1
        '
        Me.PnlAll1.BackColor = System.Drawing.Color.White
        Me.PnlAll1.Controls.Add(Me.PnlAll)
        Me.PnlAll1.Location = New System.Drawing.Point(22, 50)
        Me.PnlAll1.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlAll1.Name = "PnlAll1"
        Me.PnlAll1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlAll1.Size = New System.Drawing.Size(1057, 665)
        Me.PnlAll1.TabIndex = 0
        Me.PnlAll1.TabStop = True
        '
        'PnlAll
        '
        Me.PnlAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlAll.Controls.Add(Me.LbtdiDef)
        Me.PnlAll.Controls.Add(Me.LbPzDef)
        Me.PnlAll.Controls.Add(Me.LbPeDef)
        Me.PnlAll.Controls.Add(Me.LbPiDef)
        Me.PnlAll.Controls.Add(Me.LbtaDef)
        Me.PnlAll.Controls.Add(Me.LbtvDef)
        Me.PnlAll.Controls.Add(Me.LbtdDef)
        Me.PnlAll.Controls.Add(Me.LbPdDef)
        Me.PnlAll.Controls.Add(Me.LbPexDef)
        Me.PnlAll.Controls.Add(Me.Lbtdi)
        Me.PnlAll.Controls.Add(Me.LbPz)
        Me.PnlAll.Controls.Add(Me.LbPe)
        Me.PnlAll.Controls.Add(Me.LbPi)
        Me.PnlAll.Controls.Add(Me.Lbta)
        Me.PnlAll.Controls.Add(Me.Lbtv)
        Me.PnlAll.Controls.Add(Me.Lbtd)
        Me.PnlAll.Controls.Add(Me.LbPd)
        Me.PnlAll.Controls.Add(Me.LbPex)
        Me.PnlAll.Controls.Add(Me.Panel1)
        Me.PnlAll.Controls.Add(Me.PnlTemp1)
        Me.PnlAll.Controls.Add(Me.PnlDef)
        Me.PnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlAll.Location = New System.Drawing.Point(1, 1)
        Me.PnlAll.Name = "PnlAll"
        Me.PnlAll.Size = New System.Drawing.Size(1055, 663)
        Me.PnlAll.TabIndex = 0
        '
        'LbtdiDef
        '
        Me.LbtdiDef.AutoEllipsis = True
        Me.LbtdiDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtdiDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtdiDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtdiDef.ForeColor = System.Drawing.Color.Black
        Me.LbtdiDef.Location = New System.Drawing.Point(771, 356)
        Me.LbtdiDef.Name = "LbtdiDef"
        Me.LbtdiDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtdiDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtdiDef.TabIndex = 232
        Me.LbtdiDef.Text = "=  ignition delay of igniters"
        Me.LbtdiDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPzDef
        '
        Me.LbPzDef.AutoEllipsis = True
        Me.LbPzDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPzDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPzDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPzDef.ForeColor = System.Drawing.Color.Black
        Me.LbPzDef.Location = New System.Drawing.Point(771, 266)
        Me.LbPzDef.Name = "LbPzDef"
        Me.LbPzDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPzDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPzDef.TabIndex = 231
        Me.LbPzDef.Text = "=  pressure of dust dispersion [abs]"
        Me.LbPzDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPeDef
        '
        Me.LbPeDef.AutoEllipsis = True
        Me.LbPeDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPeDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPeDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPeDef.ForeColor = System.Drawing.Color.Black
        Me.LbPeDef.Location = New System.Drawing.Point(771, 236)
        Me.LbPeDef.Name = "LbPeDef"
        Me.LbPeDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPeDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPeDef.TabIndex = 230
        Me.LbPeDef.Text = "=  pressure after evacuation [abs]"
        Me.LbPeDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPiDef
        '
        Me.LbPiDef.AutoEllipsis = True
        Me.LbPiDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPiDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPiDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPiDef.ForeColor = System.Drawing.Color.Black
        Me.LbPiDef.Location = New System.Drawing.Point(771, 206)
        Me.LbPiDef.Name = "LbPiDef"
        Me.LbPiDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPiDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPiDef.TabIndex = 229
        Me.LbPiDef.Text = "=  initial pressure [abs]"
        Me.LbPiDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtaDef
        '
        Me.LbtaDef.AutoEllipsis = True
        Me.LbtaDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtaDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtaDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtaDef.ForeColor = System.Drawing.Color.Black
        Me.LbtaDef.Location = New System.Drawing.Point(771, 296)
        Me.LbtaDef.Name = "LbtaDef"
        Me.LbtaDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtaDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtaDef.TabIndex = 228
        Me.LbtaDef.Text = "=  power-on time of outlet valve"
        Me.LbtaDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtvDef
        '
        Me.LbtvDef.AutoEllipsis = True
        Me.LbtvDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtvDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtvDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtvDef.ForeColor = System.Drawing.Color.Black
        Me.LbtvDef.Location = New System.Drawing.Point(771, 386)
        Me.LbtvDef.Name = "LbtvDef"
        Me.LbtvDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtvDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtvDef.TabIndex = 227
        Me.LbtvDef.Text = "=  ignition delay time"
        Me.LbtvDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtdDef
        '
        Me.LbtdDef.AutoEllipsis = True
        Me.LbtdDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtdDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtdDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtdDef.ForeColor = System.Drawing.Color.Black
        Me.LbtdDef.Location = New System.Drawing.Point(771, 326)
        Me.LbtdDef.Name = "LbtdDef"
        Me.LbtdDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtdDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtdDef.TabIndex = 226
        Me.LbtdDef.Text = "=  time delay of the outlet valve"
        Me.LbtdDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPdDef
        '
        Me.LbPdDef.AutoEllipsis = True
        Me.LbPdDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPdDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPdDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPdDef.ForeColor = System.Drawing.Color.Black
        Me.LbPdDef.Location = New System.Drawing.Point(771, 176)
        Me.LbPdDef.Name = "LbPdDef"
        Me.LbPdDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPdDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPdDef.TabIndex = 225
        Me.LbPdDef.Text = "=  blow-in pressure difference"
        Me.LbPdDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPexDef
        '
        Me.LbPexDef.AutoEllipsis = True
        Me.LbPexDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPexDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPexDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPexDef.ForeColor = System.Drawing.Color.Black
        Me.LbPexDef.Location = New System.Drawing.Point(771, 146)
        Me.LbPexDef.Name = "LbPexDef"
        Me.LbPexDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPexDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPexDef.TabIndex = 224
        Me.LbPexDef.Text = "=  explosion overpressure"
        Me.LbPexDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbtdi
        '
        Me.Lbtdi.AutoEllipsis = True
        Me.Lbtdi.BackColor = System.Drawing.Color.Transparent
        Me.Lbtdi.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtdi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtdi.ForeColor = System.Drawing.Color.Black
        Me.Lbtdi.Location = New System.Drawing.Point(704, 356)
        Me.Lbtdi.Name = "Lbtdi"
        Me.Lbtdi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtdi.Size = New System.Drawing.Size(61, 22)
        Me.Lbtdi.TabIndex = 223
        Me.Lbtdi.Text = "tdi"
        Me.Lbtdi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPz
        '
        Me.LbPz.AutoEllipsis = True
        Me.LbPz.BackColor = System.Drawing.Color.Transparent
        Me.LbPz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPz.ForeColor = System.Drawing.Color.Black
        Me.LbPz.Location = New System.Drawing.Point(704, 266)
        Me.LbPz.Name = "LbPz"
        Me.LbPz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPz.Size = New System.Drawing.Size(61, 22)
        Me.LbPz.TabIndex = 222
        Me.LbPz.Text = "Pz"
        Me.LbPz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPe
        '
        Me.LbPe.AutoEllipsis = True
        Me.LbPe.BackColor = System.Drawing.Color.Transparent
        Me.LbPe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPe.ForeColor = System.Drawing.Color.Black
        Me.LbPe.Location = New System.Drawing.Point(704, 236)
        Me.LbPe.Name = "LbPe"
        Me.LbPe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPe.Size = New System.Drawing.Size(61, 22)
        Me.LbPe.TabIndex = 221
        Me.LbPe.Text = "Pe"
        Me.LbPe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPi
        '
        Me.LbPi.AutoEllipsis = True
        Me.LbPi.BackColor = System.Drawing.Color.Transparent
        Me.LbPi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPi.ForeColor = System.Drawing.Color.Black
        Me.LbPi.Location = New System.Drawing.Point(704, 206)
        Me.LbPi.Name = "LbPi"
        Me.LbPi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPi.Size = New System.Drawing.Size(61, 22)
        Me.LbPi.TabIndex = 220
        Me.LbPi.Text = "Pi"
        Me.LbPi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbta
        '
        Me.Lbta.AutoEllipsis = True
        Me.Lbta.BackColor = System.Drawing.Color.Transparent
        Me.Lbta.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbta.ForeColor = System.Drawing.Color.Black
        Me.Lbta.Location = New System.Drawing.Point(704, 296)
        Me.Lbta.Name = "Lbta"
        Me.Lbta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbta.Size = New System.Drawing.Size(61, 22)
        Me.Lbta.TabIndex = 219
        Me.Lbta.Text = "ta"
        Me.Lbta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbtv
        '
        Me.Lbtv.AutoEllipsis = True
        Me.Lbtv.BackColor = System.Drawing.Color.Transparent
        Me.Lbtv.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtv.ForeColor = System.Drawing.Color.Black
        Me.Lbtv.Location = New System.Drawing.Point(704, 386)
        Me.Lbtv.Name = "Lbtv"
        Me.Lbtv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtv.Size = New System.Drawing.Size(61, 22)
        Me.Lbtv.TabIndex = 218
        Me.Lbtv.Text = "tv"
        Me.Lbtv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbtd
        '
        Me.Lbtd.AutoEllipsis = True
        Me.Lbtd.BackColor = System.Drawing.Color.Transparent
        Me.Lbtd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtd.ForeColor = System.Drawing.Color.Black
        Me.Lbtd.Location = New System.Drawing.Point(704, 326)
        Me.Lbtd.Name = "Lbtd"
        Me.Lbtd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtd.Size = New System.Drawing.Size(61, 22)
        Me.Lbtd.TabIndex = 217
        Me.Lbtd.Text = "td"
        Me.Lbtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPd
        '
        Me.LbPd.AutoEllipsis = True
        Me.LbPd.BackColor = System.Drawing.Color.Transparent
        Me.LbPd.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPd.ForeColor = System.Drawing.Color.Black
        Me.LbPd.Location = New System.Drawing.Point(704, 176)
        Me.LbPd.Name = "LbPd"
        Me.LbPd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPd.Size = New System.Drawing.Size(61, 22)
        Me.LbPd.TabIndex = 216
        Me.LbPd.Text = "Pd"
        Me.LbPd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPex
        '
        Me.LbPex.AutoEllipsis = True
        Me.LbPex.BackColor = System.Drawing.Color.Transparent
        Me.LbPex.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPex.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPex.ForeColor = System.Drawing.Color.Black
        Me.LbPex.Location = New System.Drawing.Point(704, 146)
        Me.LbPex.Name = "LbPex"
        Me.LbPex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPex.Size = New System.Drawing.Size(61, 22)
        Me.LbPex.TabIndex = 215
        Me.LbPex.Text = "Pex"
        Me.LbPex.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(319, 526)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel1.Size = New System.Drawing.Size(376, 128)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.LbTdiMax)
        Me.Panel2.Controls.Add(Me.Lbvts)
        Me.Panel2.Controls.Add(Me.LbvTdiMax)
        Me.Panel2.Controls.Add(Me.Lbts)
        Me.Panel2.Controls.Add(Me.Lbvti)
        Me.Panel2.Controls.Add(Me.Lbti)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(374, 126)
        Me.Panel2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(374, 25)
        Me.Label1.TabIndex = 225
        Me.Label1.Text = "parameters"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbTdiMax
        '
        Me.LbTdiMax.AutoEllipsis = True
        Me.LbTdiMax.BackColor = System.Drawing.Color.Transparent
        Me.LbTdiMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTdiMax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTdiMax.ForeColor = System.Drawing.Color.Black
        Me.LbTdiMax.Location = New System.Drawing.Point(3, 35)
        Me.LbTdiMax.Name = "LbTdiMax"
        Me.LbTdiMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbTdiMax.Size = New System.Drawing.Size(265, 22)
        Me.LbTdiMax.TabIndex = 197
        Me.LbTdiMax.Text = "tdi = maximum delay  [ms]"
        Me.LbTdiMax.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbvTdiMax
        '
        Me.LbvTdiMax.BackColor = System.Drawing.Color.White
        Me.LbvTdiMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvTdiMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvTdiMax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvTdiMax.ForeColor = System.Drawing.Color.Black
        Me.LbvTdiMax.Location = New System.Drawing.Point(280, 35)
        Me.LbvTdiMax.Name = "LbvTdiMax"
        Me.LbvTdiMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvTdiMax.Size = New System.Drawing.Size(75, 22)
        Me.LbvTdiMax.TabIndex = 0
        Me.LbvTdiMax.Text = "?"
        Me.LbvTdiMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTemp1
        '
        Me.PnlTemp1.BackColor = System.Drawing.Color.White
        Me.PnlTemp1.Controls.Add(Me.PnlTemp)
        Me.PnlTemp1.Location = New System.Drawing.Point(10, 526)
        Me.PnlTemp1.Name = "PnlTemp1"
        Me.PnlTemp1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlTemp1.Size = New System.Drawing.Size(296, 128)
        Me.PnlTemp1.TabIndex = 0
        '
        'PnlTemp
        '
        Me.PnlTemp.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlTemp.Controls.Add(Me.LbCtrl)
        Me.PnlTemp.Controls.Add(Me.ChkTempCtrl)
        Me.PnlTemp.Controls.Add(Me.LbvTw)
        Me.PnlTemp.Controls.Add(Me.LbTw)
        Me.PnlTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTemp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlTemp.Location = New System.Drawing.Point(1, 1)
        Me.PnlTemp.Name = "PnlTemp"
        Me.PnlTemp.Size = New System.Drawing.Size(294, 126)
        Me.PnlTemp.TabIndex = 0
        '
        'LbCtrl
        '
        Me.LbCtrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCtrl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCtrl.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCtrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCtrl.ForeColor = System.Drawing.Color.Black
        Me.LbCtrl.Location = New System.Drawing.Point(0, 0)
        Me.LbCtrl.Name = "LbCtrl"
        Me.LbCtrl.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbCtrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCtrl.Size = New System.Drawing.Size(294, 25)
        Me.LbCtrl.TabIndex = 224
        Me.LbCtrl.Text = "control"
        Me.LbCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkTempCtrl
        '
        Me.ChkTempCtrl.AutoEllipsis = True
        Me.ChkTempCtrl.BackColor = System.Drawing.Color.Transparent
        Me.ChkTempCtrl.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkTempCtrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTempCtrl.Location = New System.Drawing.Point(1, 65)
        Me.ChkTempCtrl.Name = "ChkTempCtrl"
        Me.ChkTempCtrl.Size = New System.Drawing.Size(210, 22)
        Me.ChkTempCtrl.TabIndex = 2
        Me.ChkTempCtrl.Text = "temperature automatic  "
        Me.ChkTempCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkTempCtrl.UseVisualStyleBackColor = False
        '
        'LbvTw
        '
        Me.LbvTw.BackColor = System.Drawing.Color.White
        Me.LbvTw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvTw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvTw.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvTw.ForeColor = System.Drawing.Color.Black
        Me.LbvTw.Location = New System.Drawing.Point(200, 35)
        Me.LbvTw.Name = "LbvTw"
        Me.LbvTw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvTw.Size = New System.Drawing.Size(75, 22)
        Me.LbvTw.TabIndex = 0
        Me.LbvTw.Text = "?"
        Me.LbvTw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbTw
        '
        Me.LbTw.AutoEllipsis = True
        Me.LbTw.BackColor = System.Drawing.Color.Transparent
        Me.LbTw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTw.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTw.ForeColor = System.Drawing.Color.Black
        Me.LbTw.Location = New System.Drawing.Point(1, 35)
        Me.LbTw.Name = "LbTw"
        Me.LbTw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbTw.Size = New System.Drawing.Size(185, 22)
        Me.LbTw.TabIndex = 210
        Me.LbTw.Text = "temperature setpoint  [°C]"
        Me.LbTw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlDef
        '
        Me.PnlDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PnlDef.Controls.Add(Me.LbCleaning)
        Me.PnlDef.Controls.Add(Me.LbInlet)
        Me.PnlDef.Controls.Add(Me.LbPabs)
        Me.PnlDef.Controls.Add(Me.LbPover)
        Me.PnlDef.Controls.Add(Me.LbIgnition)
        Me.PnlDef.Controls.Add(Me.PicDef)
        Me.PnlDef.Location = New System.Drawing.Point(0, 0)
        Me.PnlDef.Name = "PnlDef"
        Me.PnlDef.Size = New System.Drawing.Size(695, 514)
        Me.PnlDef.TabIndex = 195
        '
        'LbCleaning
        '
        Me.LbCleaning.BackColor = System.Drawing.Color.Transparent
        Me.LbCleaning.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCleaning.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCleaning.ForeColor = System.Drawing.Color.Black
        Me.LbCleaning.Location = New System.Drawing.Point(401, 343)
        Me.LbCleaning.Name = "LbCleaning"
        Me.LbCleaning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCleaning.Size = New System.Drawing.Size(181, 22)
        Me.LbCleaning.TabIndex = 219
        Me.LbCleaning.Text = "cleaning"
        Me.LbCleaning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbInlet
        '
        Me.LbInlet.BackColor = System.Drawing.Color.Transparent
        Me.LbInlet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbInlet.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInlet.ForeColor = System.Drawing.Color.Black
        Me.LbInlet.Location = New System.Drawing.Point(87, 414)
        Me.LbInlet.Name = "LbInlet"
        Me.LbInlet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbInlet.Size = New System.Drawing.Size(200, 18)
        Me.LbInlet.TabIndex = 220
        Me.LbInlet.Text = "inlet valve"
        Me.LbInlet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPabs
        '
        Me.LbPabs.BackColor = System.Drawing.Color.Transparent
        Me.LbPabs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPabs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPabs.ForeColor = System.Drawing.Color.Black
        Me.LbPabs.Location = New System.Drawing.Point(52, 10)
        Me.LbPabs.Name = "LbPabs"
        Me.LbPabs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPabs.Size = New System.Drawing.Size(146, 22)
        Me.LbPabs.TabIndex = 217
        Me.LbPabs.Text = "P absolute"
        Me.LbPabs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPover
        '
        Me.LbPover.BackColor = System.Drawing.Color.Transparent
        Me.LbPover.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPover.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPover.ForeColor = System.Drawing.Color.Black
        Me.LbPover.Location = New System.Drawing.Point(430, 10)
        Me.LbPover.Name = "LbPover"
        Me.LbPover.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPover.Size = New System.Drawing.Size(153, 22)
        Me.LbPover.TabIndex = 221
        Me.LbPover.Text = "P overpressure"
        Me.LbPover.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbIgnition
        '
        Me.LbIgnition.BackColor = System.Drawing.Color.Transparent
        Me.LbIgnition.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbIgnition.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIgnition.ForeColor = System.Drawing.Color.Red
        Me.LbIgnition.Location = New System.Drawing.Point(260, 14)
        Me.LbIgnition.Name = "LbIgnition"
        Me.LbIgnition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbIgnition.Size = New System.Drawing.Size(126, 22)
        Me.LbIgnition.TabIndex = 218
        Me.LbIgnition.Text = "ignition"
        Me.LbIgnition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicDef
        '
        Me.PicDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicDef.Image = CType(resources.GetObject("PicDef.Image"), System.Drawing.Image)
        Me.PicDef.Location = New System.Drawing.Point(50, 10)
        Me.PicDef.Name = "PicDef"
        Me.PicDef.Size = New System.Drawing.Size(532, 494)
        Me.PicDef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicDef.TabIndex = 22
        Me.PicDef.TabStop = False
        '
        'K_NXS310
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1162, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlAll1)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 178)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_NXS310"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlAll1.ResumeLayout(False)
        Me.PnlAll.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.PnlTemp1.ResumeLayout(False)
        Me.PnlTemp.ResumeLayout(False)
        Me.PnlDef.ResumeLayout(False)
        CType(Me.PicDef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Lbti As System.Windows.Forms.Label
    Public WithEvents Lbts As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents PnlAll1 As System.Windows.Forms.Panel
    Friend WithEvents PnlAll As System.Windows.Forms.Panel
    Public WithEvents CmdDefaultSettings As System.Windows.Forms.Button
    Friend WithEvents PnlDef As System.Windows.Forms.Panel
    Public WithEvents PicDef As System.Windows.Forms.PictureBox
    Public WithEvents LbvTdiMax As System.Windows.Forms.Label
    Public WithEvents LbTdiMax As System.Windows.Forms.Label
    Friend WithEvents PnlTemp1 As System.Windows.Forms.Panel
    Friend WithEvents PnlTemp As System.Windows.Forms.Panel
    Public WithEvents LbvTw As System.Windows.Forms.Label
    Public WithEvents LbTw As System.Windows.Forms.Label
    Friend WithEvents ChkTempCtrl As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents Trigger As System.Windows.Forms.Label
    Public WithEvents LbCtrl As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents LbCleaning As System.Windows.Forms.Label
    Public WithEvents LbInlet As System.Windows.Forms.Label
    Public WithEvents LbPabs As System.Windows.Forms.Label
    Public WithEvents LbPover As System.Windows.Forms.Label
    Public WithEvents LbIgnition As System.Windows.Forms.Label
    Public WithEvents LbtdiDef As System.Windows.Forms.Label
    Public WithEvents LbPzDef As System.Windows.Forms.Label
    Public WithEvents LbPeDef As System.Windows.Forms.Label
    Public WithEvents LbPiDef As System.Windows.Forms.Label
    Public WithEvents LbtaDef As System.Windows.Forms.Label
    Public WithEvents LbtvDef As System.Windows.Forms.Label
    Public WithEvents LbtdDef As System.Windows.Forms.Label
    Public WithEvents LbPdDef As System.Windows.Forms.Label
    Public WithEvents LbPexDef As System.Windows.Forms.Label
    Public WithEvents Lbtdi As System.Windows.Forms.Label
    Public WithEvents LbPz As System.Windows.Forms.Label
    Public WithEvents LbPe As System.Windows.Forms.Label
    Public WithEvents LbPi As System.Windows.Forms.Label
    Public WithEvents Lbta As System.Windows.Forms.Label
    Public WithEvents Lbtv As System.Windows.Forms.Label
    Public WithEvents Lbtd As System.Windows.Forms.Label
    Public WithEvents LbPd As System.Windows.Forms.Label
    Public WithEvents LbPex As System.Windows.Forms.Label
#End Region
End Class
