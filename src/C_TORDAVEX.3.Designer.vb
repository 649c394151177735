Partial Class C_TORDAVEX
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_TORDAVEX))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdNow = New System.Windows.Forms.Button
        Me.ComIcon = New System.Windows.Forms.PictureBox
        Me.CmdReset = New System.Windows.Forms.Button
        Me.CmdParamPrint = New System.Windows.Forms.Button
        Me.CmdParamFileSave = New System.Windows.Forms.Button
        Me.CmdParamfileOpen = New System.Windows.Forms.Button
        Me.CmdLoadParam = New System.Windows.Forms.Button
        Me.CmdWriteParam = New System.Windows.Forms.Button
        Me.CmdWritePcb = New System.Windows.Forms.Button
        Me.Txt_B = New System.Windows.Forms.TextBox
        Me.Txt_A = New System.Windows.Forms.TextBox
        Me.CmdWriteTELTEFEN = New System.Windows.Forms.Button
        Me.LbAddress = New System.Windows.Forms.Label
        Me.LbErr = New System.Windows.Forms.Label
        Me.CmdLVcali_save = New System.Windows.Forms.Button
        Me.TxtDAC = New System.Windows.Forms.TextBox
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlIO = New System.Windows.Forms.Panel
        Me.PnlIO1 = New System.Windows.Forms.Panel
        Me.Pnl_TEMP = New System.Windows.Forms.Panel
        Me.Chk_TEMP = New System.Windows.Forms.CheckBox
        Me.Lb20 = New System.Windows.Forms.Label
        Me.Pnl_IGAS = New System.Windows.Forms.Panel
        Me.Chk_IGAS = New System.Windows.Forms.CheckBox
        Me.Lb19 = New System.Windows.Forms.Label
        Me.Pnl_AIR = New System.Windows.Forms.Panel
        Me.Chk_AIR = New System.Windows.Forms.CheckBox
        Me.Lb18 = New System.Windows.Forms.Label
        Me.Pnl_PUMP = New System.Windows.Forms.Panel
        Me.Chk_PUMP = New System.Windows.Forms.CheckBox
        Me.Lb17 = New System.Windows.Forms.Label
        Me.Pnl_VAC = New System.Windows.Forms.Panel
        Me.Chk_VAC = New System.Windows.Forms.CheckBox
        Me.Lb16 = New System.Windows.Forms.Label
        Me.Pnl_MIX = New System.Windows.Forms.Panel
        Me.Chk_MIX = New System.Windows.Forms.CheckBox
        Me.Lb15 = New System.Windows.Forms.Label
        Me.Pnl_EV = New System.Windows.Forms.Panel
        Me.Chk_EV = New System.Windows.Forms.CheckBox
        Me.Lb14 = New System.Windows.Forms.Label
        Me.Pnl_MZ = New System.Windows.Forms.Panel
        Me.Chk_MZ = New System.Windows.Forms.CheckBox
        Me.Lb13 = New System.Windows.Forms.Label
        Me.Pnl_AV_SUC = New System.Windows.Forms.Panel
        Me.Lb12c = New System.Windows.Forms.Label
        Me.Lb12 = New System.Windows.Forms.Label
        Me.Pnl_AV = New System.Windows.Forms.Panel
        Me.Chk_AV = New System.Windows.Forms.CheckBox
        Me.Lb11 = New System.Windows.Forms.Label
        Me.Pnl_ZG = New System.Windows.Forms.Panel
        Me.Chk_ZG = New System.Windows.Forms.CheckBox
        Me.Lb10 = New System.Windows.Forms.Label
        Me.Pnl_I_SES = New System.Windows.Forms.Panel
        Me.Lb9 = New System.Windows.Forms.Label
        Me.LbI_8 = New System.Windows.Forms.Label
        Me.LedOff_I_SES = New System.Windows.Forms.PictureBox
        Me.LedOn_I_SES = New System.Windows.Forms.PictureBox
        Me.Pnl_FB_ZG = New System.Windows.Forms.Panel
        Me.Lb8 = New System.Windows.Forms.Label
        Me.LedOff_FB_ZG = New System.Windows.Forms.PictureBox
        Me.LbI_2 = New System.Windows.Forms.Label
        Me.LedOn_FB_ZG = New System.Windows.Forms.PictureBox
        Me.Pnl_RELAY = New System.Windows.Forms.Panel
        Me.Chk_Relay = New System.Windows.Forms.CheckBox
        Me.Lb2 = New System.Windows.Forms.Label
        Me.Pnl_FB_IO = New System.Windows.Forms.Panel
        Me.Lb1 = New System.Windows.Forms.Label
        Me.LedOff_FB_IO = New System.Windows.Forms.PictureBox
        Me.LbI_1 = New System.Windows.Forms.Label
        Me.LedOn_FB_IO = New System.Windows.Forms.PictureBox
        Me.Pnl_FB_RIGHT = New System.Windows.Forms.Panel
        Me.LbI_3 = New System.Windows.Forms.Label
        Me.Lb7 = New System.Windows.Forms.Label
        Me.LedOff_FB_RIGHT = New System.Windows.Forms.PictureBox
        Me.LedOn_FB_RIGHT = New System.Windows.Forms.PictureBox
        Me.Pnl_FB_LEFT = New System.Windows.Forms.Panel
        Me.Lb6 = New System.Windows.Forms.Label
        Me.LbI_4 = New System.Windows.Forms.Label
        Me.LedOff_FB_LEFT = New System.Windows.Forms.PictureBox
        Me.LedOn_FB_LEFT = New System.Windows.Forms.PictureBox
        Me.Pnl_BU3 = New System.Windows.Forms.Panel
        Me.Lb5 = New System.Windows.Forms.Label
        Me.LedOff_BU3 = New System.Windows.Forms.PictureBox
        Me.LbI_5 = New System.Windows.Forms.Label
        Me.LedOn_BU3 = New System.Windows.Forms.PictureBox
        Me.Pnl_BU1 = New System.Windows.Forms.Panel
        Me.Lb4 = New System.Windows.Forms.Label
        Me.LbI_6 = New System.Windows.Forms.Label
        Me.LedOff_BU1 = New System.Windows.Forms.PictureBox
        Me.LedOn_BU1 = New System.Windows.Forms.PictureBox
        Me.PnlPic = New System.Windows.Forms.Panel
        Me.PicIO = New System.Windows.Forms.PictureBox
        Me.Pnl_BU2 = New System.Windows.Forms.Panel
        Me.LedOff_BU2 = New System.Windows.Forms.PictureBox
        Me.Lb3 = New System.Windows.Forms.Label
        Me.LbI_7 = New System.Windows.Forms.Label
        Me.LedOn_BU2 = New System.Windows.Forms.PictureBox
        Me.LbIO = New System.Windows.Forms.Label
        Me.PnlTELTEFEN = New System.Windows.Forms.Panel
        Me.PnlTELTEFEN1 = New System.Windows.Forms.Panel
        Me.PnlTELTEFENCmds = New System.Windows.Forms.Panel
        Me.Txt_rev = New System.Windows.Forms.TextBox
        Me.Lbnr = New System.Windows.Forms.Label
        Me.Lbrev = New System.Windows.Forms.Label
        Me.Txt_nr = New System.Windows.Forms.TextBox
        Me.Lb_cali = New System.Windows.Forms.Label
        Me.Lb_serial = New System.Windows.Forms.Label
        Me.TxtName_cali = New System.Windows.Forms.TextBox
        Me.TxtDate_cali = New System.Windows.Forms.TextBox
        Me.Lb_setup = New System.Windows.Forms.Label
        Me.Lb_cali_by = New System.Windows.Forms.Label
        Me.LbTELTEFEN = New System.Windows.Forms.Label
        Me.TxtDate_setup = New System.Windows.Forms.TextBox
        Me.TxtSerial = New System.Windows.Forms.TextBox
        Me.TxtName_setup = New System.Windows.Forms.TextBox
        Me.Lb_setup_by = New System.Windows.Forms.Label
        Me.Lb_unit = New System.Windows.Forms.Label
        Me.TxtUnit = New System.Windows.Forms.TextBox
        Me.PnlParamCmds = New System.Windows.Forms.Panel
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.PnlParam = New System.Windows.Forms.Panel
        Me.PnlParam1 = New System.Windows.Forms.Panel
        Me.LbTORDAVEX = New System.Windows.Forms.Label
        Me.LbPara = New System.Windows.Forms.Label
        Me.PnlCaliRTD = New System.Windows.Forms.Panel
        Me.PnlCaliRTD1 = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LbRTD = New System.Windows.Forms.Label
        Me.LbB = New System.Windows.Forms.Label
        Me.LbA = New System.Windows.Forms.Label
        Me.LbC = New System.Windows.Forms.Label
        Me.Cali_RTD = New System.Windows.Forms.Button
        Me.Lb_RTD = New System.Windows.Forms.Label
        Me.LbCali = New System.Windows.Forms.Label
        Me.CmdDAC = New System.Windows.Forms.Button
        Me.PnlDAC = New System.Windows.Forms.Panel
        Me.PnlDAC1 = New System.Windows.Forms.Panel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LbDAC2 = New System.Windows.Forms.Label
        Me.LbDAC1 = New System.Windows.Forms.Label
        Me.PnlSRAM = New System.Windows.Forms.Panel
        Me.PnlSRAM1 = New System.Windows.Forms.Panel
        Me.TxtUpTo = New System.Windows.Forms.TextBox
        Me.LbS3 = New System.Windows.Forms.Label
        Me.LbS2 = New System.Windows.Forms.Label
        Me.LbS1 = New System.Windows.Forms.Label
        Me.CmdSRAM = New System.Windows.Forms.Button
        Me.LbLVB_adc = New System.Windows.Forms.Label
        Me.LbLVA_adc = New System.Windows.Forms.Label
        Me.LbCnt = New System.Windows.Forms.Label
        Me.LbLVB_Px = New System.Windows.Forms.Label
        Me.LbLVA_Px = New System.Windows.Forms.Label
        Me.PnlLVcali = New System.Windows.Forms.Panel
        Me.PnlLVcali1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LbLVB = New System.Windows.Forms.Label
        Me.LbLVA = New System.Windows.Forms.Label
        Me.LbLV5 = New System.Windows.Forms.Label
        Me.LbLVB_sens_impulse = New System.Windows.Forms.Label
        Me.LbLVA_sens_impulse = New System.Windows.Forms.Label
        Me.LbLV4 = New System.Windows.Forms.Label
        Me.LbLVB_gain = New System.Windows.Forms.Label
        Me.LbLVA_gain = New System.Windows.Forms.Label
        Me.LbLV2 = New System.Windows.Forms.Label
        Me.LbLV1 = New System.Windows.Forms.Label
        Me.LbLV3 = New System.Windows.Forms.Label
        Me.LbLVB_offset = New System.Windows.Forms.Label
        Me.LbLVA_offset = New System.Windows.Forms.Label
        Me.CmdLVcali_start = New System.Windows.Forms.Button
        Me.LbLVcali = New System.Windows.Forms.Label
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        Me.PnlIO.SuspendLayout()
        Me.PnlIO1.SuspendLayout()
        Me.Pnl_TEMP.SuspendLayout()
        Me.Pnl_IGAS.SuspendLayout()
        Me.Pnl_AIR.SuspendLayout()
        Me.Pnl_PUMP.SuspendLayout()
        Me.Pnl_VAC.SuspendLayout()
        Me.Pnl_MIX.SuspendLayout()
        Me.Pnl_EV.SuspendLayout()
        Me.Pnl_MZ.SuspendLayout()
        Me.Pnl_AV_SUC.SuspendLayout()
        Me.Pnl_AV.SuspendLayout()
        Me.Pnl_ZG.SuspendLayout()
        Me.Pnl_I_SES.SuspendLayout()
        CType(Me.LedOff_I_SES, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_I_SES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_FB_ZG.SuspendLayout()
        CType(Me.LedOff_FB_ZG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_FB_ZG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_RELAY.SuspendLayout()
        Me.Pnl_FB_IO.SuspendLayout()
        CType(Me.LedOff_FB_IO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_FB_IO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_FB_RIGHT.SuspendLayout()
        CType(Me.LedOff_FB_RIGHT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_FB_RIGHT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_FB_LEFT.SuspendLayout()
        CType(Me.LedOff_FB_LEFT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_FB_LEFT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_BU3.SuspendLayout()
        CType(Me.LedOff_BU3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_BU3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_BU1.SuspendLayout()
        CType(Me.LedOff_BU1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_BU1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPic.SuspendLayout()
        CType(Me.PicIO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl_BU2.SuspendLayout()
        CType(Me.LedOff_BU2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn_BU2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTELTEFEN.SuspendLayout()
        Me.PnlTELTEFEN1.SuspendLayout()
        Me.PnlTELTEFENCmds.SuspendLayout()
        Me.PnlParamCmds.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlParam.SuspendLayout()
        Me.PnlParam1.SuspendLayout()
        Me.PnlCaliRTD.SuspendLayout()
        Me.PnlCaliRTD1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDAC.SuspendLayout()
        Me.PnlDAC1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSRAM.SuspendLayout()
        Me.PnlSRAM1.SuspendLayout()
        Me.PnlLVcali.SuspendLayout()
        Me.PnlLVcali1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ComIcon
        '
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
        Me.ToolTip1.SetToolTip(Me.CmdReset, " reset TORDAVEX ")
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
        'Txt_B
        '
        Me.Txt_B.AcceptsReturn = True
        Me.Txt_B.BackColor = System.Drawing.Color.White
        Me.Txt_B.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_B.Enabled = False
        Me.Txt_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_B.ForeColor = System.Drawing.Color.Black
        Me.Txt_B.Location = New System.Drawing.Point(484, 53)
        Me.Txt_B.MaxLength = 0
        Me.Txt_B.Name = "Txt_B"
        Me.Txt_B.Size = New System.Drawing.Size(87, 23)
        Me.Txt_B.TabIndex = 164
        Me.Txt_B.Text = "?"
        Me.Txt_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_B, " calibrate to ... ")
        Me.Txt_B.Visible = False
        '
        'Txt_A
        '
        Me.Txt_A.AcceptsReturn = True
        Me.Txt_A.BackColor = System.Drawing.Color.White
        Me.Txt_A.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_A.Enabled = False
        Me.Txt_A.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_A.ForeColor = System.Drawing.Color.Black
        Me.Txt_A.Location = New System.Drawing.Point(384, 53)
        Me.Txt_A.MaxLength = 0
        Me.Txt_A.Name = "Txt_A"
        Me.Txt_A.Size = New System.Drawing.Size(87, 23)
        Me.Txt_A.TabIndex = 151
        Me.Txt_A.Text = "?"
        Me.Txt_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.Txt_A, " calibrate to ... ")
        Me.Txt_A.Visible = False
        '
        'CmdWriteTELTEFEN
        '
        Me.CmdWriteTELTEFEN.BackColor = System.Drawing.Color.Transparent
        Me.CmdWriteTELTEFEN.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdWriteTELTEFEN.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdWriteTELTEFEN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CmdWriteTELTEFEN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.CmdWriteTELTEFEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdWriteTELTEFEN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdWriteTELTEFEN.ForeColor = System.Drawing.Color.Black
        Me.CmdWriteTELTEFEN.Image = CType(resources.GetObject("CmdWriteTELTEFEN.Image"), System.Drawing.Image)
        Me.CmdWriteTELTEFEN.Location = New System.Drawing.Point(345, 30)
        Me.CmdWriteTELTEFEN.Name = "CmdWriteTELTEFEN"
        Me.CmdWriteTELTEFEN.Size = New System.Drawing.Size(62, 42)
        Me.CmdWriteTELTEFEN.TabIndex = 250
        Me.ToolTip1.SetToolTip(Me.CmdWriteTELTEFEN, " write to CPU ")
        Me.CmdWriteTELTEFEN.UseVisualStyleBackColor = False
        Me.CmdWriteTELTEFEN.Visible = False
        '
        'LbAddress
        '
        Me.LbAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbAddress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbAddress.ForeColor = System.Drawing.Color.Black
        Me.LbAddress.Location = New System.Drawing.Point(20, 53)
        Me.LbAddress.Name = "LbAddress"
        Me.LbAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbAddress.Size = New System.Drawing.Size(87, 23)
        Me.LbAddress.TabIndex = 208
        Me.LbAddress.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LbAddress, " address ")
        '
        'LbErr
        '
        Me.LbErr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbErr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbErr.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbErr.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbErr.ForeColor = System.Drawing.Color.Black
        Me.LbErr.Location = New System.Drawing.Point(20, 83)
        Me.LbErr.Name = "LbErr"
        Me.LbErr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbErr.Size = New System.Drawing.Size(87, 23)
        Me.LbErr.TabIndex = 209
        Me.LbErr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LbErr, " data ")
        '
        'CmdLVcali_save
        '
        Me.CmdLVcali_save.BackColor = System.Drawing.Color.Transparent
        Me.CmdLVcali_save.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdLVcali_save.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdLVcali_save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.CmdLVcali_save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.CmdLVcali_save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdLVcali_save.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdLVcali_save.ForeColor = System.Drawing.Color.Black
        Me.CmdLVcali_save.Image = CType(resources.GetObject("CmdLVcali_save.Image"), System.Drawing.Image)
        Me.CmdLVcali_save.Location = New System.Drawing.Point(609, 156)
        Me.CmdLVcali_save.Name = "CmdLVcali_save"
        Me.CmdLVcali_save.Size = New System.Drawing.Size(62, 42)
        Me.CmdLVcali_save.TabIndex = 251
        Me.ToolTip1.SetToolTip(Me.CmdLVcali_save, " write to CPU ")
        Me.CmdLVcali_save.UseVisualStyleBackColor = False
        Me.CmdLVcali_save.Visible = False
        '
        'TxtDAC
        '
        Me.TxtDAC.AcceptsReturn = True
        Me.TxtDAC.BackColor = System.Drawing.Color.White
        Me.TxtDAC.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtDAC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDAC.ForeColor = System.Drawing.Color.Black
        Me.TxtDAC.Location = New System.Drawing.Point(20, 82)
        Me.TxtDAC.MaxLength = 0
        Me.TxtDAC.Name = "TxtDAC"
        Me.TxtDAC.Size = New System.Drawing.Size(87, 23)
        Me.TxtDAC.TabIndex = 200
        Me.TxtDAC.Text = "?"
        Me.TxtDAC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.LbMe.Text = "TORDAVEX"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlIO
        '
        Me.PnlIO.BackColor = System.Drawing.Color.White
        Me.PnlIO.Controls.Add(Me.PnlIO1)
        Me.PnlIO.Location = New System.Drawing.Point(15, 55)
        Me.PnlIO.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlIO.Name = "PnlIO"
        Me.PnlIO.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlIO.Size = New System.Drawing.Size(358, 661)
        Me.PnlIO.TabIndex = 194
        '
        'PnlIO1
        '
        Me.PnlIO1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlIO1.Controls.Add(Me.Pnl_TEMP)
        Me.PnlIO1.Controls.Add(Me.Pnl_IGAS)
        Me.PnlIO1.Controls.Add(Me.Pnl_AIR)
        Me.PnlIO1.Controls.Add(Me.Pnl_PUMP)
        Me.PnlIO1.Controls.Add(Me.Pnl_VAC)
        Me.PnlIO1.Controls.Add(Me.Pnl_MIX)
        Me.PnlIO1.Controls.Add(Me.Pnl_EV)
        Me.PnlIO1.Controls.Add(Me.Pnl_MZ)
        Me.PnlIO1.Controls.Add(Me.Pnl_AV_SUC)
        Me.PnlIO1.Controls.Add(Me.Pnl_AV)
        Me.PnlIO1.Controls.Add(Me.Pnl_ZG)
        Me.PnlIO1.Controls.Add(Me.Pnl_I_SES)
        Me.PnlIO1.Controls.Add(Me.Pnl_FB_ZG)
        Me.PnlIO1.Controls.Add(Me.Pnl_RELAY)
        Me.PnlIO1.Controls.Add(Me.Pnl_FB_IO)
        Me.PnlIO1.Controls.Add(Me.Pnl_FB_RIGHT)
        Me.PnlIO1.Controls.Add(Me.Pnl_FB_LEFT)
        Me.PnlIO1.Controls.Add(Me.Pnl_BU3)
        Me.PnlIO1.Controls.Add(Me.Pnl_BU1)
        Me.PnlIO1.Controls.Add(Me.PnlPic)
        Me.PnlIO1.Controls.Add(Me.Pnl_BU2)
        Me.PnlIO1.Controls.Add(Me.LbIO)
        Me.PnlIO1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlIO1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlIO1.Location = New System.Drawing.Point(1, 1)
        Me.PnlIO1.Name = "PnlIO1"
        Me.PnlIO1.Size = New System.Drawing.Size(356, 659)
        Me.PnlIO1.TabIndex = 0
        '
        'Pnl_TEMP
        '
        Me.Pnl_TEMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_TEMP.Controls.Add(Me.Chk_TEMP)
        Me.Pnl_TEMP.Controls.Add(Me.Lb20)
        Me.Pnl_TEMP.Location = New System.Drawing.Point(96, 620)
        Me.Pnl_TEMP.Name = "Pnl_TEMP"
        Me.Pnl_TEMP.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_TEMP.TabIndex = 257
        '
        'Chk_TEMP
        '
        Me.Chk_TEMP.BackColor = System.Drawing.Color.Transparent
        Me.Chk_TEMP.Location = New System.Drawing.Point(7, 2)
        Me.Chk_TEMP.Name = "Chk_TEMP"
        Me.Chk_TEMP.Size = New System.Drawing.Size(90, 20)
        Me.Chk_TEMP.TabIndex = 199
        Me.Chk_TEMP.Text = "  O_TEMP"
        Me.Chk_TEMP.UseVisualStyleBackColor = False
        '
        'Lb20
        '
        Me.Lb20.BackColor = System.Drawing.Color.Transparent
        Me.Lb20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb20.ForeColor = System.Drawing.Color.Black
        Me.Lb20.Location = New System.Drawing.Point(99, 1)
        Me.Lb20.Name = "Lb20"
        Me.Lb20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb20.Size = New System.Drawing.Size(138, 21)
        Me.Lb20.TabIndex = 22
        Me.Lb20.Text = "cooling"
        Me.Lb20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_IGAS
        '
        Me.Pnl_IGAS.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_IGAS.Controls.Add(Me.Chk_IGAS)
        Me.Pnl_IGAS.Controls.Add(Me.Lb19)
        Me.Pnl_IGAS.Location = New System.Drawing.Point(96, 590)
        Me.Pnl_IGAS.Name = "Pnl_IGAS"
        Me.Pnl_IGAS.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_IGAS.TabIndex = 256
        '
        'Chk_IGAS
        '
        Me.Chk_IGAS.BackColor = System.Drawing.Color.Transparent
        Me.Chk_IGAS.Location = New System.Drawing.Point(7, 2)
        Me.Chk_IGAS.Name = "Chk_IGAS"
        Me.Chk_IGAS.Size = New System.Drawing.Size(90, 20)
        Me.Chk_IGAS.TabIndex = 199
        Me.Chk_IGAS.Text = "  O_IGAS"
        Me.Chk_IGAS.UseVisualStyleBackColor = False
        '
        'Lb19
        '
        Me.Lb19.BackColor = System.Drawing.Color.Transparent
        Me.Lb19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb19.ForeColor = System.Drawing.Color.Black
        Me.Lb19.Location = New System.Drawing.Point(99, 1)
        Me.Lb19.Name = "Lb19"
        Me.Lb19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb19.Size = New System.Drawing.Size(138, 21)
        Me.Lb19.TabIndex = 23
        Me.Lb19.Text = "inert gas"
        Me.Lb19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_AIR
        '
        Me.Pnl_AIR.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_AIR.Controls.Add(Me.Chk_AIR)
        Me.Pnl_AIR.Controls.Add(Me.Lb18)
        Me.Pnl_AIR.Location = New System.Drawing.Point(96, 560)
        Me.Pnl_AIR.Name = "Pnl_AIR"
        Me.Pnl_AIR.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_AIR.TabIndex = 255
        '
        'Chk_AIR
        '
        Me.Chk_AIR.BackColor = System.Drawing.Color.Transparent
        Me.Chk_AIR.Location = New System.Drawing.Point(7, 2)
        Me.Chk_AIR.Name = "Chk_AIR"
        Me.Chk_AIR.Size = New System.Drawing.Size(90, 20)
        Me.Chk_AIR.TabIndex = 199
        Me.Chk_AIR.Text = "  O_AIR"
        Me.Chk_AIR.UseVisualStyleBackColor = False
        '
        'Lb18
        '
        Me.Lb18.BackColor = System.Drawing.Color.Transparent
        Me.Lb18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb18.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb18.ForeColor = System.Drawing.Color.Black
        Me.Lb18.Location = New System.Drawing.Point(99, 1)
        Me.Lb18.Name = "Lb18"
        Me.Lb18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb18.Size = New System.Drawing.Size(138, 21)
        Me.Lb18.TabIndex = 24
        Me.Lb18.Text = "air for flush"
        Me.Lb18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_PUMP
        '
        Me.Pnl_PUMP.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_PUMP.Controls.Add(Me.Chk_PUMP)
        Me.Pnl_PUMP.Controls.Add(Me.Lb17)
        Me.Pnl_PUMP.Location = New System.Drawing.Point(96, 530)
        Me.Pnl_PUMP.Name = "Pnl_PUMP"
        Me.Pnl_PUMP.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_PUMP.TabIndex = 254
        '
        'Chk_PUMP
        '
        Me.Chk_PUMP.BackColor = System.Drawing.Color.Transparent
        Me.Chk_PUMP.Location = New System.Drawing.Point(7, 2)
        Me.Chk_PUMP.Name = "Chk_PUMP"
        Me.Chk_PUMP.Size = New System.Drawing.Size(90, 20)
        Me.Chk_PUMP.TabIndex = 199
        Me.Chk_PUMP.Text = "  O_PUMP"
        Me.Chk_PUMP.UseVisualStyleBackColor = False
        '
        'Lb17
        '
        Me.Lb17.BackColor = System.Drawing.Color.Transparent
        Me.Lb17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb17.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb17.ForeColor = System.Drawing.Color.Black
        Me.Lb17.Location = New System.Drawing.Point(99, 1)
        Me.Lb17.Name = "Lb17"
        Me.Lb17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb17.Size = New System.Drawing.Size(138, 21)
        Me.Lb17.TabIndex = 25
        Me.Lb17.Text = "vacuum-pump"
        Me.Lb17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_VAC
        '
        Me.Pnl_VAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_VAC.Controls.Add(Me.Chk_VAC)
        Me.Pnl_VAC.Controls.Add(Me.Lb16)
        Me.Pnl_VAC.Location = New System.Drawing.Point(96, 500)
        Me.Pnl_VAC.Name = "Pnl_VAC"
        Me.Pnl_VAC.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_VAC.TabIndex = 253
        '
        'Chk_VAC
        '
        Me.Chk_VAC.BackColor = System.Drawing.Color.Transparent
        Me.Chk_VAC.Location = New System.Drawing.Point(7, 2)
        Me.Chk_VAC.Name = "Chk_VAC"
        Me.Chk_VAC.Size = New System.Drawing.Size(90, 20)
        Me.Chk_VAC.TabIndex = 199
        Me.Chk_VAC.Text = "  O_VAC"
        Me.Chk_VAC.UseVisualStyleBackColor = False
        '
        'Lb16
        '
        Me.Lb16.BackColor = System.Drawing.Color.Transparent
        Me.Lb16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb16.ForeColor = System.Drawing.Color.Black
        Me.Lb16.Location = New System.Drawing.Point(99, 1)
        Me.Lb16.Name = "Lb16"
        Me.Lb16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb16.Size = New System.Drawing.Size(138, 21)
        Me.Lb16.TabIndex = 26
        Me.Lb16.Text = "vacuum"
        Me.Lb16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_MIX
        '
        Me.Pnl_MIX.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_MIX.Controls.Add(Me.Chk_MIX)
        Me.Pnl_MIX.Controls.Add(Me.Lb15)
        Me.Pnl_MIX.Location = New System.Drawing.Point(96, 470)
        Me.Pnl_MIX.Name = "Pnl_MIX"
        Me.Pnl_MIX.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_MIX.TabIndex = 252
        '
        'Chk_MIX
        '
        Me.Chk_MIX.BackColor = System.Drawing.Color.Transparent
        Me.Chk_MIX.Location = New System.Drawing.Point(7, 2)
        Me.Chk_MIX.Name = "Chk_MIX"
        Me.Chk_MIX.Size = New System.Drawing.Size(90, 20)
        Me.Chk_MIX.TabIndex = 199
        Me.Chk_MIX.Text = "  O_MIX"
        Me.Chk_MIX.UseVisualStyleBackColor = False
        '
        'Lb15
        '
        Me.Lb15.BackColor = System.Drawing.Color.Transparent
        Me.Lb15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb15.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb15.ForeColor = System.Drawing.Color.Black
        Me.Lb15.Location = New System.Drawing.Point(99, 1)
        Me.Lb15.Name = "Lb15"
        Me.Lb15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb15.Size = New System.Drawing.Size(138, 21)
        Me.Lb15.TabIndex = 27
        Me.Lb15.Text = "gas mixture"
        Me.Lb15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_EV
        '
        Me.Pnl_EV.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_EV.Controls.Add(Me.Chk_EV)
        Me.Pnl_EV.Controls.Add(Me.Lb14)
        Me.Pnl_EV.Location = New System.Drawing.Point(96, 440)
        Me.Pnl_EV.Name = "Pnl_EV"
        Me.Pnl_EV.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_EV.TabIndex = 251
        '
        'Chk_EV
        '
        Me.Chk_EV.BackColor = System.Drawing.Color.Transparent
        Me.Chk_EV.Location = New System.Drawing.Point(7, 2)
        Me.Chk_EV.Name = "Chk_EV"
        Me.Chk_EV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_EV.TabIndex = 199
        Me.Chk_EV.Text = "  O_EV"
        Me.Chk_EV.UseVisualStyleBackColor = False
        '
        'Lb14
        '
        Me.Lb14.BackColor = System.Drawing.Color.Transparent
        Me.Lb14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb14.ForeColor = System.Drawing.Color.Black
        Me.Lb14.Location = New System.Drawing.Point(99, 1)
        Me.Lb14.Name = "Lb14"
        Me.Lb14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb14.Size = New System.Drawing.Size(138, 21)
        Me.Lb14.TabIndex = 28
        Me.Lb14.Text = "inlet valve"
        Me.Lb14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_MZ
        '
        Me.Pnl_MZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_MZ.Controls.Add(Me.Chk_MZ)
        Me.Pnl_MZ.Controls.Add(Me.Lb13)
        Me.Pnl_MZ.Location = New System.Drawing.Point(96, 410)
        Me.Pnl_MZ.Name = "Pnl_MZ"
        Me.Pnl_MZ.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_MZ.TabIndex = 250
        '
        'Chk_MZ
        '
        Me.Chk_MZ.BackColor = System.Drawing.Color.Transparent
        Me.Chk_MZ.Location = New System.Drawing.Point(7, 2)
        Me.Chk_MZ.Name = "Chk_MZ"
        Me.Chk_MZ.Size = New System.Drawing.Size(90, 20)
        Me.Chk_MZ.TabIndex = 199
        Me.Chk_MZ.Text = "  O_MZ"
        Me.Chk_MZ.UseVisualStyleBackColor = False
        '
        'Lb13
        '
        Me.Lb13.BackColor = System.Drawing.Color.Transparent
        Me.Lb13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb13.ForeColor = System.Drawing.Color.Black
        Me.Lb13.Location = New System.Drawing.Point(99, 1)
        Me.Lb13.Name = "Lb13"
        Me.Lb13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb13.Size = New System.Drawing.Size(138, 21)
        Me.Lb13.TabIndex = 29
        Me.Lb13.Text = "high voltage relay"
        Me.Lb13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_AV_SUC
        '
        Me.Pnl_AV_SUC.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_AV_SUC.Controls.Add(Me.Lb12c)
        Me.Pnl_AV_SUC.Controls.Add(Me.Lb12)
        Me.Pnl_AV_SUC.Location = New System.Drawing.Point(96, 380)
        Me.Pnl_AV_SUC.Name = "Pnl_AV_SUC"
        Me.Pnl_AV_SUC.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_AV_SUC.TabIndex = 249
        '
        'Lb12c
        '
        Me.Lb12c.BackColor = System.Drawing.Color.Transparent
        Me.Lb12c.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb12c.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb12c.ForeColor = System.Drawing.Color.Black
        Me.Lb12c.Location = New System.Drawing.Point(31, 1)
        Me.Lb12c.Name = "Lb12c"
        Me.Lb12c.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb12c.Size = New System.Drawing.Size(66, 21)
        Me.Lb12c.TabIndex = 233
        Me.Lb12c.Text = "O_AV"
        Me.Lb12c.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb12
        '
        Me.Lb12.BackColor = System.Drawing.Color.Transparent
        Me.Lb12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb12.ForeColor = System.Drawing.Color.Black
        Me.Lb12.Location = New System.Drawing.Point(99, 1)
        Me.Lb12.Name = "Lb12"
        Me.Lb12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb12.Size = New System.Drawing.Size(138, 21)
        Me.Lb12.TabIndex = 234
        Me.Lb12.Text = "outlet valve + SUC"
        Me.Lb12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_AV
        '
        Me.Pnl_AV.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_AV.Controls.Add(Me.Chk_AV)
        Me.Pnl_AV.Controls.Add(Me.Lb11)
        Me.Pnl_AV.Location = New System.Drawing.Point(96, 350)
        Me.Pnl_AV.Name = "Pnl_AV"
        Me.Pnl_AV.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_AV.TabIndex = 248
        '
        'Chk_AV
        '
        Me.Chk_AV.BackColor = System.Drawing.Color.Transparent
        Me.Chk_AV.Location = New System.Drawing.Point(7, 2)
        Me.Chk_AV.Name = "Chk_AV"
        Me.Chk_AV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_AV.TabIndex = 198
        Me.Chk_AV.Text = "  O_AV"
        Me.Chk_AV.UseVisualStyleBackColor = False
        '
        'Lb11
        '
        Me.Lb11.BackColor = System.Drawing.Color.Transparent
        Me.Lb11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb11.ForeColor = System.Drawing.Color.Black
        Me.Lb11.Location = New System.Drawing.Point(99, 1)
        Me.Lb11.Name = "Lb11"
        Me.Lb11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb11.Size = New System.Drawing.Size(138, 21)
        Me.Lb11.TabIndex = 31
        Me.Lb11.Text = "outlet valve"
        Me.Lb11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_ZG
        '
        Me.Pnl_ZG.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_ZG.Controls.Add(Me.Chk_ZG)
        Me.Pnl_ZG.Controls.Add(Me.Lb10)
        Me.Pnl_ZG.Location = New System.Drawing.Point(96, 320)
        Me.Pnl_ZG.Name = "Pnl_ZG"
        Me.Pnl_ZG.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_ZG.TabIndex = 247
        '
        'Chk_ZG
        '
        Me.Chk_ZG.BackColor = System.Drawing.Color.Transparent
        Me.Chk_ZG.Location = New System.Drawing.Point(7, 2)
        Me.Chk_ZG.Name = "Chk_ZG"
        Me.Chk_ZG.Size = New System.Drawing.Size(90, 20)
        Me.Chk_ZG.TabIndex = 198
        Me.Chk_ZG.Text = "  O_ZG"
        Me.Chk_ZG.UseVisualStyleBackColor = False
        '
        'Lb10
        '
        Me.Lb10.BackColor = System.Drawing.Color.Transparent
        Me.Lb10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb10.ForeColor = System.Drawing.Color.Black
        Me.Lb10.Location = New System.Drawing.Point(99, 1)
        Me.Lb10.Name = "Lb10"
        Me.Lb10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb10.Size = New System.Drawing.Size(138, 21)
        Me.Lb10.TabIndex = 30
        Me.Lb10.Text = "igniters"
        Me.Lb10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_I_SES
        '
        Me.Pnl_I_SES.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_I_SES.Controls.Add(Me.Lb9)
        Me.Pnl_I_SES.Controls.Add(Me.LbI_8)
        Me.Pnl_I_SES.Controls.Add(Me.LedOff_I_SES)
        Me.Pnl_I_SES.Controls.Add(Me.LedOn_I_SES)
        Me.Pnl_I_SES.Location = New System.Drawing.Point(96, 290)
        Me.Pnl_I_SES.Name = "Pnl_I_SES"
        Me.Pnl_I_SES.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_I_SES.TabIndex = 246
        '
        'Lb9
        '
        Me.Lb9.BackColor = System.Drawing.Color.Transparent
        Me.Lb9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb9.ForeColor = System.Drawing.Color.Black
        Me.Lb9.Location = New System.Drawing.Point(99, 1)
        Me.Lb9.Name = "Lb9"
        Me.Lb9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb9.Size = New System.Drawing.Size(138, 21)
        Me.Lb9.TabIndex = 237
        Me.Lb9.Text = "safety switch"
        Me.Lb9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbI_8
        '
        Me.LbI_8.BackColor = System.Drawing.Color.Transparent
        Me.LbI_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_8.ForeColor = System.Drawing.Color.Black
        Me.LbI_8.Location = New System.Drawing.Point(31, 1)
        Me.LbI_8.Name = "LbI_8"
        Me.LbI_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_8.Size = New System.Drawing.Size(66, 21)
        Me.LbI_8.TabIndex = 200
        Me.LbI_8.Text = "I_SES"
        Me.LbI_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_I_SES
        '
        Me.LedOff_I_SES.BackColor = System.Drawing.Color.Transparent
        Me.LedOff_I_SES.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_I_SES.Image = CType(resources.GetObject("LedOff_I_SES.Image"), System.Drawing.Image)
        Me.LedOff_I_SES.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_I_SES.Name = "LedOff_I_SES"
        Me.LedOff_I_SES.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_I_SES.TabIndex = 19
        Me.LedOff_I_SES.TabStop = False
        '
        'LedOn_I_SES
        '
        Me.LedOn_I_SES.BackColor = System.Drawing.Color.Transparent
        Me.LedOn_I_SES.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_I_SES.Image = CType(resources.GetObject("LedOn_I_SES.Image"), System.Drawing.Image)
        Me.LedOn_I_SES.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_I_SES.Name = "LedOn_I_SES"
        Me.LedOn_I_SES.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_I_SES.TabIndex = 20
        Me.LedOn_I_SES.TabStop = False
        Me.LedOn_I_SES.Visible = False
        '
        'Pnl_FB_ZG
        '
        Me.Pnl_FB_ZG.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_FB_ZG.Controls.Add(Me.Lb8)
        Me.Pnl_FB_ZG.Controls.Add(Me.LedOff_FB_ZG)
        Me.Pnl_FB_ZG.Controls.Add(Me.LbI_2)
        Me.Pnl_FB_ZG.Controls.Add(Me.LedOn_FB_ZG)
        Me.Pnl_FB_ZG.Location = New System.Drawing.Point(96, 260)
        Me.Pnl_FB_ZG.Name = "Pnl_FB_ZG"
        Me.Pnl_FB_ZG.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_FB_ZG.TabIndex = 245
        '
        'Lb8
        '
        Me.Lb8.BackColor = System.Drawing.Color.Transparent
        Me.Lb8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb8.ForeColor = System.Drawing.Color.Black
        Me.Lb8.Location = New System.Drawing.Point(99, 1)
        Me.Lb8.Name = "Lb8"
        Me.Lb8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb8.Size = New System.Drawing.Size(138, 21)
        Me.Lb8.TabIndex = 231
        Me.Lb8.Text = "feedback igniters"
        Me.Lb8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_FB_ZG
        '
        Me.LedOff_FB_ZG.BackColor = System.Drawing.Color.Transparent
        Me.LedOff_FB_ZG.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_FB_ZG.Image = CType(resources.GetObject("LedOff_FB_ZG.Image"), System.Drawing.Image)
        Me.LedOff_FB_ZG.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_FB_ZG.Name = "LedOff_FB_ZG"
        Me.LedOff_FB_ZG.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_FB_ZG.TabIndex = 199
        Me.LedOff_FB_ZG.TabStop = False
        '
        'LbI_2
        '
        Me.LbI_2.BackColor = System.Drawing.Color.Transparent
        Me.LbI_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_2.ForeColor = System.Drawing.Color.Black
        Me.LbI_2.Location = New System.Drawing.Point(31, 1)
        Me.LbI_2.Name = "LbI_2"
        Me.LbI_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_2.Size = New System.Drawing.Size(66, 21)
        Me.LbI_2.TabIndex = 14
        Me.LbI_2.Text = "FB_ZG"
        Me.LbI_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOn_FB_ZG
        '
        Me.LedOn_FB_ZG.BackColor = System.Drawing.Color.Transparent
        Me.LedOn_FB_ZG.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_FB_ZG.Image = CType(resources.GetObject("LedOn_FB_ZG.Image"), System.Drawing.Image)
        Me.LedOn_FB_ZG.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_FB_ZG.Name = "LedOn_FB_ZG"
        Me.LedOn_FB_ZG.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_FB_ZG.TabIndex = 216
        Me.LedOn_FB_ZG.TabStop = False
        Me.LedOn_FB_ZG.Visible = False
        '
        'Pnl_RELAY
        '
        Me.Pnl_RELAY.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_RELAY.Controls.Add(Me.Chk_Relay)
        Me.Pnl_RELAY.Controls.Add(Me.Lb2)
        Me.Pnl_RELAY.Location = New System.Drawing.Point(96, 50)
        Me.Pnl_RELAY.Name = "Pnl_RELAY"
        Me.Pnl_RELAY.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_RELAY.TabIndex = 244
        '
        'Chk_Relay
        '
        Me.Chk_Relay.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Relay.Location = New System.Drawing.Point(7, 2)
        Me.Chk_Relay.Name = "Chk_Relay"
        Me.Chk_Relay.Size = New System.Drawing.Size(90, 20)
        Me.Chk_Relay.TabIndex = 197
        Me.Chk_Relay.Text = "  RELAY"
        Me.Chk_Relay.UseVisualStyleBackColor = False
        '
        'Lb2
        '
        Me.Lb2.BackColor = System.Drawing.Color.Transparent
        Me.Lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb2.ForeColor = System.Drawing.Color.Black
        Me.Lb2.Location = New System.Drawing.Point(99, 1)
        Me.Lb2.Name = "Lb2"
        Me.Lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb2.Size = New System.Drawing.Size(138, 21)
        Me.Lb2.TabIndex = 21
        Me.Lb2.Text = "IO-supply"
        Me.Lb2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_FB_IO
        '
        Me.Pnl_FB_IO.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_FB_IO.Controls.Add(Me.Lb1)
        Me.Pnl_FB_IO.Controls.Add(Me.LedOff_FB_IO)
        Me.Pnl_FB_IO.Controls.Add(Me.LbI_1)
        Me.Pnl_FB_IO.Controls.Add(Me.LedOn_FB_IO)
        Me.Pnl_FB_IO.Location = New System.Drawing.Point(96, 80)
        Me.Pnl_FB_IO.Name = "Pnl_FB_IO"
        Me.Pnl_FB_IO.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_FB_IO.TabIndex = 243
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.Transparent
        Me.Lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Black
        Me.Lb1.Location = New System.Drawing.Point(99, 1)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb1.Size = New System.Drawing.Size(138, 21)
        Me.Lb1.TabIndex = 230
        Me.Lb1.Text = "IO-supply  feedback"
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_FB_IO
        '
        Me.LedOff_FB_IO.BackColor = System.Drawing.Color.Transparent
        Me.LedOff_FB_IO.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_FB_IO.Image = CType(resources.GetObject("LedOff_FB_IO.Image"), System.Drawing.Image)
        Me.LedOff_FB_IO.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_FB_IO.Name = "LedOff_FB_IO"
        Me.LedOff_FB_IO.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_FB_IO.TabIndex = 196
        Me.LedOff_FB_IO.TabStop = False
        '
        'LbI_1
        '
        Me.LbI_1.BackColor = System.Drawing.Color.Transparent
        Me.LbI_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_1.ForeColor = System.Drawing.Color.Black
        Me.LbI_1.Location = New System.Drawing.Point(31, 1)
        Me.LbI_1.Name = "LbI_1"
        Me.LbI_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_1.Size = New System.Drawing.Size(66, 21)
        Me.LbI_1.TabIndex = 21
        Me.LbI_1.Text = "FB_IO"
        Me.LbI_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOn_FB_IO
        '
        Me.LedOn_FB_IO.BackColor = System.Drawing.Color.Transparent
        Me.LedOn_FB_IO.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_FB_IO.Image = CType(resources.GetObject("LedOn_FB_IO.Image"), System.Drawing.Image)
        Me.LedOn_FB_IO.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_FB_IO.Name = "LedOn_FB_IO"
        Me.LedOn_FB_IO.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_FB_IO.TabIndex = 217
        Me.LedOn_FB_IO.TabStop = False
        Me.LedOn_FB_IO.Visible = False
        '
        'Pnl_FB_RIGHT
        '
        Me.Pnl_FB_RIGHT.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_FB_RIGHT.Controls.Add(Me.LbI_3)
        Me.Pnl_FB_RIGHT.Controls.Add(Me.Lb7)
        Me.Pnl_FB_RIGHT.Controls.Add(Me.LedOff_FB_RIGHT)
        Me.Pnl_FB_RIGHT.Controls.Add(Me.LedOn_FB_RIGHT)
        Me.Pnl_FB_RIGHT.Location = New System.Drawing.Point(96, 230)
        Me.Pnl_FB_RIGHT.Name = "Pnl_FB_RIGHT"
        Me.Pnl_FB_RIGHT.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_FB_RIGHT.TabIndex = 242
        '
        'LbI_3
        '
        Me.LbI_3.BackColor = System.Drawing.Color.Transparent
        Me.LbI_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_3.ForeColor = System.Drawing.Color.Black
        Me.LbI_3.Location = New System.Drawing.Point(31, 1)
        Me.LbI_3.Name = "LbI_3"
        Me.LbI_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_3.Size = New System.Drawing.Size(66, 21)
        Me.LbI_3.TabIndex = 15
        Me.LbI_3.Text = "FB_RIGHT"
        Me.LbI_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb7
        '
        Me.Lb7.BackColor = System.Drawing.Color.Transparent
        Me.Lb7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb7.ForeColor = System.Drawing.Color.Black
        Me.Lb7.Location = New System.Drawing.Point(99, 1)
        Me.Lb7.Name = "Lb7"
        Me.Lb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb7.Size = New System.Drawing.Size(138, 21)
        Me.Lb7.TabIndex = 232
        Me.Lb7.Text = "feedback right"
        Me.Lb7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_FB_RIGHT
        '
        Me.LedOff_FB_RIGHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_FB_RIGHT.Image = CType(resources.GetObject("LedOff_FB_RIGHT.Image"), System.Drawing.Image)
        Me.LedOff_FB_RIGHT.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_FB_RIGHT.Name = "LedOff_FB_RIGHT"
        Me.LedOff_FB_RIGHT.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_FB_RIGHT.TabIndex = 26
        Me.LedOff_FB_RIGHT.TabStop = False
        '
        'LedOn_FB_RIGHT
        '
        Me.LedOn_FB_RIGHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_FB_RIGHT.Image = CType(resources.GetObject("LedOn_FB_RIGHT.Image"), System.Drawing.Image)
        Me.LedOn_FB_RIGHT.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_FB_RIGHT.Name = "LedOn_FB_RIGHT"
        Me.LedOn_FB_RIGHT.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_FB_RIGHT.TabIndex = 218
        Me.LedOn_FB_RIGHT.TabStop = False
        Me.LedOn_FB_RIGHT.Visible = False
        '
        'Pnl_FB_LEFT
        '
        Me.Pnl_FB_LEFT.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_FB_LEFT.Controls.Add(Me.Lb6)
        Me.Pnl_FB_LEFT.Controls.Add(Me.LbI_4)
        Me.Pnl_FB_LEFT.Controls.Add(Me.LedOff_FB_LEFT)
        Me.Pnl_FB_LEFT.Controls.Add(Me.LedOn_FB_LEFT)
        Me.Pnl_FB_LEFT.Location = New System.Drawing.Point(96, 200)
        Me.Pnl_FB_LEFT.Name = "Pnl_FB_LEFT"
        Me.Pnl_FB_LEFT.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_FB_LEFT.TabIndex = 241
        '
        'Lb6
        '
        Me.Lb6.BackColor = System.Drawing.Color.Transparent
        Me.Lb6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb6.ForeColor = System.Drawing.Color.Black
        Me.Lb6.Location = New System.Drawing.Point(99, 1)
        Me.Lb6.Name = "Lb6"
        Me.Lb6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb6.Size = New System.Drawing.Size(138, 21)
        Me.Lb6.TabIndex = 233
        Me.Lb6.Text = "feedback left"
        Me.Lb6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbI_4
        '
        Me.LbI_4.BackColor = System.Drawing.Color.Transparent
        Me.LbI_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_4.ForeColor = System.Drawing.Color.Black
        Me.LbI_4.Location = New System.Drawing.Point(31, 1)
        Me.LbI_4.Name = "LbI_4"
        Me.LbI_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_4.Size = New System.Drawing.Size(66, 21)
        Me.LbI_4.TabIndex = 16
        Me.LbI_4.Text = "FB_LEFT"
        Me.LbI_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_FB_LEFT
        '
        Me.LedOff_FB_LEFT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_FB_LEFT.Image = CType(resources.GetObject("LedOff_FB_LEFT.Image"), System.Drawing.Image)
        Me.LedOff_FB_LEFT.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_FB_LEFT.Name = "LedOff_FB_LEFT"
        Me.LedOff_FB_LEFT.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_FB_LEFT.TabIndex = 23
        Me.LedOff_FB_LEFT.TabStop = False
        '
        'LedOn_FB_LEFT
        '
        Me.LedOn_FB_LEFT.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_FB_LEFT.Image = CType(resources.GetObject("LedOn_FB_LEFT.Image"), System.Drawing.Image)
        Me.LedOn_FB_LEFT.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_FB_LEFT.Name = "LedOn_FB_LEFT"
        Me.LedOn_FB_LEFT.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_FB_LEFT.TabIndex = 219
        Me.LedOn_FB_LEFT.TabStop = False
        Me.LedOn_FB_LEFT.Visible = False
        '
        'Pnl_BU3
        '
        Me.Pnl_BU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_BU3.Controls.Add(Me.Lb5)
        Me.Pnl_BU3.Controls.Add(Me.LedOff_BU3)
        Me.Pnl_BU3.Controls.Add(Me.LbI_5)
        Me.Pnl_BU3.Controls.Add(Me.LedOn_BU3)
        Me.Pnl_BU3.Location = New System.Drawing.Point(96, 110)
        Me.Pnl_BU3.Name = "Pnl_BU3"
        Me.Pnl_BU3.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_BU3.TabIndex = 240
        '
        'Lb5
        '
        Me.Lb5.BackColor = System.Drawing.Color.Transparent
        Me.Lb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb5.ForeColor = System.Drawing.Color.Black
        Me.Lb5.Location = New System.Drawing.Point(99, 1)
        Me.Lb5.Name = "Lb5"
        Me.Lb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb5.Size = New System.Drawing.Size(138, 21)
        Me.Lb5.TabIndex = 234
        Me.Lb5.Text = "remote control"
        Me.Lb5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_BU3
        '
        Me.LedOff_BU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_BU3.Image = CType(resources.GetObject("LedOff_BU3.Image"), System.Drawing.Image)
        Me.LedOff_BU3.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_BU3.Name = "LedOff_BU3"
        Me.LedOff_BU3.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_BU3.TabIndex = 3
        Me.LedOff_BU3.TabStop = False
        '
        'LbI_5
        '
        Me.LbI_5.BackColor = System.Drawing.Color.Transparent
        Me.LbI_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_5.ForeColor = System.Drawing.Color.Black
        Me.LbI_5.Location = New System.Drawing.Point(31, 1)
        Me.LbI_5.Name = "LbI_5"
        Me.LbI_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_5.Size = New System.Drawing.Size(66, 21)
        Me.LbI_5.TabIndex = 24
        Me.LbI_5.Text = "I_BU3"
        Me.LbI_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOn_BU3
        '
        Me.LedOn_BU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_BU3.Image = CType(resources.GetObject("LedOn_BU3.Image"), System.Drawing.Image)
        Me.LedOn_BU3.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_BU3.Name = "LedOn_BU3"
        Me.LedOn_BU3.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_BU3.TabIndex = 0
        Me.LedOn_BU3.TabStop = False
        Me.LedOn_BU3.Visible = False
        '
        'Pnl_BU1
        '
        Me.Pnl_BU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_BU1.Controls.Add(Me.Lb4)
        Me.Pnl_BU1.Controls.Add(Me.LbI_6)
        Me.Pnl_BU1.Controls.Add(Me.LedOff_BU1)
        Me.Pnl_BU1.Controls.Add(Me.LedOn_BU1)
        Me.Pnl_BU1.Location = New System.Drawing.Point(96, 170)
        Me.Pnl_BU1.Name = "Pnl_BU1"
        Me.Pnl_BU1.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_BU1.TabIndex = 239
        '
        'Lb4
        '
        Me.Lb4.BackColor = System.Drawing.Color.Transparent
        Me.Lb4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb4.ForeColor = System.Drawing.Color.Black
        Me.Lb4.Location = New System.Drawing.Point(99, 1)
        Me.Lb4.Name = "Lb4"
        Me.Lb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb4.Size = New System.Drawing.Size(138, 21)
        Me.Lb4.TabIndex = 235
        Me.Lb4.Text = "remote control"
        Me.Lb4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbI_6
        '
        Me.LbI_6.BackColor = System.Drawing.Color.Transparent
        Me.LbI_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_6.ForeColor = System.Drawing.Color.Black
        Me.LbI_6.Location = New System.Drawing.Point(31, 1)
        Me.LbI_6.Name = "LbI_6"
        Me.LbI_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_6.Size = New System.Drawing.Size(66, 21)
        Me.LbI_6.TabIndex = 27
        Me.LbI_6.Text = "I_BU1"
        Me.LbI_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOff_BU1
        '
        Me.LedOff_BU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_BU1.Image = CType(resources.GetObject("LedOff_BU1.Image"), System.Drawing.Image)
        Me.LedOff_BU1.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_BU1.Name = "LedOff_BU1"
        Me.LedOff_BU1.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_BU1.TabIndex = 4
        Me.LedOff_BU1.TabStop = False
        '
        'LedOn_BU1
        '
        Me.LedOn_BU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_BU1.Image = CType(resources.GetObject("LedOn_BU1.Image"), System.Drawing.Image)
        Me.LedOn_BU1.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_BU1.Name = "LedOn_BU1"
        Me.LedOn_BU1.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_BU1.TabIndex = 1
        Me.LedOn_BU1.TabStop = False
        Me.LedOn_BU1.Visible = False
        '
        'PnlPic
        '
        Me.PnlPic.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlPic.Controls.Add(Me.PicIO)
        Me.PnlPic.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlPic.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPic.Location = New System.Drawing.Point(0, 22)
        Me.PnlPic.Name = "PnlPic"
        Me.PnlPic.Size = New System.Drawing.Size(95, 637)
        Me.PnlPic.TabIndex = 238
        '
        'PicIO
        '
        Me.PicIO.Image = CType(resources.GetObject("PicIO.Image"), System.Drawing.Image)
        Me.PicIO.InitialImage = Nothing
        Me.PicIO.Location = New System.Drawing.Point(0, 6)
        Me.PicIO.Name = "PicIO"
        Me.PicIO.Size = New System.Drawing.Size(95, 640)
        Me.PicIO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicIO.TabIndex = 197
        Me.PicIO.TabStop = False
        '
        'Pnl_BU2
        '
        Me.Pnl_BU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Pnl_BU2.Controls.Add(Me.LedOff_BU2)
        Me.Pnl_BU2.Controls.Add(Me.Lb3)
        Me.Pnl_BU2.Controls.Add(Me.LbI_7)
        Me.Pnl_BU2.Controls.Add(Me.LedOn_BU2)
        Me.Pnl_BU2.Location = New System.Drawing.Point(96, 140)
        Me.Pnl_BU2.Name = "Pnl_BU2"
        Me.Pnl_BU2.Size = New System.Drawing.Size(240, 23)
        Me.Pnl_BU2.TabIndex = 237
        '
        'LedOff_BU2
        '
        Me.LedOff_BU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOff_BU2.Image = CType(resources.GetObject("LedOff_BU2.Image"), System.Drawing.Image)
        Me.LedOff_BU2.Location = New System.Drawing.Point(7, 5)
        Me.LedOff_BU2.Name = "LedOff_BU2"
        Me.LedOff_BU2.Size = New System.Drawing.Size(14, 14)
        Me.LedOff_BU2.TabIndex = 5
        Me.LedOff_BU2.TabStop = False
        '
        'Lb3
        '
        Me.Lb3.BackColor = System.Drawing.Color.Transparent
        Me.Lb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb3.ForeColor = System.Drawing.Color.Black
        Me.Lb3.Location = New System.Drawing.Point(99, 1)
        Me.Lb3.Name = "Lb3"
        Me.Lb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb3.Size = New System.Drawing.Size(138, 21)
        Me.Lb3.TabIndex = 236
        Me.Lb3.Text = "remote control"
        Me.Lb3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbI_7
        '
        Me.LbI_7.BackColor = System.Drawing.Color.Transparent
        Me.LbI_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbI_7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbI_7.ForeColor = System.Drawing.Color.Black
        Me.LbI_7.Location = New System.Drawing.Point(31, 1)
        Me.LbI_7.Name = "LbI_7"
        Me.LbI_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbI_7.Size = New System.Drawing.Size(66, 21)
        Me.LbI_7.TabIndex = 197
        Me.LbI_7.Text = "I_BU2"
        Me.LbI_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LedOn_BU2
        '
        Me.LedOn_BU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LedOn_BU2.Image = CType(resources.GetObject("LedOn_BU2.Image"), System.Drawing.Image)
        Me.LedOn_BU2.Location = New System.Drawing.Point(7, 5)
        Me.LedOn_BU2.Name = "LedOn_BU2"
        Me.LedOn_BU2.Size = New System.Drawing.Size(14, 14)
        Me.LedOn_BU2.TabIndex = 2
        Me.LedOn_BU2.TabStop = False
        Me.LedOn_BU2.Visible = False
        '
        'LbIO
        '
        Me.LbIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbIO.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbIO.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbIO.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIO.ForeColor = System.Drawing.Color.Black
        Me.LbIO.Location = New System.Drawing.Point(0, 0)
        Me.LbIO.Name = "LbIO"
        Me.LbIO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbIO.Size = New System.Drawing.Size(356, 22)
        Me.LbIO.TabIndex = 198
        Me.LbIO.Text = "Input / Output"
        Me.LbIO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlTELTEFEN
        '
        Me.PnlTELTEFEN.BackColor = System.Drawing.Color.White
        Me.PnlTELTEFEN.Controls.Add(Me.PnlTELTEFEN1)
        Me.PnlTELTEFEN.Location = New System.Drawing.Point(662, 385)
        Me.PnlTELTEFEN.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlTELTEFEN.Name = "PnlTELTEFEN"
        Me.PnlTELTEFEN.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlTELTEFEN.Size = New System.Drawing.Size(420, 194)
        Me.PnlTELTEFEN.TabIndex = 192
        '
        'PnlTELTEFEN1
        '
        Me.PnlTELTEFEN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlTELTEFEN1.Controls.Add(Me.CmdWriteTELTEFEN)
        Me.PnlTELTEFEN1.Controls.Add(Me.CmdNow)
        Me.PnlTELTEFEN1.Controls.Add(Me.PnlTELTEFENCmds)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_cali)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_serial)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtName_cali)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtDate_cali)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_setup)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_cali_by)
        Me.PnlTELTEFEN1.Controls.Add(Me.LbTELTEFEN)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtDate_setup)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtSerial)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtName_setup)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_setup_by)
        Me.PnlTELTEFEN1.Controls.Add(Me.Lb_unit)
        Me.PnlTELTEFEN1.Controls.Add(Me.TxtUnit)
        Me.PnlTELTEFEN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTELTEFEN1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlTELTEFEN1.Location = New System.Drawing.Point(1, 1)
        Me.PnlTELTEFEN1.Name = "PnlTELTEFEN1"
        Me.PnlTELTEFEN1.Size = New System.Drawing.Size(418, 192)
        Me.PnlTELTEFEN1.TabIndex = 0
        '
        'PnlTELTEFENCmds
        '
        Me.PnlTELTEFENCmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.PnlTELTEFENCmds.Controls.Add(Me.Txt_rev)
        Me.PnlTELTEFENCmds.Controls.Add(Me.CmdWritePcb)
        Me.PnlTELTEFENCmds.Controls.Add(Me.Lbnr)
        Me.PnlTELTEFENCmds.Controls.Add(Me.Lbrev)
        Me.PnlTELTEFENCmds.Controls.Add(Me.Txt_nr)
        Me.PnlTELTEFENCmds.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlTELTEFENCmds.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlTELTEFENCmds.Location = New System.Drawing.Point(0, 134)
        Me.PnlTELTEFENCmds.Name = "PnlTELTEFENCmds"
        Me.PnlTELTEFENCmds.Size = New System.Drawing.Size(418, 58)
        Me.PnlTELTEFENCmds.TabIndex = 155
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
        'LbTELTEFEN
        '
        Me.LbTELTEFEN.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbTELTEFEN.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTELTEFEN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTELTEFEN.ForeColor = System.Drawing.Color.Black
        Me.LbTELTEFEN.Location = New System.Drawing.Point(0, 0)
        Me.LbTELTEFEN.Name = "LbTELTEFEN"
        Me.LbTELTEFEN.Size = New System.Drawing.Size(418, 22)
        Me.LbTELTEFEN.TabIndex = 0
        Me.LbTELTEFEN.Text = "TELTEFEN333 - Setup"
        Me.LbTELTEFEN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.TxtSerial.Text = "100300"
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
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.ComIcon)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(1104, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
        Me.PnlCmd.TabIndex = 195
        '
        'PnlParam
        '
        Me.PnlParam.BackColor = System.Drawing.Color.White
        Me.PnlParam.Controls.Add(Me.PnlParam1)
        Me.PnlParam.Location = New System.Drawing.Point(662, 596)
        Me.PnlParam.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlParam.Name = "PnlParam"
        Me.PnlParam.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlParam.Size = New System.Drawing.Size(420, 120)
        Me.PnlParam.TabIndex = 196
        '
        'PnlParam1
        '
        Me.PnlParam1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlParam1.Controls.Add(Me.LbTORDAVEX)
        Me.PnlParam1.Controls.Add(Me.PnlParamCmds)
        Me.PnlParam1.Controls.Add(Me.LbPara)
        Me.PnlParam1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlParam1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlParam1.Location = New System.Drawing.Point(1, 1)
        Me.PnlParam1.Name = "PnlParam1"
        Me.PnlParam1.Size = New System.Drawing.Size(418, 118)
        Me.PnlParam1.TabIndex = 0
        '
        'LbTORDAVEX
        '
        Me.LbTORDAVEX.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.LbTORDAVEX.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTORDAVEX.Location = New System.Drawing.Point(12, 30)
        Me.LbTORDAVEX.Name = "LbTORDAVEX"
        Me.LbTORDAVEX.Size = New System.Drawing.Size(395, 22)
        Me.LbTORDAVEX.TabIndex = 163
        Me.LbTORDAVEX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.LbPara.Text = "TORDAVEX - Status + Parameters"
        Me.LbPara.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCaliRTD
        '
        Me.PnlCaliRTD.BackColor = System.Drawing.Color.White
        Me.PnlCaliRTD.Controls.Add(Me.PnlCaliRTD1)
        Me.PnlCaliRTD.Location = New System.Drawing.Point(398, 55)
        Me.PnlCaliRTD.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlCaliRTD.Name = "PnlCaliRTD"
        Me.PnlCaliRTD.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCaliRTD.Size = New System.Drawing.Size(684, 90)
        Me.PnlCaliRTD.TabIndex = 197
        '
        'PnlCaliRTD1
        '
        Me.PnlCaliRTD1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCaliRTD1.Controls.Add(Me.PictureBox2)
        Me.PnlCaliRTD1.Controls.Add(Me.LbRTD)
        Me.PnlCaliRTD1.Controls.Add(Me.LbB)
        Me.PnlCaliRTD1.Controls.Add(Me.LbA)
        Me.PnlCaliRTD1.Controls.Add(Me.Txt_B)
        Me.PnlCaliRTD1.Controls.Add(Me.LbC)
        Me.PnlCaliRTD1.Controls.Add(Me.Cali_RTD)
        Me.PnlCaliRTD1.Controls.Add(Me.Txt_A)
        Me.PnlCaliRTD1.Controls.Add(Me.Lb_RTD)
        Me.PnlCaliRTD1.Controls.Add(Me.LbCali)
        Me.PnlCaliRTD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCaliRTD1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCaliRTD1.Location = New System.Drawing.Point(1, 1)
        Me.PnlCaliRTD1.Name = "PnlCaliRTD1"
        Me.PnlCaliRTD1.Size = New System.Drawing.Size(682, 88)
        Me.PnlCaliRTD1.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 32)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(230, 46)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 255
        Me.PictureBox2.TabStop = False
        '
        'LbRTD
        '
        Me.LbRTD.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LbRTD.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbRTD.ForeColor = System.Drawing.Color.Black
        Me.LbRTD.Location = New System.Drawing.Point(20, 7)
        Me.LbRTD.Name = "LbRTD"
        Me.LbRTD.Size = New System.Drawing.Size(8, 8)
        Me.LbRTD.TabIndex = 209
        Me.LbRTD.Visible = False
        '
        'LbB
        '
        Me.LbB.BackColor = System.Drawing.Color.Transparent
        Me.LbB.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbB.ForeColor = System.Drawing.Color.Black
        Me.LbB.Location = New System.Drawing.Point(484, 26)
        Me.LbB.Name = "LbB"
        Me.LbB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbB.Size = New System.Drawing.Size(87, 23)
        Me.LbB.TabIndex = 171
        Me.LbB.Text = "point  B"
        Me.LbB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbB.Visible = False
        '
        'LbA
        '
        Me.LbA.BackColor = System.Drawing.Color.Transparent
        Me.LbA.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbA.ForeColor = System.Drawing.Color.Black
        Me.LbA.Location = New System.Drawing.Point(384, 26)
        Me.LbA.Name = "LbA"
        Me.LbA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbA.Size = New System.Drawing.Size(87, 23)
        Me.LbA.TabIndex = 170
        Me.LbA.Text = "point  A"
        Me.LbA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbA.Visible = False
        '
        'LbC
        '
        Me.LbC.BackColor = System.Drawing.Color.Transparent
        Me.LbC.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbC.ForeColor = System.Drawing.Color.Black
        Me.LbC.Location = New System.Drawing.Point(284, 26)
        Me.LbC.Name = "LbC"
        Me.LbC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbC.Size = New System.Drawing.Size(87, 23)
        Me.LbC.TabIndex = 160
        Me.LbC.Text = "current  [°C]"
        Me.LbC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbC.Visible = False
        '
        'Cali_RTD
        '
        Me.Cali_RTD.BackColor = System.Drawing.Color.Transparent
        Me.Cali_RTD.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cali_RTD.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Cali_RTD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Cali_RTD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Cali_RTD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cali_RTD.ForeColor = System.Drawing.Color.Black
        Me.Cali_RTD.Image = CType(resources.GetObject("Cali_RTD.Image"), System.Drawing.Image)
        Me.Cali_RTD.Location = New System.Drawing.Point(585, 51)
        Me.Cali_RTD.Name = "Cali_RTD"
        Me.Cali_RTD.Size = New System.Drawing.Size(85, 25)
        Me.Cali_RTD.TabIndex = 157
        Me.Cali_RTD.Text = "new"
        Me.Cali_RTD.UseVisualStyleBackColor = False
        '
        'Lb_RTD
        '
        Me.Lb_RTD.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lb_RTD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_RTD.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_RTD.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_RTD.ForeColor = System.Drawing.Color.Black
        Me.Lb_RTD.Location = New System.Drawing.Point(284, 53)
        Me.Lb_RTD.Name = "Lb_RTD"
        Me.Lb_RTD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_RTD.Size = New System.Drawing.Size(87, 23)
        Me.Lb_RTD.TabIndex = 23
        Me.Lb_RTD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_RTD.Visible = False
        '
        'LbCali
        '
        Me.LbCali.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCali.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCali.Location = New System.Drawing.Point(0, 0)
        Me.LbCali.Name = "LbCali"
        Me.LbCali.Size = New System.Drawing.Size(682, 22)
        Me.LbCali.TabIndex = 2
        Me.LbCali.Text = "Calibration:   Temperature"
        Me.LbCali.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdDAC
        '
        Me.CmdDAC.BackColor = System.Drawing.Color.Transparent
        Me.CmdDAC.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDAC.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdDAC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdDAC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdDAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDAC.ForeColor = System.Drawing.Color.Black
        Me.CmdDAC.Image = CType(resources.GetObject("CmdDAC.Image"), System.Drawing.Image)
        Me.CmdDAC.Location = New System.Drawing.Point(120, 82)
        Me.CmdDAC.Name = "CmdDAC"
        Me.CmdDAC.Size = New System.Drawing.Size(85, 25)
        Me.CmdDAC.TabIndex = 199
        Me.CmdDAC.Text = "write"
        Me.CmdDAC.UseVisualStyleBackColor = False
        '
        'PnlDAC
        '
        Me.PnlDAC.BackColor = System.Drawing.Color.White
        Me.PnlDAC.Controls.Add(Me.PnlDAC1)
        Me.PnlDAC.Location = New System.Drawing.Point(398, 385)
        Me.PnlDAC.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlDAC.Name = "PnlDAC"
        Me.PnlDAC.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDAC.Size = New System.Drawing.Size(230, 120)
        Me.PnlDAC.TabIndex = 209
        Me.PnlDAC.Visible = False
        '
        'PnlDAC1
        '
        Me.PnlDAC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlDAC1.Controls.Add(Me.PictureBox3)
        Me.PnlDAC1.Controls.Add(Me.LbDAC2)
        Me.PnlDAC1.Controls.Add(Me.LbDAC1)
        Me.PnlDAC1.Controls.Add(Me.CmdDAC)
        Me.PnlDAC1.Controls.Add(Me.TxtDAC)
        Me.PnlDAC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDAC1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlDAC1.Location = New System.Drawing.Point(1, 1)
        Me.PnlDAC1.Name = "PnlDAC1"
        Me.PnlDAC1.Size = New System.Drawing.Size(228, 118)
        Me.PnlDAC1.TabIndex = 0
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(5, 30)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(120, 45)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 256
        Me.PictureBox3.TabStop = False
        '
        'LbDAC2
        '
        Me.LbDAC2.BackColor = System.Drawing.Color.Transparent
        Me.LbDAC2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbDAC2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDAC2.ForeColor = System.Drawing.Color.Black
        Me.LbDAC2.Location = New System.Drawing.Point(131, 39)
        Me.LbDAC2.Name = "LbDAC2"
        Me.LbDAC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbDAC2.Size = New System.Drawing.Size(87, 23)
        Me.LbDAC2.TabIndex = 201
        Me.LbDAC2.Text = "0 ... 4096mV"
        Me.LbDAC2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbDAC1
        '
        Me.LbDAC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbDAC1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbDAC1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDAC1.Location = New System.Drawing.Point(0, 0)
        Me.LbDAC1.Name = "LbDAC1"
        Me.LbDAC1.Size = New System.Drawing.Size(228, 22)
        Me.LbDAC1.TabIndex = 2
        Me.LbDAC1.Text = "Test:   DAC"
        Me.LbDAC1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlSRAM
        '
        Me.PnlSRAM.BackColor = System.Drawing.Color.White
        Me.PnlSRAM.Controls.Add(Me.PnlSRAM1)
        Me.PnlSRAM.Location = New System.Drawing.Point(398, 520)
        Me.PnlSRAM.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlSRAM.Name = "PnlSRAM"
        Me.PnlSRAM.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSRAM.Size = New System.Drawing.Size(230, 120)
        Me.PnlSRAM.TabIndex = 210
        Me.PnlSRAM.Visible = False
        '
        'PnlSRAM1
        '
        Me.PnlSRAM1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlSRAM1.Controls.Add(Me.TxtUpTo)
        Me.PnlSRAM1.Controls.Add(Me.LbS3)
        Me.PnlSRAM1.Controls.Add(Me.LbS2)
        Me.PnlSRAM1.Controls.Add(Me.LbErr)
        Me.PnlSRAM1.Controls.Add(Me.LbAddress)
        Me.PnlSRAM1.Controls.Add(Me.LbS1)
        Me.PnlSRAM1.Controls.Add(Me.CmdSRAM)
        Me.PnlSRAM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSRAM1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSRAM1.Location = New System.Drawing.Point(1, 1)
        Me.PnlSRAM1.Name = "PnlSRAM1"
        Me.PnlSRAM1.Size = New System.Drawing.Size(228, 118)
        Me.PnlSRAM1.TabIndex = 0
        '
        'TxtUpTo
        '
        Me.TxtUpTo.AcceptsReturn = True
        Me.TxtUpTo.BackColor = System.Drawing.Color.White
        Me.TxtUpTo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUpTo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUpTo.ForeColor = System.Drawing.Color.Black
        Me.TxtUpTo.Location = New System.Drawing.Point(120, 53)
        Me.TxtUpTo.MaxLength = 0
        Me.TxtUpTo.Name = "TxtUpTo"
        Me.TxtUpTo.Size = New System.Drawing.Size(87, 23)
        Me.TxtUpTo.TabIndex = 212
        Me.TxtUpTo.Text = "1000"
        Me.TxtUpTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbS3
        '
        Me.LbS3.BackColor = System.Drawing.Color.Transparent
        Me.LbS3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbS3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbS3.ForeColor = System.Drawing.Color.Black
        Me.LbS3.Location = New System.Drawing.Point(120, 26)
        Me.LbS3.Name = "LbS3"
        Me.LbS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbS3.Size = New System.Drawing.Size(87, 23)
        Me.LbS3.TabIndex = 211
        Me.LbS3.Text = "... up to"
        Me.LbS3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbS2
        '
        Me.LbS2.BackColor = System.Drawing.Color.Transparent
        Me.LbS2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbS2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbS2.ForeColor = System.Drawing.Color.Black
        Me.LbS2.Location = New System.Drawing.Point(20, 26)
        Me.LbS2.Name = "LbS2"
        Me.LbS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbS2.Size = New System.Drawing.Size(87, 23)
        Me.LbS2.TabIndex = 210
        Me.LbS2.Text = "address"
        Me.LbS2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbS1
        '
        Me.LbS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbS1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbS1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbS1.Location = New System.Drawing.Point(0, 0)
        Me.LbS1.Name = "LbS1"
        Me.LbS1.Size = New System.Drawing.Size(228, 22)
        Me.LbS1.TabIndex = 2
        Me.LbS1.Text = "Test:   SRAM"
        Me.LbS1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdSRAM
        '
        Me.CmdSRAM.BackColor = System.Drawing.Color.Transparent
        Me.CmdSRAM.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSRAM.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdSRAM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdSRAM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdSRAM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSRAM.ForeColor = System.Drawing.Color.Black
        Me.CmdSRAM.Image = CType(resources.GetObject("CmdSRAM.Image"), System.Drawing.Image)
        Me.CmdSRAM.Location = New System.Drawing.Point(120, 83)
        Me.CmdSRAM.Name = "CmdSRAM"
        Me.CmdSRAM.Size = New System.Drawing.Size(85, 25)
        Me.CmdSRAM.TabIndex = 199
        Me.CmdSRAM.Text = "start"
        Me.CmdSRAM.UseVisualStyleBackColor = False
        '
        'LbLVB_adc
        '
        Me.LbLVB_adc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVB_adc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVB_adc.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB_adc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB_adc.ForeColor = System.Drawing.Color.Black
        Me.LbLVB_adc.Location = New System.Drawing.Point(485, 83)
        Me.LbLVB_adc.Name = "LbLVB_adc"
        Me.LbLVB_adc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB_adc.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB_adc.TabIndex = 177
        Me.LbLVB_adc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA_adc
        '
        Me.LbLVA_adc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVA_adc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVA_adc.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA_adc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA_adc.ForeColor = System.Drawing.Color.Black
        Me.LbLVA_adc.Location = New System.Drawing.Point(385, 83)
        Me.LbLVA_adc.Name = "LbLVA_adc"
        Me.LbLVA_adc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA_adc.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA_adc.TabIndex = 176
        Me.LbLVA_adc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbCnt
        '
        Me.LbCnt.BackColor = System.Drawing.Color.Transparent
        Me.LbCnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCnt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCnt.ForeColor = System.Drawing.Color.Black
        Me.LbCnt.Location = New System.Drawing.Point(583, 113)
        Me.LbCnt.Name = "LbCnt"
        Me.LbCnt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCnt.Size = New System.Drawing.Size(87, 23)
        Me.LbCnt.TabIndex = 175
        Me.LbCnt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVB_Px
        '
        Me.LbLVB_Px.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVB_Px.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVB_Px.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB_Px.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB_Px.ForeColor = System.Drawing.Color.Black
        Me.LbLVB_Px.Location = New System.Drawing.Point(485, 53)
        Me.LbLVB_Px.Name = "LbLVB_Px"
        Me.LbLVB_Px.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB_Px.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB_Px.TabIndex = 171
        Me.LbLVB_Px.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA_Px
        '
        Me.LbLVA_Px.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVA_Px.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVA_Px.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA_Px.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA_Px.ForeColor = System.Drawing.Color.Black
        Me.LbLVA_Px.Location = New System.Drawing.Point(385, 53)
        Me.LbLVA_Px.Name = "LbLVA_Px"
        Me.LbLVA_Px.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA_Px.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA_Px.TabIndex = 170
        Me.LbLVA_Px.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlLVcali
        '
        Me.PnlLVcali.BackColor = System.Drawing.Color.White
        Me.PnlLVcali.Controls.Add(Me.PnlLVcali1)
        Me.PnlLVcali.Location = New System.Drawing.Point(398, 160)
        Me.PnlLVcali.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlLVcali.Name = "PnlLVcali"
        Me.PnlLVcali.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlLVcali.Size = New System.Drawing.Size(684, 212)
        Me.PnlLVcali.TabIndex = 213
        '
        'PnlLVcali1
        '
        Me.PnlLVcali1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlLVcali1.Controls.Add(Me.PictureBox1)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA)
        Me.PnlLVcali1.Controls.Add(Me.CmdLVcali_save)
        Me.PnlLVcali1.Controls.Add(Me.LbLV5)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB_sens_impulse)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA_sens_impulse)
        Me.PnlLVcali1.Controls.Add(Me.LbLV4)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB_gain)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA_gain)
        Me.PnlLVcali1.Controls.Add(Me.LbLV2)
        Me.PnlLVcali1.Controls.Add(Me.LbLV1)
        Me.PnlLVcali1.Controls.Add(Me.LbLV3)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB_adc)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA_adc)
        Me.PnlLVcali1.Controls.Add(Me.LbCnt)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB_Px)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA_Px)
        Me.PnlLVcali1.Controls.Add(Me.LbLVB_offset)
        Me.PnlLVcali1.Controls.Add(Me.LbLVA_offset)
        Me.PnlLVcali1.Controls.Add(Me.CmdLVcali_start)
        Me.PnlLVcali1.Controls.Add(Me.LbLVcali)
        Me.PnlLVcali1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlLVcali1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlLVcali1.Location = New System.Drawing.Point(1, 1)
        Me.PnlLVcali1.Name = "PnlLVcali1"
        Me.PnlLVcali1.Size = New System.Drawing.Size(682, 210)
        Me.PnlLVcali1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(5, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(178, 164)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 254
        Me.PictureBox1.TabStop = False
        '
        'LbLVB
        '
        Me.LbLVB.BackColor = System.Drawing.Color.Transparent
        Me.LbLVB.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB.ForeColor = System.Drawing.Color.Black
        Me.LbLVB.Location = New System.Drawing.Point(485, 26)
        Me.LbLVB.Name = "LbLVB"
        Me.LbLVB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB.TabIndex = 253
        Me.LbLVB.Text = "LV_B"
        Me.LbLVB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA
        '
        Me.LbLVA.BackColor = System.Drawing.Color.Transparent
        Me.LbLVA.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA.ForeColor = System.Drawing.Color.Black
        Me.LbLVA.Location = New System.Drawing.Point(385, 26)
        Me.LbLVA.Name = "LbLVA"
        Me.LbLVA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA.TabIndex = 252
        Me.LbLVA.Text = "LV_A"
        Me.LbLVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLV5
        '
        Me.LbLV5.BackColor = System.Drawing.Color.Transparent
        Me.LbLV5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLV5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLV5.ForeColor = System.Drawing.Color.Black
        Me.LbLV5.Location = New System.Drawing.Point(285, 173)
        Me.LbLV5.Name = "LbLV5"
        Me.LbLV5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLV5.Size = New System.Drawing.Size(87, 23)
        Me.LbLV5.TabIndex = 186
        Me.LbLV5.Text = "impulse"
        Me.LbLV5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLVB_sens_impulse
        '
        Me.LbLVB_sens_impulse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVB_sens_impulse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVB_sens_impulse.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB_sens_impulse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB_sens_impulse.ForeColor = System.Drawing.Color.Black
        Me.LbLVB_sens_impulse.Location = New System.Drawing.Point(485, 173)
        Me.LbLVB_sens_impulse.Name = "LbLVB_sens_impulse"
        Me.LbLVB_sens_impulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB_sens_impulse.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB_sens_impulse.TabIndex = 185
        Me.LbLVB_sens_impulse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA_sens_impulse
        '
        Me.LbLVA_sens_impulse.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVA_sens_impulse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVA_sens_impulse.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA_sens_impulse.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA_sens_impulse.ForeColor = System.Drawing.Color.Black
        Me.LbLVA_sens_impulse.Location = New System.Drawing.Point(385, 173)
        Me.LbLVA_sens_impulse.Name = "LbLVA_sens_impulse"
        Me.LbLVA_sens_impulse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA_sens_impulse.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA_sens_impulse.TabIndex = 184
        Me.LbLVA_sens_impulse.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLV4
        '
        Me.LbLV4.BackColor = System.Drawing.Color.Transparent
        Me.LbLV4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLV4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLV4.ForeColor = System.Drawing.Color.Black
        Me.LbLV4.Location = New System.Drawing.Point(285, 143)
        Me.LbLV4.Name = "LbLV4"
        Me.LbLV4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLV4.Size = New System.Drawing.Size(87, 23)
        Me.LbLV4.TabIndex = 183
        Me.LbLV4.Text = "adc gain"
        Me.LbLV4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLVB_gain
        '
        Me.LbLVB_gain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVB_gain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVB_gain.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB_gain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB_gain.ForeColor = System.Drawing.Color.Black
        Me.LbLVB_gain.Location = New System.Drawing.Point(485, 143)
        Me.LbLVB_gain.Name = "LbLVB_gain"
        Me.LbLVB_gain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB_gain.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB_gain.TabIndex = 182
        Me.LbLVB_gain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA_gain
        '
        Me.LbLVA_gain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVA_gain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVA_gain.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA_gain.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA_gain.ForeColor = System.Drawing.Color.Black
        Me.LbLVA_gain.Location = New System.Drawing.Point(385, 143)
        Me.LbLVA_gain.Name = "LbLVA_gain"
        Me.LbLVA_gain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA_gain.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA_gain.TabIndex = 181
        Me.LbLVA_gain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLV2
        '
        Me.LbLV2.BackColor = System.Drawing.Color.Transparent
        Me.LbLV2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLV2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLV2.ForeColor = System.Drawing.Color.Black
        Me.LbLV2.Location = New System.Drawing.Point(285, 83)
        Me.LbLV2.Name = "LbLV2"
        Me.LbLV2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLV2.Size = New System.Drawing.Size(87, 23)
        Me.LbLV2.TabIndex = 180
        Me.LbLV2.Text = "Px [adc]"
        Me.LbLV2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLV1
        '
        Me.LbLV1.BackColor = System.Drawing.Color.Transparent
        Me.LbLV1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLV1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLV1.ForeColor = System.Drawing.Color.Black
        Me.LbLV1.Location = New System.Drawing.Point(285, 53)
        Me.LbLV1.Name = "LbLV1"
        Me.LbLV1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLV1.Size = New System.Drawing.Size(87, 23)
        Me.LbLV1.TabIndex = 179
        Me.LbLV1.Text = "Px  [bar]"
        Me.LbLV1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLV3
        '
        Me.LbLV3.BackColor = System.Drawing.Color.Transparent
        Me.LbLV3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLV3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLV3.ForeColor = System.Drawing.Color.Black
        Me.LbLV3.Location = New System.Drawing.Point(285, 113)
        Me.LbLV3.Name = "LbLV3"
        Me.LbLV3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLV3.Size = New System.Drawing.Size(87, 23)
        Me.LbLV3.TabIndex = 178
        Me.LbLV3.Text = "adc offset"
        Me.LbLV3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbLVB_offset
        '
        Me.LbLVB_offset.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVB_offset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVB_offset.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVB_offset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVB_offset.ForeColor = System.Drawing.Color.Black
        Me.LbLVB_offset.Location = New System.Drawing.Point(485, 113)
        Me.LbLVB_offset.Name = "LbLVB_offset"
        Me.LbLVB_offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVB_offset.Size = New System.Drawing.Size(87, 23)
        Me.LbLVB_offset.TabIndex = 171
        Me.LbLVB_offset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbLVA_offset
        '
        Me.LbLVA_offset.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LbLVA_offset.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbLVA_offset.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLVA_offset.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVA_offset.ForeColor = System.Drawing.Color.Black
        Me.LbLVA_offset.Location = New System.Drawing.Point(385, 113)
        Me.LbLVA_offset.Name = "LbLVA_offset"
        Me.LbLVA_offset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLVA_offset.Size = New System.Drawing.Size(87, 23)
        Me.LbLVA_offset.TabIndex = 170
        Me.LbLVA_offset.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdLVcali_start
        '
        Me.CmdLVcali_start.BackColor = System.Drawing.Color.Transparent
        Me.CmdLVcali_start.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdLVcali_start.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdLVcali_start.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdLVcali_start.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdLVcali_start.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdLVcali_start.ForeColor = System.Drawing.Color.Black
        Me.CmdLVcali_start.Image = CType(resources.GetObject("CmdLVcali_start.Image"), System.Drawing.Image)
        Me.CmdLVcali_start.Location = New System.Drawing.Point(585, 51)
        Me.CmdLVcali_start.Name = "CmdLVcali_start"
        Me.CmdLVcali_start.Size = New System.Drawing.Size(85, 25)
        Me.CmdLVcali_start.TabIndex = 162
        Me.CmdLVcali_start.Text = "start"
        Me.CmdLVcali_start.UseVisualStyleBackColor = False
        '
        'LbLVcali
        '
        Me.LbLVcali.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbLVcali.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbLVcali.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLVcali.Location = New System.Drawing.Point(0, 0)
        Me.LbLVcali.Name = "LbLVcali"
        Me.LbLVcali.Size = New System.Drawing.Size(682, 22)
        Me.LbLVcali.TabIndex = 2
        Me.LbLVcali.Text = "Calibration:   LV"
        Me.LbLVcali.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'C_TORDAVEX
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1162, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlLVcali)
        Me.Controls.Add(Me.PnlSRAM)
        Me.Controls.Add(Me.PnlDAC)
        Me.Controls.Add(Me.PnlCaliRTD)
        Me.Controls.Add(Me.PnlIO)
        Me.Controls.Add(Me.PnlParam)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlTELTEFEN)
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
        Me.Name = "C_TORDAVEX"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlIO.ResumeLayout(False)
        Me.PnlIO1.ResumeLayout(False)
        Me.Pnl_TEMP.ResumeLayout(False)
        Me.Pnl_IGAS.ResumeLayout(False)
        Me.Pnl_AIR.ResumeLayout(False)
        Me.Pnl_PUMP.ResumeLayout(False)
        Me.Pnl_VAC.ResumeLayout(False)
        Me.Pnl_MIX.ResumeLayout(False)
        Me.Pnl_EV.ResumeLayout(False)
        Me.Pnl_MZ.ResumeLayout(False)
        Me.Pnl_AV_SUC.ResumeLayout(False)
        Me.Pnl_AV.ResumeLayout(False)
        Me.Pnl_ZG.ResumeLayout(False)
        Me.Pnl_I_SES.ResumeLayout(False)
        CType(Me.LedOff_I_SES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_I_SES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_FB_ZG.ResumeLayout(False)
        CType(Me.LedOff_FB_ZG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_FB_ZG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_RELAY.ResumeLayout(False)
        Me.Pnl_FB_IO.ResumeLayout(False)
        CType(Me.LedOff_FB_IO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_FB_IO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_FB_RIGHT.ResumeLayout(False)
        CType(Me.LedOff_FB_RIGHT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_FB_RIGHT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_FB_LEFT.ResumeLayout(False)
        CType(Me.LedOff_FB_LEFT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_FB_LEFT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_BU3.ResumeLayout(False)
        CType(Me.LedOff_BU3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_BU3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_BU1.ResumeLayout(False)
        CType(Me.LedOff_BU1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_BU1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPic.ResumeLayout(False)
        CType(Me.PicIO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_BU2.ResumeLayout(False)
        CType(Me.LedOff_BU2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn_BU2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTELTEFEN.ResumeLayout(False)
        Me.PnlTELTEFEN1.ResumeLayout(False)
        Me.PnlTELTEFEN1.PerformLayout()
        Me.PnlTELTEFENCmds.ResumeLayout(False)
        Me.PnlTELTEFENCmds.PerformLayout()
        Me.PnlParamCmds.ResumeLayout(False)
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlCmd.PerformLayout()
        Me.PnlParam.ResumeLayout(False)
        Me.PnlParam1.ResumeLayout(False)
        Me.PnlCaliRTD.ResumeLayout(False)
        Me.PnlCaliRTD1.ResumeLayout(False)
        Me.PnlCaliRTD1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDAC.ResumeLayout(False)
        Me.PnlDAC1.ResumeLayout(False)
        Me.PnlDAC1.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSRAM.ResumeLayout(False)
        Me.PnlSRAM1.ResumeLayout(False)
        Me.PnlSRAM1.PerformLayout()
        Me.PnlLVcali.ResumeLayout(False)
        Me.PnlLVcali1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
