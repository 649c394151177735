Partial Friend Class C_KXW
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_KXW))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdNow = New System.Windows.Forms.Button()
        Me.CmdReset = New System.Windows.Forms.Button()
        Me.CmdParamPrint = New System.Windows.Forms.Button()
        Me.CmdParamFileSave = New System.Windows.Forms.Button()
        Me.CmdParamfileOpen = New System.Windows.Forms.Button()
        Me.CmdLoadParam = New System.Windows.Forms.Button()
        Me.CmdWriteParam = New System.Windows.Forms.Button()
        Me.CmdWritePcb = New System.Windows.Forms.Button()
        Me.CmdWriteK321 = New System.Windows.Forms.Button()
        Me.txt_new = New System.Windows.Forms.TextBox()
        Me.CmdHV_OK = New System.Windows.Forms.Button()
        Me.CmdHV_start = New System.Windows.Forms.Button()
        Me.CmdHV_stop = New System.Windows.Forms.Button()
        Me.CmdHV_cancel = New System.Windows.Forms.Button()
        Me.CmdHV_default = New System.Windows.Forms.Button()
        Me.Cmd_Start = New System.Windows.Forms.Button()
        Me.CmdS_cancel = New System.Windows.Forms.Button()
        Me.Cmd_Spark = New System.Windows.Forms.Button()
        Me.Cbo_energy = New System.Windows.Forms.ComboBox()
        Me.Trigger = New System.Windows.Forms.Label()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlIO = New System.Windows.Forms.Panel()
        Me.I_ZG = New System.Windows.Forms.Label()
        Me.I_MZ = New System.Windows.Forms.Label()
        Me.Chk_simulated = New System.Windows.Forms.CheckBox()
        Me.I_WIRE = New System.Windows.Forms.Label()
        Me.I_SES3 = New System.Windows.Forms.Label()
        Me.Chk_LED_HVGN = New System.Windows.Forms.CheckBox()
        Me.Chk_LED_HVYE = New System.Windows.Forms.CheckBox()
        Me.Chk_LED_WIRE = New System.Windows.Forms.CheckBox()
        Me.Chk_LED_SES = New System.Windows.Forms.CheckBox()
        Me.Chk_ENA = New System.Windows.Forms.CheckBox()
        Me.Chk_REL_CNO = New System.Windows.Forms.CheckBox()
        Me.Chk_GATE = New System.Windows.Forms.CheckBox()
        Me.Chk_REL_SNC = New System.Windows.Forms.CheckBox()
        Me.I_SES2 = New System.Windows.Forms.Label()
        Me.PnlK321 = New System.Windows.Forms.Panel()
        Me.PnlK321_1 = New System.Windows.Forms.Panel()
        Me.PnlK321Cmds = New System.Windows.Forms.Panel()
        Me.Txt_rev = New System.Windows.Forms.TextBox()
        Me.Lbnr = New System.Windows.Forms.Label()
        Me.Lbrev = New System.Windows.Forms.Label()
        Me.Txt_nr = New System.Windows.Forms.TextBox()
        Me.Lb_cali = New System.Windows.Forms.Label()
        Me.Lb_serial = New System.Windows.Forms.Label()
        Me.TxtName_cali = New System.Windows.Forms.TextBox()
        Me.TxtDate_cali = New System.Windows.Forms.TextBox()
        Me.Lb_setup = New System.Windows.Forms.Label()
        Me.Lb_cali_by = New System.Windows.Forms.Label()
        Me.LbK321 = New System.Windows.Forms.Label()
        Me.TxtDate_setup = New System.Windows.Forms.TextBox()
        Me.TxtSerial = New System.Windows.Forms.TextBox()
        Me.TxtName_setup = New System.Windows.Forms.TextBox()
        Me.Lb_setup_by = New System.Windows.Forms.Label()
        Me.Lb_unit = New System.Windows.Forms.Label()
        Me.TxtUnit = New System.Windows.Forms.TextBox()
        Me.PnlParamCmds = New System.Windows.Forms.Panel()
        Me.PnlParam = New System.Windows.Forms.Panel()
        Me.PnlParam1 = New System.Windows.Forms.Panel()
        Me.LbKXW = New System.Windows.Forms.Label()
        Me.LbPara = New System.Windows.Forms.Label()
        Me.pnlCali = New System.Windows.Forms.Panel()
        Me.pnlCali1 = New System.Windows.Forms.Panel()
        Me.lbC_2 = New System.Windows.Forms.Label()
        Me.lbC_1 = New System.Windows.Forms.Label()
        Me.lb_current = New System.Windows.Forms.Label()
        Me.lbCali = New System.Windows.Forms.Label()
        Me.PnlSpark = New System.Windows.Forms.Panel()
        Me.PnlSpark1 = New System.Windows.Forms.Panel()
        Me.Lbs_setpoint = New System.Windows.Forms.Label()
        Me.Lbs_energy1 = New System.Windows.Forms.Label()
        Me.Lbs_setpoint1 = New System.Windows.Forms.Label()
        Me.Lbs_percent_time1 = New System.Windows.Forms.Label()
        Me.Lbs_percent_time = New System.Windows.Forms.Label()
        Me.LbSpark = New System.Windows.Forms.Label()
        Me.Chk_LED_FAIL = New System.Windows.Forms.CheckBox()
        Me.PnlMe.SuspendLayout()
        Me.PnlIO.SuspendLayout()
        Me.PnlK321.SuspendLayout()
        Me.PnlK321_1.SuspendLayout()
        Me.PnlK321Cmds.SuspendLayout()
        Me.PnlParamCmds.SuspendLayout()
        Me.PnlParam.SuspendLayout()
        Me.PnlParam1.SuspendLayout()
        Me.pnlCali.SuspendLayout()
        Me.pnlCali1.SuspendLayout()
        Me.PnlSpark.SuspendLayout()
        Me.PnlSpark1.SuspendLayout()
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
        'CmdNow
        '
        Me.CmdNow.BackColor = System.Drawing.Color.Transparent
        Me.CmdNow.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdNow.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdNow.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdNow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNow.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNow.Image = CType(resources.GetObject("CmdNow.Image"), System.Drawing.Image)
        Me.CmdNow.Location = New System.Drawing.Point(345, 80)
        Me.CmdNow.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdNow.Name = "CmdNow"
        Me.CmdNow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdNow.Size = New System.Drawing.Size(42, 42)
        Me.CmdNow.TabIndex = 24
        Me.CmdNow.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmdNow, " actual date ")
        Me.CmdNow.UseVisualStyleBackColor = False
        '
        'CmdReset
        '
        Me.CmdReset.BackColor = System.Drawing.Color.Transparent
        Me.CmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdReset.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReset.Image = CType(resources.GetObject("CmdReset.Image"), System.Drawing.Image)
        Me.CmdReset.Location = New System.Drawing.Point(365, 9)
        Me.CmdReset.Name = "CmdReset"
        Me.CmdReset.Size = New System.Drawing.Size(42, 42)
        Me.CmdReset.TabIndex = 5
        Me.CmdReset.TabStop = False
        Me.CmdReset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdReset, " reset KXW ")
        Me.CmdReset.UseVisualStyleBackColor = False
        '
        'CmdParamPrint
        '
        Me.CmdParamPrint.BackColor = System.Drawing.Color.Transparent
        Me.CmdParamPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdParamPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParamPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdParamPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdParamPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdParamPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParamPrint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParamPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdParamPrint.Image = CType(resources.GetObject("CmdParamPrint.Image"), System.Drawing.Image)
        Me.CmdParamPrint.Location = New System.Drawing.Point(209, 9)
        Me.CmdParamPrint.Name = "CmdParamPrint"
        Me.CmdParamPrint.Size = New System.Drawing.Size(42, 42)
        Me.CmdParamPrint.TabIndex = 3
        Me.CmdParamPrint.TabStop = False
        Me.CmdParamPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdParamPrint, " print parameters ")
        Me.CmdParamPrint.UseVisualStyleBackColor = False
        Me.CmdParamPrint.Visible = False
        '
        'CmdParamFileSave
        '
        Me.CmdParamFileSave.BackColor = System.Drawing.Color.Transparent
        Me.CmdParamFileSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdParamFileSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParamFileSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdParamFileSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdParamFileSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParamFileSave.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParamFileSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdParamFileSave.Image = CType(resources.GetObject("CmdParamFileSave.Image"), System.Drawing.Image)
        Me.CmdParamFileSave.Location = New System.Drawing.Point(153, 9)
        Me.CmdParamFileSave.Name = "CmdParamFileSave"
        Me.CmdParamFileSave.Size = New System.Drawing.Size(42, 42)
        Me.CmdParamFileSave.TabIndex = 2
        Me.CmdParamFileSave.TabStop = False
        Me.CmdParamFileSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdParamFileSave, " save a parameter-file ")
        Me.CmdParamFileSave.UseVisualStyleBackColor = False
        Me.CmdParamFileSave.Visible = False
        '
        'CmdParamfileOpen
        '
        Me.CmdParamfileOpen.BackColor = System.Drawing.Color.Transparent
        Me.CmdParamfileOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdParamfileOpen.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParamfileOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdParamfileOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdParamfileOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParamfileOpen.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParamfileOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdParamfileOpen.Image = CType(resources.GetObject("CmdParamfileOpen.Image"), System.Drawing.Image)
        Me.CmdParamfileOpen.Location = New System.Drawing.Point(97, 9)
        Me.CmdParamfileOpen.Name = "CmdParamfileOpen"
        Me.CmdParamfileOpen.Size = New System.Drawing.Size(42, 42)
        Me.CmdParamfileOpen.TabIndex = 1
        Me.CmdParamfileOpen.TabStop = False
        Me.CmdParamfileOpen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdParamfileOpen, " open a parameter-file ")
        Me.CmdParamfileOpen.UseVisualStyleBackColor = False
        '
        'CmdLoadParam
        '
        Me.CmdLoadParam.BackColor = System.Drawing.Color.Transparent
        Me.CmdLoadParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLoadParam.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdLoadParam.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdLoadParam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdLoadParam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdLoadParam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdLoadParam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLoadParam.ForeColor = System.Drawing.Color.Black
        Me.CmdLoadParam.Image = CType(resources.GetObject("CmdLoadParam.Image"), System.Drawing.Image)
        Me.CmdLoadParam.Location = New System.Drawing.Point(12, 8)
        Me.CmdLoadParam.Name = "CmdLoadParam"
        Me.CmdLoadParam.Size = New System.Drawing.Size(62, 42)
        Me.CmdLoadParam.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.CmdLoadParam, " read all parameters from CPU  ")
        Me.CmdLoadParam.UseVisualStyleBackColor = False
        '
        'CmdWriteParam
        '
        Me.CmdWriteParam.BackColor = System.Drawing.Color.Transparent
        Me.CmdWriteParam.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdWriteParam.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdWriteParam.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdWriteParam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdWriteParam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdWriteParam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdWriteParam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdWriteParam.ForeColor = System.Drawing.Color.Black
        Me.CmdWriteParam.Image = CType(resources.GetObject("CmdWriteParam.Image"), System.Drawing.Image)
        Me.CmdWriteParam.Location = New System.Drawing.Point(265, 9)
        Me.CmdWriteParam.Name = "CmdWriteParam"
        Me.CmdWriteParam.Size = New System.Drawing.Size(62, 42)
        Me.CmdWriteParam.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.CmdWriteParam, " write all parameters to CPU ")
        Me.CmdWriteParam.UseVisualStyleBackColor = False
        Me.CmdWriteParam.Visible = False
        '
        'CmdWritePcb
        '
        Me.CmdWritePcb.BackColor = System.Drawing.Color.Transparent
        Me.CmdWritePcb.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdWritePcb.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdWritePcb.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CmdWritePcb.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.CmdWritePcb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdWritePcb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdWritePcb.ForeColor = System.Drawing.Color.Black
        Me.CmdWritePcb.Image = CType(resources.GetObject("CmdWritePcb.Image"), System.Drawing.Image)
        Me.CmdWritePcb.Location = New System.Drawing.Point(345, 8)
        Me.CmdWritePcb.Name = "CmdWritePcb"
        Me.CmdWritePcb.Size = New System.Drawing.Size(62, 42)
        Me.CmdWritePcb.TabIndex = 249
        Me.ToolTip1.SetToolTip(Me.CmdWritePcb, " write to CPU ")
        Me.CmdWritePcb.UseVisualStyleBackColor = False
        Me.CmdWritePcb.Visible = False
        '
        'CmdWriteK321
        '
        Me.CmdWriteK321.BackColor = System.Drawing.Color.Transparent
        Me.CmdWriteK321.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdWriteK321.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdWriteK321.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CmdWriteK321.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.CmdWriteK321.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdWriteK321.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdWriteK321.ForeColor = System.Drawing.Color.Black
        Me.CmdWriteK321.Image = CType(resources.GetObject("CmdWriteK321.Image"), System.Drawing.Image)
        Me.CmdWriteK321.Location = New System.Drawing.Point(345, 30)
        Me.CmdWriteK321.Name = "CmdWriteK321"
        Me.CmdWriteK321.Size = New System.Drawing.Size(62, 42)
        Me.CmdWriteK321.TabIndex = 250
        Me.ToolTip1.SetToolTip(Me.CmdWriteK321, " write to CPU ")
        Me.CmdWriteK321.UseVisualStyleBackColor = False
        Me.CmdWriteK321.Visible = False
        '
        'txt_new
        '
        Me.txt_new.AcceptsReturn = True
        Me.txt_new.BackColor = System.Drawing.Color.White
        Me.txt_new.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txt_new.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_new.ForeColor = System.Drawing.Color.Black
        Me.txt_new.Location = New System.Drawing.Point(143, 58)
        Me.txt_new.MaxLength = 0
        Me.txt_new.Name = "txt_new"
        Me.txt_new.Size = New System.Drawing.Size(87, 23)
        Me.txt_new.TabIndex = 2
        Me.txt_new.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt_new, " calibrate to ... ")
        Me.txt_new.Visible = False
        '
        'CmdHV_OK
        '
        Me.CmdHV_OK.BackColor = System.Drawing.Color.Transparent
        Me.CmdHV_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHV_OK.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHV_OK.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_OK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_OK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHV_OK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHV_OK.Image = CType(resources.GetObject("CmdHV_OK.Image"), System.Drawing.Image)
        Me.CmdHV_OK.Location = New System.Drawing.Point(265, 39)
        Me.CmdHV_OK.Name = "CmdHV_OK"
        Me.CmdHV_OK.Size = New System.Drawing.Size(42, 42)
        Me.CmdHV_OK.TabIndex = 162
        Me.CmdHV_OK.TabStop = False
        Me.CmdHV_OK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdHV_OK, " calibrate ")
        Me.CmdHV_OK.UseVisualStyleBackColor = False
        Me.CmdHV_OK.Visible = False
        '
        'CmdHV_start
        '
        Me.CmdHV_start.BackColor = System.Drawing.Color.Transparent
        Me.CmdHV_start.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHV_start.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHV_start.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_start.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_start.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHV_start.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHV_start.Image = CType(resources.GetObject("CmdHV_start.Image"), System.Drawing.Image)
        Me.CmdHV_start.Location = New System.Drawing.Point(365, 39)
        Me.CmdHV_start.Name = "CmdHV_start"
        Me.CmdHV_start.Size = New System.Drawing.Size(42, 42)
        Me.CmdHV_start.TabIndex = 163
        Me.CmdHV_start.TabStop = False
        Me.CmdHV_start.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdHV_start, " start calibration")
        Me.CmdHV_start.UseVisualStyleBackColor = False
        Me.CmdHV_start.Visible = False
        '
        'CmdHV_stop
        '
        Me.CmdHV_stop.BackColor = System.Drawing.Color.Transparent
        Me.CmdHV_stop.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHV_stop.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHV_stop.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_stop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_stop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_stop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHV_stop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHV_stop.Image = CType(resources.GetObject("CmdHV_stop.Image"), System.Drawing.Image)
        Me.CmdHV_stop.Location = New System.Drawing.Point(365, 39)
        Me.CmdHV_stop.Name = "CmdHV_stop"
        Me.CmdHV_stop.Size = New System.Drawing.Size(42, 42)
        Me.CmdHV_stop.TabIndex = 164
        Me.CmdHV_stop.TabStop = False
        Me.CmdHV_stop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdHV_stop, " stop charging ")
        Me.CmdHV_stop.UseVisualStyleBackColor = False
        Me.CmdHV_stop.Visible = False
        '
        'CmdHV_cancel
        '
        Me.CmdHV_cancel.BackColor = System.Drawing.Color.Transparent
        Me.CmdHV_cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHV_cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHV_cancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHV_cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHV_cancel.Image = CType(resources.GetObject("CmdHV_cancel.Image"), System.Drawing.Image)
        Me.CmdHV_cancel.Location = New System.Drawing.Point(315, 39)
        Me.CmdHV_cancel.Name = "CmdHV_cancel"
        Me.CmdHV_cancel.Size = New System.Drawing.Size(42, 42)
        Me.CmdHV_cancel.TabIndex = 165
        Me.CmdHV_cancel.TabStop = False
        Me.CmdHV_cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdHV_cancel, " cancel calibration ")
        Me.CmdHV_cancel.UseVisualStyleBackColor = False
        Me.CmdHV_cancel.Visible = False
        '
        'CmdHV_default
        '
        Me.CmdHV_default.BackColor = System.Drawing.Color.Transparent
        Me.CmdHV_default.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHV_default.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHV_default.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_default.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_default.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHV_default.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHV_default.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHV_default.Image = CType(resources.GetObject("CmdHV_default.Image"), System.Drawing.Image)
        Me.CmdHV_default.Location = New System.Drawing.Point(315, 39)
        Me.CmdHV_default.Name = "CmdHV_default"
        Me.CmdHV_default.Size = New System.Drawing.Size(42, 42)
        Me.CmdHV_default.TabIndex = 166
        Me.CmdHV_default.TabStop = False
        Me.CmdHV_default.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdHV_default, " set default values ")
        Me.CmdHV_default.UseVisualStyleBackColor = False
        Me.CmdHV_default.Visible = False
        '
        'Cmd_Start
        '
        Me.Cmd_Start.BackColor = System.Drawing.Color.Transparent
        Me.Cmd_Start.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Start.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Start.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Start.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Start.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Start.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Start.Image = CType(resources.GetObject("Cmd_Start.Image"), System.Drawing.Image)
        Me.Cmd_Start.Location = New System.Drawing.Point(365, 39)
        Me.Cmd_Start.Name = "Cmd_Start"
        Me.Cmd_Start.Size = New System.Drawing.Size(42, 42)
        Me.Cmd_Start.TabIndex = 163
        Me.Cmd_Start.TabStop = False
        Me.Cmd_Start.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Cmd_Start, " start calibration")
        Me.Cmd_Start.UseVisualStyleBackColor = False
        Me.Cmd_Start.Visible = False
        '
        'CmdS_cancel
        '
        Me.CmdS_cancel.BackColor = System.Drawing.Color.Transparent
        Me.CmdS_cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdS_cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdS_cancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdS_cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdS_cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdS_cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdS_cancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdS_cancel.Image = CType(resources.GetObject("CmdS_cancel.Image"), System.Drawing.Image)
        Me.CmdS_cancel.Location = New System.Drawing.Point(365, 39)
        Me.CmdS_cancel.Name = "CmdS_cancel"
        Me.CmdS_cancel.Size = New System.Drawing.Size(42, 42)
        Me.CmdS_cancel.TabIndex = 165
        Me.CmdS_cancel.TabStop = False
        Me.CmdS_cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdS_cancel, " cancel spark  ")
        Me.CmdS_cancel.UseVisualStyleBackColor = False
        Me.CmdS_cancel.Visible = False
        '
        'Cmd_Spark
        '
        Me.Cmd_Spark.BackColor = System.Drawing.Color.Transparent
        Me.Cmd_Spark.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_Spark.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Spark.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Spark.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Spark.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Cmd_Spark.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Spark.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_Spark.Image = CType(resources.GetObject("Cmd_Spark.Image"), System.Drawing.Image)
        Me.Cmd_Spark.Location = New System.Drawing.Point(365, 39)
        Me.Cmd_Spark.Name = "Cmd_Spark"
        Me.Cmd_Spark.Size = New System.Drawing.Size(42, 42)
        Me.Cmd_Spark.TabIndex = 162
        Me.Cmd_Spark.TabStop = False
        Me.Cmd_Spark.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Cmd_Spark, " check spark")
        Me.Cmd_Spark.UseVisualStyleBackColor = False
        '
        'Cbo_energy
        '
        Me.Cbo_energy.BackColor = System.Drawing.Color.White
        Me.Cbo_energy.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cbo_energy.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cbo_energy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbo_energy.ForeColor = System.Drawing.Color.Black
        Me.Cbo_energy.Location = New System.Drawing.Point(253, 58)
        Me.Cbo_energy.Name = "Cbo_energy"
        Me.Cbo_energy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cbo_energy.Size = New System.Drawing.Size(87, 23)
        Me.Cbo_energy.TabIndex = 166
        Me.ToolTip1.SetToolTip(Me.Cbo_energy, " ignition energy ")
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(750, 41)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 5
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
        Me.PnlMe.Size = New System.Drawing.Size(1162, 40)
        Me.PnlMe.TabIndex = 167
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(36, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "KXW"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlIO
        '
        Me.PnlIO.AutoSize = True
        Me.PnlIO.BackColor = System.Drawing.Color.White
        Me.PnlIO.BackgroundImage = CType(resources.GetObject("PnlIO.BackgroundImage"), System.Drawing.Image)
        Me.PnlIO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PnlIO.Controls.Add(Me.Chk_LED_FAIL)
        Me.PnlIO.Controls.Add(Me.I_ZG)
        Me.PnlIO.Controls.Add(Me.I_MZ)
        Me.PnlIO.Controls.Add(Me.Chk_simulated)
        Me.PnlIO.Controls.Add(Me.I_WIRE)
        Me.PnlIO.Controls.Add(Me.I_SES3)
        Me.PnlIO.Controls.Add(Me.Chk_LED_HVGN)
        Me.PnlIO.Controls.Add(Me.Chk_LED_HVYE)
        Me.PnlIO.Controls.Add(Me.Chk_LED_WIRE)
        Me.PnlIO.Controls.Add(Me.Chk_LED_SES)
        Me.PnlIO.Controls.Add(Me.Chk_ENA)
        Me.PnlIO.Controls.Add(Me.Chk_REL_CNO)
        Me.PnlIO.Controls.Add(Me.Chk_GATE)
        Me.PnlIO.Controls.Add(Me.Chk_REL_SNC)
        Me.PnlIO.Controls.Add(Me.I_SES2)
        Me.PnlIO.Location = New System.Drawing.Point(15, 55)
        Me.PnlIO.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlIO.Name = "PnlIO"
        Me.PnlIO.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlIO.Size = New System.Drawing.Size(699, 582)
        Me.PnlIO.TabIndex = 194
        '
        'I_ZG
        '
        Me.I_ZG.AutoEllipsis = True
        Me.I_ZG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_ZG.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_ZG.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ZG.ForeColor = System.Drawing.Color.Black
        Me.I_ZG.Location = New System.Drawing.Point(440, 496)
        Me.I_ZG.Name = "I_ZG"
        Me.I_ZG.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_ZG.Size = New System.Drawing.Size(90, 20)
        Me.I_ZG.TabIndex = 255
        Me.I_ZG.Text = "K33x - ZG"
        Me.I_ZG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_MZ
        '
        Me.I_MZ.AutoEllipsis = True
        Me.I_MZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_MZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_MZ.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_MZ.ForeColor = System.Drawing.Color.Black
        Me.I_MZ.Location = New System.Drawing.Point(440, 526)
        Me.I_MZ.Name = "I_MZ"
        Me.I_MZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_MZ.Size = New System.Drawing.Size(90, 20)
        Me.I_MZ.TabIndex = 256
        Me.I_MZ.Text = "K33x - MZ"
        Me.I_MZ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_simulated
        '
        Me.Chk_simulated.AutoEllipsis = True
        Me.Chk_simulated.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_simulated.Location = New System.Drawing.Point(43, 549)
        Me.Chk_simulated.Name = "Chk_simulated"
        Me.Chk_simulated.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_simulated.Size = New System.Drawing.Size(90, 20)
        Me.Chk_simulated.TabIndex = 257
        Me.Chk_simulated.Text = " simulated"
        Me.Chk_simulated.UseVisualStyleBackColor = False
        Me.Chk_simulated.Visible = False
        '
        'I_WIRE
        '
        Me.I_WIRE.AutoEllipsis = True
        Me.I_WIRE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_WIRE.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_WIRE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_WIRE.ForeColor = System.Drawing.Color.Black
        Me.I_WIRE.Location = New System.Drawing.Point(335, 361)
        Me.I_WIRE.Name = "I_WIRE"
        Me.I_WIRE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_WIRE.Size = New System.Drawing.Size(110, 20)
        Me.I_WIRE.TabIndex = 253
        Me.I_WIRE.Text = "wire connected"
        Me.I_WIRE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_SES3
        '
        Me.I_SES3.AutoEllipsis = True
        Me.I_SES3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES3.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES3.ForeColor = System.Drawing.Color.Black
        Me.I_SES3.Location = New System.Drawing.Point(335, 308)
        Me.I_SES3.Name = "I_SES3"
        Me.I_SES3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES3.Size = New System.Drawing.Size(110, 20)
        Me.I_SES3.TabIndex = 252
        Me.I_SES3.Text = "safety switch"
        Me.I_SES3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_LED_HVGN
        '
        Me.Chk_LED_HVGN.AutoEllipsis = True
        Me.Chk_LED_HVGN.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_LED_HVGN.Location = New System.Drawing.Point(171, 470)
        Me.Chk_LED_HVGN.Name = "Chk_LED_HVGN"
        Me.Chk_LED_HVGN.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_LED_HVGN.Size = New System.Drawing.Size(90, 20)
        Me.Chk_LED_HVGN.TabIndex = 250
        Me.Chk_LED_HVGN.Text = " led  HVGN"
        Me.Chk_LED_HVGN.UseVisualStyleBackColor = False
        '
        'Chk_LED_HVYE
        '
        Me.Chk_LED_HVYE.AutoEllipsis = True
        Me.Chk_LED_HVYE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_LED_HVYE.Location = New System.Drawing.Point(171, 415)
        Me.Chk_LED_HVYE.Name = "Chk_LED_HVYE"
        Me.Chk_LED_HVYE.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_LED_HVYE.Size = New System.Drawing.Size(90, 20)
        Me.Chk_LED_HVYE.TabIndex = 249
        Me.Chk_LED_HVYE.Text = " led  HVYE"
        Me.Chk_LED_HVYE.UseVisualStyleBackColor = False
        '
        'Chk_LED_WIRE
        '
        Me.Chk_LED_WIRE.AutoEllipsis = True
        Me.Chk_LED_WIRE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_LED_WIRE.Location = New System.Drawing.Point(171, 361)
        Me.Chk_LED_WIRE.Name = "Chk_LED_WIRE"
        Me.Chk_LED_WIRE.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_LED_WIRE.Size = New System.Drawing.Size(90, 20)
        Me.Chk_LED_WIRE.TabIndex = 248
        Me.Chk_LED_WIRE.Text = " led  WIRE"
        Me.Chk_LED_WIRE.UseVisualStyleBackColor = False
        '
        'Chk_LED_SES
        '
        Me.Chk_LED_SES.AutoEllipsis = True
        Me.Chk_LED_SES.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_LED_SES.Location = New System.Drawing.Point(171, 308)
        Me.Chk_LED_SES.Name = "Chk_LED_SES"
        Me.Chk_LED_SES.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_LED_SES.Size = New System.Drawing.Size(90, 20)
        Me.Chk_LED_SES.TabIndex = 247
        Me.Chk_LED_SES.Text = " led  SES"
        Me.Chk_LED_SES.UseVisualStyleBackColor = False
        '
        'Chk_ENA
        '
        Me.Chk_ENA.AutoEllipsis = True
        Me.Chk_ENA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_ENA.Location = New System.Drawing.Point(43, 465)
        Me.Chk_ENA.Name = "Chk_ENA"
        Me.Chk_ENA.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_ENA.Size = New System.Drawing.Size(90, 20)
        Me.Chk_ENA.TabIndex = 246
        Me.Chk_ENA.Text = "  enable"
        Me.Chk_ENA.UseVisualStyleBackColor = False
        '
        'Chk_REL_CNO
        '
        Me.Chk_REL_CNO.AutoEllipsis = True
        Me.Chk_REL_CNO.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_REL_CNO.Location = New System.Drawing.Point(138, 166)
        Me.Chk_REL_CNO.Name = "Chk_REL_CNO"
        Me.Chk_REL_CNO.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_REL_CNO.Size = New System.Drawing.Size(90, 20)
        Me.Chk_REL_CNO.TabIndex = 245
        Me.Chk_REL_CNO.Text = "relay  CNO"
        Me.Chk_REL_CNO.UseVisualStyleBackColor = False
        '
        'Chk_GATE
        '
        Me.Chk_GATE.AutoEllipsis = True
        Me.Chk_GATE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_GATE.Location = New System.Drawing.Point(466, 194)
        Me.Chk_GATE.Name = "Chk_GATE"
        Me.Chk_GATE.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_GATE.Size = New System.Drawing.Size(90, 20)
        Me.Chk_GATE.TabIndex = 244
        Me.Chk_GATE.Text = "  gate"
        Me.Chk_GATE.UseVisualStyleBackColor = False
        '
        'Chk_REL_SNC
        '
        Me.Chk_REL_SNC.AutoEllipsis = True
        Me.Chk_REL_SNC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_REL_SNC.Location = New System.Drawing.Point(268, 166)
        Me.Chk_REL_SNC.Name = "Chk_REL_SNC"
        Me.Chk_REL_SNC.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_REL_SNC.Size = New System.Drawing.Size(90, 20)
        Me.Chk_REL_SNC.TabIndex = 242
        Me.Chk_REL_SNC.Text = "relay  SNC"
        Me.Chk_REL_SNC.UseVisualStyleBackColor = False
        '
        'I_SES2
        '
        Me.I_SES2.AutoEllipsis = True
        Me.I_SES2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES2.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES2.ForeColor = System.Drawing.Color.Black
        Me.I_SES2.Location = New System.Drawing.Point(440, 466)
        Me.I_SES2.Name = "I_SES2"
        Me.I_SES2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES2.Size = New System.Drawing.Size(90, 20)
        Me.I_SES2.TabIndex = 239
        Me.I_SES2.Text = "safety switch"
        Me.I_SES2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlK321
        '
        Me.PnlK321.BackColor = System.Drawing.Color.White
        Me.PnlK321.Controls.Add(Me.PnlK321_1)
        Me.PnlK321.Location = New System.Drawing.Point(730, 56)
        Me.PnlK321.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlK321.Name = "PnlK321"
        Me.PnlK321.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlK321.Size = New System.Drawing.Size(420, 194)
        Me.PnlK321.TabIndex = 192
        '
        'PnlK321_1
        '
        Me.PnlK321_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlK321_1.Controls.Add(Me.CmdWriteK321)
        Me.PnlK321_1.Controls.Add(Me.CmdNow)
        Me.PnlK321_1.Controls.Add(Me.PnlK321Cmds)
        Me.PnlK321_1.Controls.Add(Me.Lb_cali)
        Me.PnlK321_1.Controls.Add(Me.Lb_serial)
        Me.PnlK321_1.Controls.Add(Me.TxtName_cali)
        Me.PnlK321_1.Controls.Add(Me.TxtDate_cali)
        Me.PnlK321_1.Controls.Add(Me.Lb_setup)
        Me.PnlK321_1.Controls.Add(Me.Lb_cali_by)
        Me.PnlK321_1.Controls.Add(Me.LbK321)
        Me.PnlK321_1.Controls.Add(Me.TxtDate_setup)
        Me.PnlK321_1.Controls.Add(Me.TxtSerial)
        Me.PnlK321_1.Controls.Add(Me.TxtName_setup)
        Me.PnlK321_1.Controls.Add(Me.Lb_setup_by)
        Me.PnlK321_1.Controls.Add(Me.Lb_unit)
        Me.PnlK321_1.Controls.Add(Me.TxtUnit)
        Me.PnlK321_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlK321_1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlK321_1.Location = New System.Drawing.Point(1, 1)
        Me.PnlK321_1.Name = "PnlK321_1"
        Me.PnlK321_1.Size = New System.Drawing.Size(418, 192)
        Me.PnlK321_1.TabIndex = 0
        '
        'PnlK321Cmds
        '
        Me.PnlK321Cmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.PnlK321Cmds.Controls.Add(Me.Txt_rev)
        Me.PnlK321Cmds.Controls.Add(Me.CmdWritePcb)
        Me.PnlK321Cmds.Controls.Add(Me.Lbnr)
        Me.PnlK321Cmds.Controls.Add(Me.Lbrev)
        Me.PnlK321Cmds.Controls.Add(Me.Txt_nr)
        Me.PnlK321Cmds.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlK321Cmds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlK321Cmds.Location = New System.Drawing.Point(0, 134)
        Me.PnlK321Cmds.Name = "PnlK321Cmds"
        Me.PnlK321Cmds.Size = New System.Drawing.Size(418, 58)
        Me.PnlK321Cmds.TabIndex = 155
        '
        'Txt_rev
        '
        Me.Txt_rev.BackColor = System.Drawing.Color.White
        Me.Txt_rev.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_rev.ForeColor = System.Drawing.Color.Black
        Me.Txt_rev.Location = New System.Drawing.Point(93, 18)
        Me.Txt_rev.Name = "Txt_rev"
        Me.Txt_rev.Size = New System.Drawing.Size(87, 23)
        Me.Txt_rev.TabIndex = 250
        Me.Txt_rev.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbnr
        '
        Me.Lbnr.BackColor = System.Drawing.Color.Transparent
        Me.Lbnr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbnr.ForeColor = System.Drawing.Color.Black
        Me.Lbnr.Location = New System.Drawing.Point(186, 18)
        Me.Lbnr.Margin = New System.Windows.Forms.Padding(3)
        Me.Lbnr.Name = "Lbnr"
        Me.Lbnr.Size = New System.Drawing.Size(60, 23)
        Me.Lbnr.TabIndex = 248
        Me.Lbnr.Text = "number"
        Me.Lbnr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbrev
        '
        Me.Lbrev.BackColor = System.Drawing.Color.Transparent
        Me.Lbrev.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbrev.ForeColor = System.Drawing.Color.Black
        Me.Lbrev.Location = New System.Drawing.Point(7, 18)
        Me.Lbrev.Margin = New System.Windows.Forms.Padding(3)
        Me.Lbrev.Name = "Lbrev"
        Me.Lbrev.Size = New System.Drawing.Size(80, 23)
        Me.Lbrev.TabIndex = 247
        Me.Lbrev.Text = "Pcb - rev"
        Me.Lbrev.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_nr
        '
        Me.Txt_nr.BackColor = System.Drawing.Color.White
        Me.Txt_nr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_nr.ForeColor = System.Drawing.Color.Black
        Me.Txt_nr.Location = New System.Drawing.Point(252, 18)
        Me.Txt_nr.Name = "Txt_nr"
        Me.Txt_nr.Size = New System.Drawing.Size(77, 23)
        Me.Txt_nr.TabIndex = 243
        Me.Txt_nr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_cali
        '
        Me.Lb_cali.BackColor = System.Drawing.Color.Transparent
        Me.Lb_cali.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_cali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_cali.ForeColor = System.Drawing.Color.Black
        Me.Lb_cali.Location = New System.Drawing.Point(7, 99)
        Me.Lb_cali.Name = "Lb_cali"
        Me.Lb_cali.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_cali.Size = New System.Drawing.Size(80, 23)
        Me.Lb_cali.TabIndex = 18
        Me.Lb_cali.Text = "Calibrated"
        Me.Lb_cali.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_serial
        '
        Me.Lb_serial.BackColor = System.Drawing.Color.Transparent
        Me.Lb_serial.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_serial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_serial.ForeColor = System.Drawing.Color.Black
        Me.Lb_serial.Location = New System.Drawing.Point(7, 39)
        Me.Lb_serial.Name = "Lb_serial"
        Me.Lb_serial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_serial.Size = New System.Drawing.Size(80, 23)
        Me.Lb_serial.TabIndex = 20
        Me.Lb_serial.Text = "Serial no"
        Me.Lb_serial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtName_cali
        '
        Me.TxtName_cali.AcceptsReturn = True
        Me.TxtName_cali.BackColor = System.Drawing.Color.White
        Me.TxtName_cali.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtName_cali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtName_cali.ForeColor = System.Drawing.Color.Black
        Me.TxtName_cali.Location = New System.Drawing.Point(252, 99)
        Me.TxtName_cali.MaxLength = 4
        Me.TxtName_cali.Name = "TxtName_cali"
        Me.TxtName_cali.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtName_cali.Size = New System.Drawing.Size(77, 23)
        Me.TxtName_cali.TabIndex = 5
        Me.TxtName_cali.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtDate_cali
        '
        Me.TxtDate_cali.AcceptsReturn = True
        Me.TxtDate_cali.BackColor = System.Drawing.Color.White
        Me.TxtDate_cali.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate_cali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDate_cali.ForeColor = System.Drawing.Color.Black
        Me.TxtDate_cali.Location = New System.Drawing.Point(93, 99)
        Me.TxtDate_cali.MaxLength = 0
        Me.TxtDate_cali.Name = "TxtDate_cali"
        Me.TxtDate_cali.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_cali.Size = New System.Drawing.Size(87, 23)
        Me.TxtDate_cali.TabIndex = 4
        Me.TxtDate_cali.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_setup
        '
        Me.Lb_setup.BackColor = System.Drawing.Color.Transparent
        Me.Lb_setup.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_setup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_setup.ForeColor = System.Drawing.Color.Black
        Me.Lb_setup.Location = New System.Drawing.Point(7, 69)
        Me.Lb_setup.Name = "Lb_setup"
        Me.Lb_setup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_setup.Size = New System.Drawing.Size(80, 23)
        Me.Lb_setup.TabIndex = 19
        Me.Lb_setup.Text = "first setup"
        Me.Lb_setup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_cali_by
        '
        Me.Lb_cali_by.BackColor = System.Drawing.Color.Transparent
        Me.Lb_cali_by.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_cali_by.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_cali_by.ForeColor = System.Drawing.Color.Black
        Me.Lb_cali_by.Location = New System.Drawing.Point(186, 99)
        Me.Lb_cali_by.Name = "Lb_cali_by"
        Me.Lb_cali_by.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_cali_by.Size = New System.Drawing.Size(60, 23)
        Me.Lb_cali_by.TabIndex = 15
        Me.Lb_cali_by.Text = "by"
        Me.Lb_cali_by.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbK321
        '
        Me.LbK321.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbK321.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbK321.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbK321.ForeColor = System.Drawing.Color.Black
        Me.LbK321.Location = New System.Drawing.Point(0, 0)
        Me.LbK321.Name = "LbK321"
        Me.LbK321.Size = New System.Drawing.Size(418, 22)
        Me.LbK321.TabIndex = 0
        Me.LbK321.Text = "TELTEFEN321 - Setup"
        Me.LbK321.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtDate_setup
        '
        Me.TxtDate_setup.AcceptsReturn = True
        Me.TxtDate_setup.BackColor = System.Drawing.Color.White
        Me.TxtDate_setup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDate_setup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDate_setup.ForeColor = System.Drawing.Color.Black
        Me.TxtDate_setup.Location = New System.Drawing.Point(93, 69)
        Me.TxtDate_setup.MaxLength = 0
        Me.TxtDate_setup.Name = "TxtDate_setup"
        Me.TxtDate_setup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtDate_setup.Size = New System.Drawing.Size(87, 23)
        Me.TxtDate_setup.TabIndex = 2
        Me.TxtDate_setup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSerial
        '
        Me.TxtSerial.AcceptsReturn = True
        Me.TxtSerial.BackColor = System.Drawing.Color.White
        Me.TxtSerial.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSerial.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSerial.ForeColor = System.Drawing.Color.Black
        Me.TxtSerial.Location = New System.Drawing.Point(93, 39)
        Me.TxtSerial.MaxLength = 0
        Me.TxtSerial.Name = "TxtSerial"
        Me.TxtSerial.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSerial.Size = New System.Drawing.Size(87, 23)
        Me.TxtSerial.TabIndex = 0
        Me.TxtSerial.Text = "100321"
        Me.TxtSerial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtName_setup
        '
        Me.TxtName_setup.AcceptsReturn = True
        Me.TxtName_setup.BackColor = System.Drawing.Color.White
        Me.TxtName_setup.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtName_setup.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtName_setup.ForeColor = System.Drawing.Color.Black
        Me.TxtName_setup.Location = New System.Drawing.Point(252, 69)
        Me.TxtName_setup.MaxLength = 4
        Me.TxtName_setup.Name = "TxtName_setup"
        Me.TxtName_setup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtName_setup.Size = New System.Drawing.Size(77, 23)
        Me.TxtName_setup.TabIndex = 3
        Me.TxtName_setup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_setup_by
        '
        Me.Lb_setup_by.BackColor = System.Drawing.Color.Transparent
        Me.Lb_setup_by.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_setup_by.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_setup_by.ForeColor = System.Drawing.Color.Black
        Me.Lb_setup_by.Location = New System.Drawing.Point(186, 69)
        Me.Lb_setup_by.Name = "Lb_setup_by"
        Me.Lb_setup_by.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_setup_by.Size = New System.Drawing.Size(60, 23)
        Me.Lb_setup_by.TabIndex = 16
        Me.Lb_setup_by.Text = "by"
        Me.Lb_setup_by.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_unit
        '
        Me.Lb_unit.BackColor = System.Drawing.Color.Transparent
        Me.Lb_unit.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_unit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_unit.ForeColor = System.Drawing.Color.Black
        Me.Lb_unit.Location = New System.Drawing.Point(186, 39)
        Me.Lb_unit.Name = "Lb_unit"
        Me.Lb_unit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_unit.Size = New System.Drawing.Size(60, 23)
        Me.Lb_unit.TabIndex = 17
        Me.Lb_unit.Text = "unit"
        Me.Lb_unit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtUnit
        '
        Me.TxtUnit.AcceptsReturn = True
        Me.TxtUnit.BackColor = System.Drawing.Color.White
        Me.TxtUnit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUnit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUnit.ForeColor = System.Drawing.Color.Black
        Me.TxtUnit.Location = New System.Drawing.Point(252, 39)
        Me.TxtUnit.MaxLength = 0
        Me.TxtUnit.Name = "TxtUnit"
        Me.TxtUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtUnit.Size = New System.Drawing.Size(77, 23)
        Me.TxtUnit.TabIndex = 1
        Me.TxtUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PnlParamCmds
        '
        Me.PnlParamCmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.PnlParamCmds.Controls.Add(Me.CmdWriteParam)
        Me.PnlParamCmds.Controls.Add(Me.CmdReset)
        Me.PnlParamCmds.Controls.Add(Me.CmdParamPrint)
        Me.PnlParamCmds.Controls.Add(Me.CmdParamFileSave)
        Me.PnlParamCmds.Controls.Add(Me.CmdParamfileOpen)
        Me.PnlParamCmds.Controls.Add(Me.CmdLoadParam)
        Me.PnlParamCmds.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlParamCmds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlParamCmds.Location = New System.Drawing.Point(0, 60)
        Me.PnlParamCmds.Name = "PnlParamCmds"
        Me.PnlParamCmds.Size = New System.Drawing.Size(418, 58)
        Me.PnlParamCmds.TabIndex = 162
        '
        'PnlParam
        '
        Me.PnlParam.BackColor = System.Drawing.Color.White
        Me.PnlParam.Controls.Add(Me.PnlParam1)
        Me.PnlParam.Location = New System.Drawing.Point(730, 517)
        Me.PnlParam.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlParam.Name = "PnlParam"
        Me.PnlParam.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlParam.Size = New System.Drawing.Size(420, 120)
        Me.PnlParam.TabIndex = 196
        '
        'PnlParam1
        '
        Me.PnlParam1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlParam1.Controls.Add(Me.LbKXW)
        Me.PnlParam1.Controls.Add(Me.PnlParamCmds)
        Me.PnlParam1.Controls.Add(Me.LbPara)
        Me.PnlParam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlParam1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlParam1.Location = New System.Drawing.Point(1, 1)
        Me.PnlParam1.Name = "PnlParam1"
        Me.PnlParam1.Size = New System.Drawing.Size(418, 118)
        Me.PnlParam1.TabIndex = 0
        '
        'LbKXW
        '
        Me.LbKXW.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LbKXW.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbKXW.Location = New System.Drawing.Point(12, 30)
        Me.LbKXW.Name = "LbKXW"
        Me.LbKXW.Size = New System.Drawing.Size(395, 22)
        Me.LbKXW.TabIndex = 163
        Me.LbKXW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPara
        '
        Me.LbPara.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbPara.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbPara.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPara.ForeColor = System.Drawing.Color.Black
        Me.LbPara.Location = New System.Drawing.Point(0, 0)
        Me.LbPara.Name = "LbPara"
        Me.LbPara.Size = New System.Drawing.Size(418, 22)
        Me.LbPara.TabIndex = 2
        Me.LbPara.Text = "KXW - Status + Parameters"
        Me.LbPara.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCali
        '
        Me.pnlCali.BackColor = System.Drawing.Color.White
        Me.pnlCali.Controls.Add(Me.pnlCali1)
        Me.pnlCali.Location = New System.Drawing.Point(730, 272)
        Me.pnlCali.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCali.Name = "pnlCali"
        Me.pnlCali.Padding = New System.Windows.Forms.Padding(1)
        Me.pnlCali.Size = New System.Drawing.Size(420, 100)
        Me.pnlCali.TabIndex = 197
        '
        'pnlCali1
        '
        Me.pnlCali1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pnlCali1.Controls.Add(Me.CmdHV_default)
        Me.pnlCali1.Controls.Add(Me.CmdHV_start)
        Me.pnlCali1.Controls.Add(Me.CmdHV_cancel)
        Me.pnlCali1.Controls.Add(Me.CmdHV_stop)
        Me.pnlCali1.Controls.Add(Me.CmdHV_OK)
        Me.pnlCali1.Controls.Add(Me.lbC_2)
        Me.pnlCali1.Controls.Add(Me.lbC_1)
        Me.pnlCali1.Controls.Add(Me.txt_new)
        Me.pnlCali1.Controls.Add(Me.lb_current)
        Me.pnlCali1.Controls.Add(Me.lbCali)
        Me.pnlCali1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCali1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlCali1.Location = New System.Drawing.Point(1, 1)
        Me.pnlCali1.Name = "pnlCali1"
        Me.pnlCali1.Size = New System.Drawing.Size(418, 98)
        Me.pnlCali1.TabIndex = 0
        '
        'lbC_2
        '
        Me.lbC_2.BackColor = System.Drawing.Color.Transparent
        Me.lbC_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbC_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbC_2.ForeColor = System.Drawing.Color.Black
        Me.lbC_2.Location = New System.Drawing.Point(143, 30)
        Me.lbC_2.Name = "lbC_2"
        Me.lbC_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbC_2.Size = New System.Drawing.Size(87, 23)
        Me.lbC_2.TabIndex = 161
        Me.lbC_2.Text = "new  [V]"
        Me.lbC_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbC_2.Visible = False
        '
        'lbC_1
        '
        Me.lbC_1.BackColor = System.Drawing.Color.Transparent
        Me.lbC_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbC_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbC_1.ForeColor = System.Drawing.Color.Black
        Me.lbC_1.Location = New System.Drawing.Point(33, 30)
        Me.lbC_1.Name = "lbC_1"
        Me.lbC_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbC_1.Size = New System.Drawing.Size(87, 23)
        Me.lbC_1.TabIndex = 160
        Me.lbC_1.Text = "voltage  [V]"
        Me.lbC_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lb_current
        '
        Me.lb_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.lb_current.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lb_current.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb_current.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb_current.ForeColor = System.Drawing.Color.Black
        Me.lb_current.Location = New System.Drawing.Point(33, 58)
        Me.lb_current.Name = "lb_current"
        Me.lb_current.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb_current.Size = New System.Drawing.Size(87, 23)
        Me.lb_current.TabIndex = 23
        Me.lb_current.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCali
        '
        Me.lbCali.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.lbCali.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbCali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCali.Location = New System.Drawing.Point(0, 0)
        Me.lbCali.Name = "lbCali"
        Me.lbCali.Size = New System.Drawing.Size(418, 22)
        Me.lbCali.TabIndex = 2
        Me.lbCali.Text = "High Voltage - Calibration"
        Me.lbCali.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSpark
        '
        Me.PnlSpark.BackColor = System.Drawing.Color.White
        Me.PnlSpark.Controls.Add(Me.PnlSpark1)
        Me.PnlSpark.Location = New System.Drawing.Point(730, 394)
        Me.PnlSpark.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlSpark.Name = "PnlSpark"
        Me.PnlSpark.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSpark.Size = New System.Drawing.Size(420, 100)
        Me.PnlSpark.TabIndex = 198
        '
        'PnlSpark1
        '
        Me.PnlSpark1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlSpark1.Controls.Add(Me.Cmd_Spark)
        Me.PnlSpark1.Controls.Add(Me.CmdS_cancel)
        Me.PnlSpark1.Controls.Add(Me.Lbs_setpoint)
        Me.PnlSpark1.Controls.Add(Me.Lbs_energy1)
        Me.PnlSpark1.Controls.Add(Me.Cbo_energy)
        Me.PnlSpark1.Controls.Add(Me.Cmd_Start)
        Me.PnlSpark1.Controls.Add(Me.Lbs_setpoint1)
        Me.PnlSpark1.Controls.Add(Me.Lbs_percent_time1)
        Me.PnlSpark1.Controls.Add(Me.Lbs_percent_time)
        Me.PnlSpark1.Controls.Add(Me.LbSpark)
        Me.PnlSpark1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSpark1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSpark1.Location = New System.Drawing.Point(1, 1)
        Me.PnlSpark1.Name = "PnlSpark1"
        Me.PnlSpark1.Size = New System.Drawing.Size(418, 98)
        Me.PnlSpark1.TabIndex = 0
        '
        'Lbs_setpoint
        '
        Me.Lbs_setpoint.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbs_setpoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbs_setpoint.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbs_setpoint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbs_setpoint.ForeColor = System.Drawing.Color.Black
        Me.Lbs_setpoint.Location = New System.Drawing.Point(143, 58)
        Me.Lbs_setpoint.Name = "Lbs_setpoint"
        Me.Lbs_setpoint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbs_setpoint.Size = New System.Drawing.Size(87, 23)
        Me.Lbs_setpoint.TabIndex = 168
        Me.Lbs_setpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbs_energy1
        '
        Me.Lbs_energy1.BackColor = System.Drawing.Color.Transparent
        Me.Lbs_energy1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbs_energy1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbs_energy1.ForeColor = System.Drawing.Color.Black
        Me.Lbs_energy1.Location = New System.Drawing.Point(253, 30)
        Me.Lbs_energy1.Name = "Lbs_energy1"
        Me.Lbs_energy1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbs_energy1.Size = New System.Drawing.Size(87, 23)
        Me.Lbs_energy1.TabIndex = 167
        Me.Lbs_energy1.Text = "energy  [J]"
        Me.Lbs_energy1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbs_setpoint1
        '
        Me.Lbs_setpoint1.BackColor = System.Drawing.Color.Transparent
        Me.Lbs_setpoint1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbs_setpoint1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbs_setpoint1.ForeColor = System.Drawing.Color.Black
        Me.Lbs_setpoint1.Location = New System.Drawing.Point(143, 30)
        Me.Lbs_setpoint1.Name = "Lbs_setpoint1"
        Me.Lbs_setpoint1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbs_setpoint1.Size = New System.Drawing.Size(87, 23)
        Me.Lbs_setpoint1.TabIndex = 161
        Me.Lbs_setpoint1.Text = "setpoint  [V]"
        Me.Lbs_setpoint1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbs_percent_time1
        '
        Me.Lbs_percent_time1.BackColor = System.Drawing.Color.Transparent
        Me.Lbs_percent_time1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbs_percent_time1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbs_percent_time1.ForeColor = System.Drawing.Color.Black
        Me.Lbs_percent_time1.Location = New System.Drawing.Point(33, 30)
        Me.Lbs_percent_time1.Name = "Lbs_percent_time1"
        Me.Lbs_percent_time1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbs_percent_time1.Size = New System.Drawing.Size(87, 23)
        Me.Lbs_percent_time1.TabIndex = 160
        Me.Lbs_percent_time1.Text = "percent  [%]"
        Me.Lbs_percent_time1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbs_percent_time1.Visible = False
        '
        'Lbs_percent_time
        '
        Me.Lbs_percent_time.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lbs_percent_time.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbs_percent_time.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbs_percent_time.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbs_percent_time.ForeColor = System.Drawing.Color.Black
        Me.Lbs_percent_time.Location = New System.Drawing.Point(33, 58)
        Me.Lbs_percent_time.Name = "Lbs_percent_time"
        Me.Lbs_percent_time.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbs_percent_time.Size = New System.Drawing.Size(87, 23)
        Me.Lbs_percent_time.TabIndex = 23
        Me.Lbs_percent_time.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbs_percent_time.Visible = False
        '
        'LbSpark
        '
        Me.LbSpark.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbSpark.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbSpark.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSpark.Location = New System.Drawing.Point(0, 0)
        Me.LbSpark.Name = "LbSpark"
        Me.LbSpark.Size = New System.Drawing.Size(418, 22)
        Me.LbSpark.TabIndex = 2
        Me.LbSpark.Text = "Check  Spark"
        Me.LbSpark.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Chk_LED_FAIL
        '
        Me.Chk_LED_FAIL.AutoEllipsis = True
        Me.Chk_LED_FAIL.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_LED_FAIL.Location = New System.Drawing.Point(171, 523)
        Me.Chk_LED_FAIL.Name = "Chk_LED_FAIL"
        Me.Chk_LED_FAIL.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_LED_FAIL.Size = New System.Drawing.Size(90, 20)
        Me.Chk_LED_FAIL.TabIndex = 258
        Me.Chk_LED_FAIL.Text = " led  FAIL"
        Me.Chk_LED_FAIL.UseVisualStyleBackColor = False
        '
        'C_KXW
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1162, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlSpark)
        Me.Controls.Add(Me.pnlCali)
        Me.Controls.Add(Me.PnlIO)
        Me.Controls.Add(Me.PnlParam)
        Me.Controls.Add(Me.PnlK321)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.Trigger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(151, 119)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "C_KXW"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlIO.ResumeLayout(False)
        Me.PnlK321.ResumeLayout(False)
        Me.PnlK321_1.ResumeLayout(False)
        Me.PnlK321_1.PerformLayout()
        Me.PnlK321Cmds.ResumeLayout(False)
        Me.PnlK321Cmds.PerformLayout()
        Me.PnlParamCmds.ResumeLayout(False)
        Me.PnlParam.ResumeLayout(False)
        Me.PnlParam1.ResumeLayout(False)
        Me.pnlCali.ResumeLayout(False)
        Me.pnlCali1.ResumeLayout(False)
        Me.pnlCali1.PerformLayout()
        Me.PnlSpark.ResumeLayout(False)
        Me.PnlSpark1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
