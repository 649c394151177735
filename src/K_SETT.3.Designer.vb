Partial Class K_SETT
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_SETT))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.CmdOK = New System.Windows.Forms.Button
        Me.CboSelect = New System.Windows.Forms.ComboBox
        Me.CmdHelp = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdBack = New System.Windows.Forms.Button
        Me.CmdNext = New System.Windows.Forms.Button
        Me.TxtPlant = New System.Windows.Forms.TextBox
        Me.TxtSite = New System.Windows.Forms.TextBox
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.TxtPassword_repeated = New System.Windows.Forms.TextBox
        Me.TxtSignature = New System.Windows.Forms.TextBox
        Me.TxtPassword = New System.Windows.Forms.TextBox
        Me.TxtUsername = New System.Windows.Forms.TextBox
        Me.CmdID = New System.Windows.Forms.Button
        Me.CboDevice = New System.Windows.Forms.ComboBox
        Me.FgRights = New System.Windows.Forms.DataGridView
        Me.CellfgR_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgR_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgR_2 = New System.Windows.Forms.DataGridViewImageColumn
        Me.CellfgR_3 = New System.Windows.Forms.DataGridViewImageColumn
        Me.CellfgR_4 = New System.Windows.Forms.DataGridViewImageColumn
        Me.CellfgR_5 = New System.Windows.Forms.DataGridViewImageColumn
        Me.PnlRegistration = New System.Windows.Forms.Panel
        Me.PnlRegistration1 = New System.Windows.Forms.Panel
        Me.LbHeadSetup2 = New System.Windows.Forms.Label
        Me.PicRcode = New System.Windows.Forms.PictureBox
        Me.Lb0 = New System.Windows.Forms.Label
        Me.Lb1 = New System.Windows.Forms.Label
        Me.Lb2 = New System.Windows.Forms.Label
        Me.LbIdty_1 = New System.Windows.Forms.Label
        Me.TxtIdty = New System.Windows.Forms.TextBox
        Me.PnlAdministrator = New System.Windows.Forms.Panel
        Me.PnlAdministrator1 = New System.Windows.Forms.Panel
        Me.PicUser = New System.Windows.Forms.PictureBox
        Me.Lb6 = New System.Windows.Forms.Label
        Me.Lb5 = New System.Windows.Forms.Label
        Me.Lb4 = New System.Windows.Forms.Label
        Me.Lb3 = New System.Windows.Forms.Label
        Me.LbHeadReg = New System.Windows.Forms.Label
        Me.PnlTELTEFEN0 = New System.Windows.Forms.Panel
        Me.PnlTELTEFEN1 = New System.Windows.Forms.Panel
        Me.Opt_TELTEFEN = New System.Windows.Forms.RadioButton
        Me.Pic_TELTEFEN = New System.Windows.Forms.PictureBox
        Me.Opt_TELTEFEN_simulated = New System.Windows.Forms.RadioButton
        Me.LbInterface = New System.Windows.Forms.Label
        Me.PnlDriver0 = New System.Windows.Forms.Panel
        Me.PnlDriver1 = New System.Windows.Forms.Panel
        Me.LbWin = New System.Windows.Forms.Label
        Me.OS32 = New System.Windows.Forms.RadioButton
        Me.OS64 = New System.Windows.Forms.RadioButton
        Me.LbSep = New System.Windows.Forms.Label
        Me.CmdPeakCancel = New System.Windows.Forms.Button
        Me.CmdPeakInstall = New System.Windows.Forms.Button
        Me.LbC_3 = New System.Windows.Forms.Label
        Me.LbC_1 = New System.Windows.Forms.Label
        Me.Pic_Peak = New System.Windows.Forms.PictureBox
        Me.LbHeadDriver = New System.Windows.Forms.Label
        Me.LbPeak = New System.Windows.Forms.Label
        Me.PnlCAN0 = New System.Windows.Forms.Panel
        Me.PnlCAN1 = New System.Windows.Forms.Panel
        Me.LbCAN = New System.Windows.Forms.Label
        Me.PicCAN = New System.Windows.Forms.PictureBox
        Me.LbCanUsb = New System.Windows.Forms.Label
        Me.FgUser = New System.Windows.Forms.DataGridView
        Me.CfgUser_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgUser_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgUser_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgUser_3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgUser_4 = New System.Windows.Forms.DataGridViewImageColumn
        Me.CfgUser_5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.ImlSign = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlSetup1 = New System.Windows.Forms.Panel
        Me.PnlOS = New System.Windows.Forms.Panel
        Me.PnlOS1 = New System.Windows.Forms.Panel
        Me.LbOS = New System.Windows.Forms.Label
        Me.LbHeadOS = New System.Windows.Forms.Label
        Me.PnlInfo = New System.Windows.Forms.Panel
        Me.PnlInfo1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmdTrNew = New System.Windows.Forms.Button
        Me.CmdTrEdit = New System.Windows.Forms.Button
        Me.LbInfo = New System.Windows.Forms.Label
        Me.CmdFormat = New System.Windows.Forms.Button
        Me.LbFormat = New System.Windows.Forms.Label
        Me.CmdInfo = New System.Windows.Forms.Button
        Me.CboFormat = New System.Windows.Forms.ComboBox
        Me.CboInfo = New System.Windows.Forms.ComboBox
        Me.LbHeadInfo = New System.Windows.Forms.Label
        Me.PnlManu = New System.Windows.Forms.Panel
        Me.PnlManu1 = New System.Windows.Forms.Panel
        Me.CboManual = New System.Windows.Forms.ComboBox
        Me.LbHeadManu = New System.Windows.Forms.Label
        Me.PnlSetup2 = New System.Windows.Forms.Panel
        Me.PnlSetup3 = New System.Windows.Forms.Panel
        Me.Info3_3 = New System.Windows.Forms.Label
        Me.Info3_2 = New System.Windows.Forms.Label
        Me.PnlSetup6 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Chk_electronic = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.CmdDefaultSettings = New System.Windows.Forms.Button
        Me.Chk_master = New System.Windows.Forms.CheckBox
        Me.Chk_autologin = New System.Windows.Forms.CheckBox
        Me.PnlDriver = New System.Windows.Forms.Panel
        Me.PnlCANID = New System.Windows.Forms.Panel
        Me.PicWait = New System.Windows.Forms.PictureBox
        Me.PnlUsers = New System.Windows.Forms.Panel
        Me.PnlRights = New System.Windows.Forms.Panel
        Me.PnlSetup4 = New System.Windows.Forms.Panel
        Me.PnlPiezo = New System.Windows.Forms.Panel
        Me.PnlPiezo1 = New System.Windows.Forms.Panel
        Me.Info4_2 = New System.Windows.Forms.Label
        Me.LbUB = New System.Windows.Forms.Label
        Me.LbUA = New System.Windows.Forms.Label
        Me.TxtSensitivity_B = New System.Windows.Forms.TextBox
        Me.TxtSensitivity_A = New System.Windows.Forms.TextBox
        Me.CboSensor_B = New System.Windows.Forms.ComboBox
        Me.CboSensor_A = New System.Windows.Forms.ComboBox
        Me.LbPiezo = New System.Windows.Forms.Label
        Me.LbSA = New System.Windows.Forms.Label
        Me.LbSB = New System.Windows.Forms.Label
        Me.PnlEquipment = New System.Windows.Forms.Panel
        Me.PnlEquipment1 = New System.Windows.Forms.Panel
        Me.Info4_1 = New System.Windows.Forms.Label
        Me.CboAltitude = New System.Windows.Forms.ComboBox
        Me.TxtAltitude = New System.Windows.Forms.TextBox
        Me.LbA = New System.Windows.Forms.Label
        Me.TxtVessel_serial = New System.Windows.Forms.TextBox
        Me.LbSN = New System.Windows.Forms.Label
        Me.CboIgniters = New System.Windows.Forms.ComboBox
        Me.CboNozzle = New System.Windows.Forms.ComboBox
        Me.CboVessel = New System.Windows.Forms.ComboBox
        Me.LbEquip = New System.Windows.Forms.Label
        Me.TxtIgniters = New System.Windows.Forms.TextBox
        Me.LbV = New System.Windows.Forms.Label
        Me.TxtNozzle = New System.Windows.Forms.TextBox
        Me.LbI = New System.Windows.Forms.Label
        Me.LbN = New System.Windows.Forms.Label
        Me.CmdCAN = New System.Windows.Forms.Button
        Me.CmdDriver = New System.Windows.Forms.Button
        Me.CmdSetup6 = New System.Windows.Forms.Button
        Me.CmdSetup3 = New System.Windows.Forms.Button
        Me.CmdSetup2 = New System.Windows.Forms.Button
        Me.CmdSetup1 = New System.Windows.Forms.Button
        Me.CmdUsers = New System.Windows.Forms.Button
        Me.CmdRights = New System.Windows.Forms.Button
        Me.CmdSetup4 = New System.Windows.Forms.Button
        Me.CmdSetup5 = New System.Windows.Forms.Button
        Me.PnlSetup5_311 = New System.Windows.Forms.Panel
        Me.LbPz = New System.Windows.Forms.Label
        Me.LbPv = New System.Windows.Forms.Label
        Me.LbTempCtrl = New System.Windows.Forms.Label
        Me.LbPumpCtrl = New System.Windows.Forms.Label
        Me.LbInert21 = New System.Windows.Forms.Label
        Me.LbAir21 = New System.Windows.Forms.Label
        Me.LbVacuum = New System.Windows.Forms.Label
        Me.LbInertFuel = New System.Windows.Forms.Label
        Me.LbAirPurge = New System.Windows.Forms.Label
        Me.PnlSetup5 = New System.Windows.Forms.Panel
        Me.PnlSetup5_1m3 = New System.Windows.Forms.Panel
        Me.LbAmbientPressure = New System.Windows.Forms.Label
        Me.LbSafety = New System.Windows.Forms.Label
        Me.LbVesselTemperature = New System.Windows.Forms.Label
        Me.PnlSetup5_310 = New System.Windows.Forms.Panel
        Me.Lb0Pv = New System.Windows.Forms.Label
        Me.Lb0Pz = New System.Windows.Forms.Label
        Me.Lb0Air21 = New System.Windows.Forms.Label
        Me.Lb0Vacuum = New System.Windows.Forms.Label
        Me.Lb0TempCtrl = New System.Windows.Forms.Label
        Me.PnlHead5 = New System.Windows.Forms.Panel
        Me.Opt311 = New System.Windows.Forms.RadioButton
        Me.Opt310 = New System.Windows.Forms.RadioButton
        Me.LbPneum = New System.Windows.Forms.Label
        CType(Me.FgRights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlRegistration.SuspendLayout()
        Me.PnlRegistration1.SuspendLayout()
        CType(Me.PicRcode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlAdministrator.SuspendLayout()
        Me.PnlAdministrator1.SuspendLayout()
        CType(Me.PicUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTELTEFEN0.SuspendLayout()
        Me.PnlTELTEFEN1.SuspendLayout()
        CType(Me.Pic_TELTEFEN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlDriver0.SuspendLayout()
        Me.PnlDriver1.SuspendLayout()
        CType(Me.Pic_Peak, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCAN0.SuspendLayout()
        Me.PnlCAN1.SuspendLayout()
        CType(Me.PicCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        Me.PnlSetup1.SuspendLayout()
        Me.PnlOS.SuspendLayout()
        Me.PnlOS1.SuspendLayout()
        Me.PnlInfo.SuspendLayout()
        Me.PnlInfo1.SuspendLayout()
        Me.PnlManu.SuspendLayout()
        Me.PnlManu1.SuspendLayout()
        Me.PnlSetup2.SuspendLayout()
        Me.PnlSetup3.SuspendLayout()
        Me.PnlSetup6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.PnlDriver.SuspendLayout()
        Me.PnlCANID.SuspendLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlUsers.SuspendLayout()
        Me.PnlRights.SuspendLayout()
        Me.PnlSetup4.SuspendLayout()
        Me.PnlPiezo.SuspendLayout()
        Me.PnlPiezo1.SuspendLayout()
        Me.PnlEquipment.SuspendLayout()
        Me.PnlEquipment1.SuspendLayout()
        Me.PnlSetup5_311.SuspendLayout()
        Me.PnlSetup5.SuspendLayout()
        Me.PnlSetup5_1m3.SuspendLayout()
        Me.PnlSetup5_310.SuspendLayout()
        Me.PnlHead5.SuspendLayout()
        Me.SuspendLayout()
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
        Me.CmdOK.Location = New System.Drawing.Point(687, 520)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(42, 42)
        Me.CmdOK.TabIndex = 1
        Me.CmdOK.TabStop = False
        Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdOK.UseVisualStyleBackColor = False
        Me.CmdOK.Visible = False
        '
        'CboSelect
        '
        Me.CboSelect.BackColor = System.Drawing.Color.White
        Me.CboSelect.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboSelect.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSelect.ForeColor = System.Drawing.Color.Black
        Me.CboSelect.ItemHeight = 17
        Me.CboSelect.Location = New System.Drawing.Point(268, 118)
        Me.CboSelect.Margin = New System.Windows.Forms.Padding(0)
        Me.CboSelect.Name = "CboSelect"
        Me.CboSelect.Size = New System.Drawing.Size(125, 25)
        Me.CboSelect.TabIndex = 0
        Me.CboSelect.Visible = False
        '
        'CmdHelp
        '
        Me.CmdHelp.BackColor = System.Drawing.Color.Transparent
        Me.CmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdHelp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdHelp.FlatAppearance.BorderSize = 0
        Me.CmdHelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdHelp.Image = CType(resources.GetObject("CmdHelp.Image"), System.Drawing.Image)
        Me.CmdHelp.Location = New System.Drawing.Point(362, 4)
        Me.CmdHelp.Name = "CmdHelp"
        Me.CmdHelp.Size = New System.Drawing.Size(32, 32)
        Me.CmdHelp.TabIndex = 1
        Me.CmdHelp.TabStop = False
        Me.CmdHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdHelp.UseVisualStyleBackColor = False
        Me.CmdHelp.Visible = False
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
        Me.CmdExit.Location = New System.Drawing.Point(706, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 0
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
        'CmdBack
        '
        Me.CmdBack.AutoEllipsis = True
        Me.CmdBack.BackColor = System.Drawing.Color.Transparent
        Me.CmdBack.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdBack.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdBack.ForeColor = System.Drawing.Color.Black
        Me.CmdBack.Location = New System.Drawing.Point(401, 520)
        Me.CmdBack.Name = "CmdBack"
        Me.CmdBack.Size = New System.Drawing.Size(92, 44)
        Me.CmdBack.TabIndex = 2
        Me.CmdBack.TabStop = False
        Me.CmdBack.Text = "back"
        Me.CmdBack.UseVisualStyleBackColor = False
        Me.CmdBack.Visible = False
        '
        'CmdNext
        '
        Me.CmdNext.AutoEllipsis = True
        Me.CmdNext.BackColor = System.Drawing.Color.Transparent
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNext.ForeColor = System.Drawing.Color.Black
        Me.CmdNext.Location = New System.Drawing.Point(507, 520)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(164, 44)
        Me.CmdNext.TabIndex = 0
        Me.CmdNext.Text = "next"
        Me.CmdNext.UseVisualStyleBackColor = False
        Me.CmdNext.Visible = False
        '
        'TxtPlant
        '
        Me.TxtPlant.AcceptsReturn = True
        Me.TxtPlant.BackColor = System.Drawing.Color.White
        Me.TxtPlant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPlant.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlant.ForeColor = System.Drawing.Color.Black
        Me.TxtPlant.Location = New System.Drawing.Point(282, 38)
        Me.TxtPlant.MaxLength = 0
        Me.TxtPlant.Name = "TxtPlant"
        Me.TxtPlant.Size = New System.Drawing.Size(277, 23)
        Me.TxtPlant.TabIndex = 0
        Me.TxtPlant.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPlant.WordWrap = False
        '
        'TxtSite
        '
        Me.TxtSite.AcceptsReturn = True
        Me.TxtSite.BackColor = System.Drawing.Color.White
        Me.TxtSite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSite.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSite.ForeColor = System.Drawing.Color.Black
        Me.TxtSite.Location = New System.Drawing.Point(282, 68)
        Me.TxtSite.MaxLength = 0
        Me.TxtSite.Name = "TxtSite"
        Me.TxtSite.Size = New System.Drawing.Size(277, 23)
        Me.TxtSite.TabIndex = 1
        Me.TxtSite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtSite.WordWrap = False
        '
        'TxtEmail
        '
        Me.TxtEmail.AcceptsReturn = True
        Me.TxtEmail.BackColor = System.Drawing.Color.White
        Me.TxtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtEmail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEmail.ForeColor = System.Drawing.Color.Black
        Me.TxtEmail.Location = New System.Drawing.Point(282, 98)
        Me.TxtEmail.MaxLength = 0
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(277, 23)
        Me.TxtEmail.TabIndex = 2
        Me.TxtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPassword_repeated
        '
        Me.TxtPassword_repeated.AcceptsReturn = True
        Me.TxtPassword_repeated.BackColor = System.Drawing.Color.White
        Me.TxtPassword_repeated.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPassword_repeated.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword_repeated.ForeColor = System.Drawing.Color.Black
        Me.TxtPassword_repeated.Location = New System.Drawing.Point(371, 128)
        Me.TxtPassword_repeated.MaxLength = 0
        Me.TxtPassword_repeated.Name = "TxtPassword_repeated"
        Me.TxtPassword_repeated.Size = New System.Drawing.Size(175, 23)
        Me.TxtPassword_repeated.TabIndex = 3
        Me.TxtPassword_repeated.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPassword_repeated.UseSystemPasswordChar = True
        Me.TxtPassword_repeated.WordWrap = False
        '
        'TxtSignature
        '
        Me.TxtSignature.AcceptsReturn = True
        Me.TxtSignature.BackColor = System.Drawing.Color.White
        Me.TxtSignature.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSignature.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSignature.ForeColor = System.Drawing.Color.Black
        Me.TxtSignature.Location = New System.Drawing.Point(371, 38)
        Me.TxtSignature.MaxLength = 0
        Me.TxtSignature.Name = "TxtSignature"
        Me.TxtSignature.Size = New System.Drawing.Size(175, 23)
        Me.TxtSignature.TabIndex = 0
        Me.TxtSignature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtSignature.WordWrap = False
        '
        'TxtPassword
        '
        Me.TxtPassword.AcceptsReturn = True
        Me.TxtPassword.BackColor = System.Drawing.Color.White
        Me.TxtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPassword.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPassword.ForeColor = System.Drawing.Color.Black
        Me.TxtPassword.Location = New System.Drawing.Point(371, 98)
        Me.TxtPassword.MaxLength = 0
        Me.TxtPassword.Name = "TxtPassword"
        Me.TxtPassword.Size = New System.Drawing.Size(175, 23)
        Me.TxtPassword.TabIndex = 2
        Me.TxtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPassword.UseSystemPasswordChar = True
        Me.TxtPassword.WordWrap = False
        '
        'TxtUsername
        '
        Me.TxtUsername.AcceptsReturn = True
        Me.TxtUsername.BackColor = System.Drawing.Color.White
        Me.TxtUsername.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtUsername.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtUsername.ForeColor = System.Drawing.Color.Black
        Me.TxtUsername.Location = New System.Drawing.Point(371, 68)
        Me.TxtUsername.MaxLength = 0
        Me.TxtUsername.Name = "TxtUsername"
        Me.TxtUsername.Size = New System.Drawing.Size(175, 23)
        Me.TxtUsername.TabIndex = 1
        Me.TxtUsername.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtUsername.WordWrap = False
        '
        'CmdID
        '
        Me.CmdID.BackColor = System.Drawing.Color.Transparent
        Me.CmdID.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdID.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdID.ForeColor = System.Drawing.Color.Black
        Me.CmdID.Location = New System.Drawing.Point(126, 58)
        Me.CmdID.Name = "CmdID"
        Me.CmdID.Size = New System.Drawing.Size(300, 29)
        Me.CmdID.TabIndex = 0
        Me.CmdID.Text = "change ID"
        Me.CmdID.UseVisualStyleBackColor = False
        Me.CmdID.Visible = False
        '
        'CboDevice
        '
        Me.CboDevice.BackColor = System.Drawing.Color.White
        Me.CboDevice.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDevice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboDevice.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboDevice.ForeColor = System.Drawing.Color.Black
        Me.CboDevice.ItemHeight = 17
        Me.CboDevice.Location = New System.Drawing.Point(450, 60)
        Me.CboDevice.Margin = New System.Windows.Forms.Padding(0)
        Me.CboDevice.Name = "CboDevice"
        Me.CboDevice.Size = New System.Drawing.Size(110, 25)
        Me.CboDevice.TabIndex = 147
        Me.CboDevice.Visible = False
        '
        'FgRights
        '
        Me.FgRights.AllowUserToAddRows = False
        Me.FgRights.AllowUserToDeleteRows = False
        Me.FgRights.AllowUserToResizeColumns = False
        Me.FgRights.AllowUserToResizeRows = False
        Me.FgRights.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgRights.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgRights.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.FgRights.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgRights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FgRights.ColumnHeadersHeight = 30
        Me.FgRights.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgRights.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CellfgR_0, Me.CellfgR_1, Me.CellfgR_2, Me.CellfgR_3, Me.CellfgR_4, Me.CellfgR_5})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgRights.DefaultCellStyle = DataGridViewCellStyle7
        Me.FgRights.Dock = System.Windows.Forms.DockStyle.Top
        Me.FgRights.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.FgRights.EnableHeadersVisualStyles = False
        Me.FgRights.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgRights.Location = New System.Drawing.Point(0, 0)
        Me.FgRights.MultiSelect = False
        Me.FgRights.Name = "FgRights"
        Me.FgRights.RowHeadersVisible = False
        Me.FgRights.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.FgRights.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.FgRights.RowTemplate.Height = 20
        Me.FgRights.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgRights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgRights.ShowCellErrors = False
        Me.FgRights.ShowCellToolTips = False
        Me.FgRights.ShowEditingIcon = False
        Me.FgRights.ShowRowErrors = False
        Me.FgRights.Size = New System.Drawing.Size(756, 354)
        Me.FgRights.TabIndex = 0
        Me.FgRights.TabStop = False
        '
        'CellfgR_0
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.Menu
        Me.CellfgR_0.DefaultCellStyle = DataGridViewCellStyle5
        Me.CellfgR_0.Frozen = True
        Me.CellfgR_0.HeaderText = ""
        Me.CellfgR_0.Name = "CellfgR_0"
        Me.CellfgR_0.ReadOnly = True
        Me.CellfgR_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgR_0.Width = 30
        '
        'CellfgR_1
        '
        Me.CellfgR_1.Frozen = True
        Me.CellfgR_1.HeaderText = ""
        Me.CellfgR_1.Name = "CellfgR_1"
        Me.CellfgR_1.ReadOnly = True
        Me.CellfgR_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgR_1.Width = 222
        '
        'CellfgR_2
        '
        DataGridViewCellStyle6.NullValue = "nothing"
        Me.CellfgR_2.DefaultCellStyle = DataGridViewCellStyle6
        Me.CellfgR_2.Frozen = True
        Me.CellfgR_2.HeaderText = "Administrator"
        Me.CellfgR_2.Name = "CellfgR_2"
        Me.CellfgR_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_2.Width = 85
        '
        'CellfgR_3
        '
        Me.CellfgR_3.Frozen = True
        Me.CellfgR_3.HeaderText = "Service"
        Me.CellfgR_3.Name = "CellfgR_3"
        Me.CellfgR_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_3.Width = 85
        '
        'CellfgR_4
        '
        Me.CellfgR_4.Frozen = True
        Me.CellfgR_4.HeaderText = "Supervisor"
        Me.CellfgR_4.Name = "CellfgR_4"
        Me.CellfgR_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_4.Width = 85
        '
        'CellfgR_5
        '
        Me.CellfgR_5.Frozen = True
        Me.CellfgR_5.HeaderText = "Operator"
        Me.CellfgR_5.Name = "CellfgR_5"
        Me.CellfgR_5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgR_5.Width = 85
        '
        'PnlRegistration
        '
        Me.PnlRegistration.BackColor = System.Drawing.Color.White
        Me.PnlRegistration.Controls.Add(Me.PnlRegistration1)
        Me.PnlRegistration.Location = New System.Drawing.Point(30, 28)
        Me.PnlRegistration.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlRegistration.Name = "PnlRegistration"
        Me.PnlRegistration.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlRegistration.Size = New System.Drawing.Size(700, 142)
        Me.PnlRegistration.TabIndex = 8
        '
        'PnlRegistration1
        '
        Me.PnlRegistration1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlRegistration1.Controls.Add(Me.LbHeadSetup2)
        Me.PnlRegistration1.Controls.Add(Me.PicRcode)
        Me.PnlRegistration1.Controls.Add(Me.Lb0)
        Me.PnlRegistration1.Controls.Add(Me.Lb1)
        Me.PnlRegistration1.Controls.Add(Me.Lb2)
        Me.PnlRegistration1.Controls.Add(Me.TxtPlant)
        Me.PnlRegistration1.Controls.Add(Me.TxtSite)
        Me.PnlRegistration1.Controls.Add(Me.TxtEmail)
        Me.PnlRegistration1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlRegistration1.Location = New System.Drawing.Point(1, 1)
        Me.PnlRegistration1.Name = "PnlRegistration1"
        Me.PnlRegistration1.Size = New System.Drawing.Size(698, 140)
        Me.PnlRegistration1.TabIndex = 0
        '
        'LbHeadSetup2
        '
        Me.LbHeadSetup2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadSetup2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadSetup2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadSetup2.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadSetup2.Name = "LbHeadSetup2"
        Me.LbHeadSetup2.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbHeadSetup2.Size = New System.Drawing.Size(698, 25)
        Me.LbHeadSetup2.TabIndex = 89
        Me.LbHeadSetup2.Text = "Company"
        Me.LbHeadSetup2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PicRcode
        '
        Me.PicRcode.BackColor = System.Drawing.Color.Transparent
        Me.PicRcode.Image = CType(resources.GetObject("PicRcode.Image"), System.Drawing.Image)
        Me.PicRcode.Location = New System.Drawing.Point(20, 38)
        Me.PicRcode.Name = "PicRcode"
        Me.PicRcode.Size = New System.Drawing.Size(44, 49)
        Me.PicRcode.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicRcode.TabIndex = 87
        Me.PicRcode.TabStop = False
        '
        'Lb0
        '
        Me.Lb0.BackColor = System.Drawing.Color.Transparent
        Me.Lb0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb0.ForeColor = System.Drawing.Color.Navy
        Me.Lb0.Location = New System.Drawing.Point(70, 38)
        Me.Lb0.Name = "Lb0"
        Me.Lb0.Size = New System.Drawing.Size(198, 23)
        Me.Lb0.TabIndex = 80
        Me.Lb0.Text = "my Plant"
        Me.Lb0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb1
        '
        Me.Lb1.BackColor = System.Drawing.Color.Transparent
        Me.Lb1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1.ForeColor = System.Drawing.Color.Navy
        Me.Lb1.Location = New System.Drawing.Point(70, 68)
        Me.Lb1.Name = "Lb1"
        Me.Lb1.Size = New System.Drawing.Size(198, 23)
        Me.Lb1.TabIndex = 84
        Me.Lb1.Text = "my Site"
        Me.Lb1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb2
        '
        Me.Lb2.BackColor = System.Drawing.Color.Transparent
        Me.Lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb2.ForeColor = System.Drawing.Color.Navy
        Me.Lb2.Location = New System.Drawing.Point(70, 98)
        Me.Lb2.Name = "Lb2"
        Me.Lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb2.Size = New System.Drawing.Size(198, 23)
        Me.Lb2.TabIndex = 88
        Me.Lb2.Text = "E-mail"
        Me.Lb2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbIdty_1
        '
        Me.LbIdty_1.BackColor = System.Drawing.Color.Transparent
        Me.LbIdty_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIdty_1.ForeColor = System.Drawing.Color.Navy
        Me.LbIdty_1.Location = New System.Drawing.Point(22, 158)
        Me.LbIdty_1.Name = "LbIdty_1"
        Me.LbIdty_1.Size = New System.Drawing.Size(331, 22)
        Me.LbIdty_1.TabIndex = 25
        Me.LbIdty_1.Text = "TELTEFEN-filename starts with"
        Me.LbIdty_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtIdty
        '
        Me.TxtIdty.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIdty.ForeColor = System.Drawing.Color.Black
        Me.TxtIdty.Location = New System.Drawing.Point(371, 158)
        Me.TxtIdty.MaxLength = 120
        Me.TxtIdty.Name = "TxtIdty"
        Me.TxtIdty.Size = New System.Drawing.Size(175, 23)
        Me.TxtIdty.TabIndex = 4
        Me.TxtIdty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtIdty.WordWrap = False
        '
        'PnlAdministrator
        '
        Me.PnlAdministrator.BackColor = System.Drawing.Color.White
        Me.PnlAdministrator.Controls.Add(Me.PnlAdministrator1)
        Me.PnlAdministrator.Location = New System.Drawing.Point(30, 28)
        Me.PnlAdministrator.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlAdministrator.Name = "PnlAdministrator"
        Me.PnlAdministrator.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlAdministrator.Size = New System.Drawing.Size(700, 203)
        Me.PnlAdministrator.TabIndex = 11
        '
        'PnlAdministrator1
        '
        Me.PnlAdministrator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlAdministrator1.Controls.Add(Me.LbIdty_1)
        Me.PnlAdministrator1.Controls.Add(Me.PicUser)
        Me.PnlAdministrator1.Controls.Add(Me.Lb6)
        Me.PnlAdministrator1.Controls.Add(Me.Lb5)
        Me.PnlAdministrator1.Controls.Add(Me.Lb4)
        Me.PnlAdministrator1.Controls.Add(Me.Lb3)
        Me.PnlAdministrator1.Controls.Add(Me.TxtIdty)
        Me.PnlAdministrator1.Controls.Add(Me.TxtPassword_repeated)
        Me.PnlAdministrator1.Controls.Add(Me.TxtSignature)
        Me.PnlAdministrator1.Controls.Add(Me.TxtPassword)
        Me.PnlAdministrator1.Controls.Add(Me.TxtUsername)
        Me.PnlAdministrator1.Controls.Add(Me.LbHeadReg)
        Me.PnlAdministrator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlAdministrator1.Location = New System.Drawing.Point(1, 1)
        Me.PnlAdministrator1.Name = "PnlAdministrator1"
        Me.PnlAdministrator1.Size = New System.Drawing.Size(698, 201)
        Me.PnlAdministrator1.TabIndex = 0
        '
        'PicUser
        '
        Me.PicUser.Image = CType(resources.GetObject("PicUser.Image"), System.Drawing.Image)
        Me.PicUser.Location = New System.Drawing.Point(20, 38)
        Me.PicUser.Name = "PicUser"
        Me.PicUser.Size = New System.Drawing.Size(50, 46)
        Me.PicUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicUser.TabIndex = 28
        Me.PicUser.TabStop = False
        '
        'Lb6
        '
        Me.Lb6.BackColor = System.Drawing.Color.Transparent
        Me.Lb6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb6.ForeColor = System.Drawing.Color.Navy
        Me.Lb6.Location = New System.Drawing.Point(92, 128)
        Me.Lb6.Name = "Lb6"
        Me.Lb6.Size = New System.Drawing.Size(261, 23)
        Me.Lb6.TabIndex = 25
        Me.Lb6.Text = "Password  confirmation"
        Me.Lb6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb5
        '
        Me.Lb5.BackColor = System.Drawing.Color.Transparent
        Me.Lb5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb5.ForeColor = System.Drawing.Color.Navy
        Me.Lb5.Location = New System.Drawing.Point(92, 98)
        Me.Lb5.Name = "Lb5"
        Me.Lb5.Size = New System.Drawing.Size(261, 23)
        Me.Lb5.TabIndex = 22
        Me.Lb5.Text = "Password"
        Me.Lb5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb4
        '
        Me.Lb4.BackColor = System.Drawing.Color.Transparent
        Me.Lb4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb4.ForeColor = System.Drawing.Color.Navy
        Me.Lb4.Location = New System.Drawing.Point(92, 68)
        Me.Lb4.Name = "Lb4"
        Me.Lb4.Size = New System.Drawing.Size(261, 23)
        Me.Lb4.TabIndex = 18
        Me.Lb4.Text = "Username   (shortcut)"
        Me.Lb4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb3
        '
        Me.Lb3.BackColor = System.Drawing.Color.Transparent
        Me.Lb3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb3.ForeColor = System.Drawing.Color.Navy
        Me.Lb3.Location = New System.Drawing.Point(92, 38)
        Me.Lb3.Name = "Lb3"
        Me.Lb3.Size = New System.Drawing.Size(261, 23)
        Me.Lb3.TabIndex = 15
        Me.Lb3.Text = "Signature    (full name)"
        Me.Lb3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbHeadReg
        '
        Me.LbHeadReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadReg.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadReg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadReg.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadReg.Name = "LbHeadReg"
        Me.LbHeadReg.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbHeadReg.Size = New System.Drawing.Size(698, 25)
        Me.LbHeadReg.TabIndex = 2
        Me.LbHeadReg.Text = "Administrator"
        Me.LbHeadReg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlTELTEFEN0
        '
        Me.PnlTELTEFEN0.BackColor = System.Drawing.Color.White
        Me.PnlTELTEFEN0.Controls.Add(Me.PnlTELTEFEN1)
        Me.PnlTELTEFEN0.Location = New System.Drawing.Point(78, 15)
        Me.PnlTELTEFEN0.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlTELTEFEN0.Name = "PnlTELTEFEN0"
        Me.PnlTELTEFEN0.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlTELTEFEN0.Size = New System.Drawing.Size(600, 142)
        Me.PnlTELTEFEN0.TabIndex = 20
        '
        'PnlTELTEFEN1
        '
        Me.PnlTELTEFEN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlTELTEFEN1.Controls.Add(Me.Opt_TELTEFEN)
        Me.PnlTELTEFEN1.Controls.Add(Me.Pic_TELTEFEN)
        Me.PnlTELTEFEN1.Controls.Add(Me.Opt_TELTEFEN_simulated)
        Me.PnlTELTEFEN1.Controls.Add(Me.LbInterface)
        Me.PnlTELTEFEN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTELTEFEN1.Location = New System.Drawing.Point(1, 1)
        Me.PnlTELTEFEN1.Name = "PnlTELTEFEN1"
        Me.PnlTELTEFEN1.Size = New System.Drawing.Size(598, 140)
        Me.PnlTELTEFEN1.TabIndex = 0
        '
        'Opt_TELTEFEN
        '
        Me.Opt_TELTEFEN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Opt_TELTEFEN.Checked = True
        Me.Opt_TELTEFEN.ForeColor = System.Drawing.Color.Navy
        Me.Opt_TELTEFEN.Location = New System.Drawing.Point(162, 52)
        Me.Opt_TELTEFEN.Name = "Opt_TELTEFEN"
        Me.Opt_TELTEFEN.Size = New System.Drawing.Size(406, 28)
        Me.Opt_TELTEFEN.TabIndex = 0
        Me.Opt_TELTEFEN.TabStop = True
        Me.Opt_TELTEFEN.Text = " Apparatus is connected       ( CAN  -  PC )"
        Me.Opt_TELTEFEN.UseVisualStyleBackColor = False
        '
        'Pic_TELTEFEN
        '
        Me.Pic_TELTEFEN.Image = CType(resources.GetObject("Pic_TELTEFEN.Image"), System.Drawing.Image)
        Me.Pic_TELTEFEN.Location = New System.Drawing.Point(20, 32)
        Me.Pic_TELTEFEN.Name = "Pic_TELTEFEN"
        Me.Pic_TELTEFEN.Size = New System.Drawing.Size(87, 100)
        Me.Pic_TELTEFEN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_TELTEFEN.TabIndex = 150
        Me.Pic_TELTEFEN.TabStop = False
        '
        'Opt_TELTEFEN_simulated
        '
        Me.Opt_TELTEFEN_simulated.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Opt_TELTEFEN_simulated.ForeColor = System.Drawing.Color.Navy
        Me.Opt_TELTEFEN_simulated.Location = New System.Drawing.Point(162, 87)
        Me.Opt_TELTEFEN_simulated.Name = "Opt_TELTEFEN_simulated"
        Me.Opt_TELTEFEN_simulated.Size = New System.Drawing.Size(406, 28)
        Me.Opt_TELTEFEN_simulated.TabIndex = 1
        Me.Opt_TELTEFEN_simulated.TabStop = True
        Me.Opt_TELTEFEN_simulated.Text = " Apparatus is simulated"
        Me.Opt_TELTEFEN_simulated.UseVisualStyleBackColor = False
        '
        'LbInterface
        '
        Me.LbInterface.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbInterface.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbInterface.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInterface.Location = New System.Drawing.Point(0, 0)
        Me.LbInterface.Name = "LbInterface"
        Me.LbInterface.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbInterface.Size = New System.Drawing.Size(598, 25)
        Me.LbInterface.TabIndex = 2
        Me.LbInterface.Text = "Interface"
        Me.LbInterface.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlDriver0
        '
        Me.PnlDriver0.BackColor = System.Drawing.Color.White
        Me.PnlDriver0.Controls.Add(Me.PnlDriver1)
        Me.PnlDriver0.Location = New System.Drawing.Point(78, 28)
        Me.PnlDriver0.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlDriver0.Name = "PnlDriver0"
        Me.PnlDriver0.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDriver0.Size = New System.Drawing.Size(600, 177)
        Me.PnlDriver0.TabIndex = 195
        '
        'PnlDriver1
        '
        Me.PnlDriver1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlDriver1.Controls.Add(Me.LbWin)
        Me.PnlDriver1.Controls.Add(Me.OS32)
        Me.PnlDriver1.Controls.Add(Me.OS64)
        Me.PnlDriver1.Controls.Add(Me.LbSep)
        Me.PnlDriver1.Controls.Add(Me.CmdPeakCancel)
        Me.PnlDriver1.Controls.Add(Me.CmdPeakInstall)
        Me.PnlDriver1.Controls.Add(Me.LbC_3)
        Me.PnlDriver1.Controls.Add(Me.LbC_1)
        Me.PnlDriver1.Controls.Add(Me.Pic_Peak)
        Me.PnlDriver1.Controls.Add(Me.LbHeadDriver)
        Me.PnlDriver1.Controls.Add(Me.LbPeak)
        Me.PnlDriver1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDriver1.Location = New System.Drawing.Point(1, 1)
        Me.PnlDriver1.Name = "PnlDriver1"
        Me.PnlDriver1.Size = New System.Drawing.Size(598, 175)
        Me.PnlDriver1.TabIndex = 0
        '
        'LbWin
        '
        Me.LbWin.BackColor = System.Drawing.Color.Transparent
        Me.LbWin.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbWin.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbWin.ForeColor = System.Drawing.Color.Navy
        Me.LbWin.Location = New System.Drawing.Point(4, 140)
        Me.LbWin.Name = "LbWin"
        Me.LbWin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbWin.Size = New System.Drawing.Size(207, 26)
        Me.LbWin.TabIndex = 199
        Me.LbWin.Text = "Operating system:"
        Me.LbWin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbWin.Visible = False
        '
        'OS32
        '
        Me.OS32.ForeColor = System.Drawing.Color.Navy
        Me.OS32.Location = New System.Drawing.Point(300, 140)
        Me.OS32.Name = "OS32"
        Me.OS32.Size = New System.Drawing.Size(70, 26)
        Me.OS32.TabIndex = 3
        Me.OS32.TabStop = True
        Me.OS32.Text = "32bit"
        Me.OS32.UseVisualStyleBackColor = True
        Me.OS32.Visible = False
        '
        'OS64
        '
        Me.OS64.Checked = True
        Me.OS64.ForeColor = System.Drawing.Color.Navy
        Me.OS64.Location = New System.Drawing.Point(224, 140)
        Me.OS64.Name = "OS64"
        Me.OS64.Size = New System.Drawing.Size(70, 26)
        Me.OS64.TabIndex = 2
        Me.OS64.TabStop = True
        Me.OS64.Text = "64bit"
        Me.OS64.UseVisualStyleBackColor = True
        Me.OS64.Visible = False
        '
        'LbSep
        '
        Me.LbSep.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbSep.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbSep.Location = New System.Drawing.Point(0, 128)
        Me.LbSep.Name = "LbSep"
        Me.LbSep.Size = New System.Drawing.Size(598, 5)
        Me.LbSep.TabIndex = 196
        Me.LbSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LbSep.Visible = False
        '
        'CmdPeakCancel
        '
        Me.CmdPeakCancel.BackColor = System.Drawing.Color.Transparent
        Me.CmdPeakCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPeakCancel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPeakCancel.ForeColor = System.Drawing.Color.Navy
        Me.CmdPeakCancel.Location = New System.Drawing.Point(470, 60)
        Me.CmdPeakCancel.Name = "CmdPeakCancel"
        Me.CmdPeakCancel.Size = New System.Drawing.Size(94, 26)
        Me.CmdPeakCancel.TabIndex = 1
        Me.CmdPeakCancel.Text = "cancel"
        Me.CmdPeakCancel.UseVisualStyleBackColor = False
        Me.CmdPeakCancel.Visible = False
        '
        'CmdPeakInstall
        '
        Me.CmdPeakInstall.BackColor = System.Drawing.Color.Transparent
        Me.CmdPeakInstall.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPeakInstall.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPeakInstall.ForeColor = System.Drawing.Color.Navy
        Me.CmdPeakInstall.Location = New System.Drawing.Point(110, 60)
        Me.CmdPeakInstall.Name = "CmdPeakInstall"
        Me.CmdPeakInstall.Size = New System.Drawing.Size(340, 26)
        Me.CmdPeakInstall.TabIndex = 0
        Me.CmdPeakInstall.Text = "Install the driver now"
        Me.CmdPeakInstall.UseVisualStyleBackColor = False
        Me.CmdPeakInstall.Visible = False
        '
        'LbC_3
        '
        Me.LbC_3.BackColor = System.Drawing.Color.Transparent
        Me.LbC_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbC_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbC_3.ForeColor = System.Drawing.Color.Navy
        Me.LbC_3.Location = New System.Drawing.Point(90, 90)
        Me.LbC_3.Name = "LbC_3"
        Me.LbC_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbC_3.Size = New System.Drawing.Size(380, 26)
        Me.LbC_3.TabIndex = 152
        Me.LbC_3.Text = "Restart computer and connect the adapter"
        Me.LbC_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbC_3.Visible = False
        '
        'LbC_1
        '
        Me.LbC_1.BackColor = System.Drawing.Color.Transparent
        Me.LbC_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbC_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbC_1.ForeColor = System.Drawing.Color.Navy
        Me.LbC_1.Location = New System.Drawing.Point(90, 30)
        Me.LbC_1.Name = "LbC_1"
        Me.LbC_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbC_1.Size = New System.Drawing.Size(380, 26)
        Me.LbC_1.TabIndex = 150
        Me.LbC_1.Text = "Make sure the adapter is not connected"
        Me.LbC_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbC_1.Visible = False
        '
        'Pic_Peak
        '
        Me.Pic_Peak.Image = CType(resources.GetObject("Pic_Peak.Image"), System.Drawing.Image)
        Me.Pic_Peak.Location = New System.Drawing.Point(19, 41)
        Me.Pic_Peak.Name = "Pic_Peak"
        Me.Pic_Peak.Size = New System.Drawing.Size(57, 63)
        Me.Pic_Peak.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Peak.TabIndex = 134
        Me.Pic_Peak.TabStop = False
        '
        'LbHeadDriver
        '
        Me.LbHeadDriver.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadDriver.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadDriver.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadDriver.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadDriver.Name = "LbHeadDriver"
        Me.LbHeadDriver.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbHeadDriver.Size = New System.Drawing.Size(598, 25)
        Me.LbHeadDriver.TabIndex = 2
        Me.LbHeadDriver.Text = "CAN driver"
        Me.LbHeadDriver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPeak
        '
        Me.LbPeak.BackColor = System.Drawing.Color.Transparent
        Me.LbPeak.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPeak.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPeak.ForeColor = System.Drawing.Color.Navy
        Me.LbPeak.Location = New System.Drawing.Point(82, 60)
        Me.LbPeak.Name = "LbPeak"
        Me.LbPeak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPeak.Size = New System.Drawing.Size(510, 26)
        Me.LbPeak.TabIndex = 200
        Me.LbPeak.Text = "Restart computer and connect the adapter"
        Me.LbPeak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbPeak.Visible = False
        '
        'PnlCAN0
        '
        Me.PnlCAN0.BackColor = System.Drawing.Color.White
        Me.PnlCAN0.Controls.Add(Me.PnlCAN1)
        Me.PnlCAN0.Location = New System.Drawing.Point(78, 28)
        Me.PnlCAN0.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlCAN0.Name = "PnlCAN0"
        Me.PnlCAN0.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCAN0.Size = New System.Drawing.Size(600, 125)
        Me.PnlCAN0.TabIndex = 26
        Me.PnlCAN0.Visible = False
        '
        'PnlCAN1
        '
        Me.PnlCAN1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCAN1.Controls.Add(Me.CmdID)
        Me.PnlCAN1.Controls.Add(Me.CboDevice)
        Me.PnlCAN1.Controls.Add(Me.LbCAN)
        Me.PnlCAN1.Controls.Add(Me.PicCAN)
        Me.PnlCAN1.Controls.Add(Me.LbCanUsb)
        Me.PnlCAN1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCAN1.Location = New System.Drawing.Point(1, 1)
        Me.PnlCAN1.Name = "PnlCAN1"
        Me.PnlCAN1.Size = New System.Drawing.Size(598, 123)
        Me.PnlCAN1.TabIndex = 0
        '
        'LbCAN
        '
        Me.LbCAN.BackColor = System.Drawing.Color.Transparent
        Me.LbCAN.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCAN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCAN.ForeColor = System.Drawing.Color.Navy
        Me.LbCAN.Location = New System.Drawing.Point(158, 58)
        Me.LbCAN.Name = "LbCAN"
        Me.LbCAN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCAN.Size = New System.Drawing.Size(352, 29)
        Me.LbCAN.TabIndex = 196
        Me.LbCAN.Text = "CAN-device connected ?"
        Me.LbCAN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbCAN.Visible = False
        '
        'PicCAN
        '
        Me.PicCAN.Image = CType(resources.GetObject("PicCAN.Image"), System.Drawing.Image)
        Me.PicCAN.Location = New System.Drawing.Point(12, 44)
        Me.PicCAN.Name = "PicCAN"
        Me.PicCAN.Size = New System.Drawing.Size(90, 64)
        Me.PicCAN.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicCAN.TabIndex = 134
        Me.PicCAN.TabStop = False
        '
        'LbCanUsb
        '
        Me.LbCanUsb.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCanUsb.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCanUsb.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCanUsb.Location = New System.Drawing.Point(0, 0)
        Me.LbCanUsb.Name = "LbCanUsb"
        Me.LbCanUsb.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbCanUsb.Size = New System.Drawing.Size(598, 25)
        Me.LbCanUsb.TabIndex = 2
        Me.LbCanUsb.Text = "CAN - USB"
        Me.LbCanUsb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FgUser
        '
        Me.FgUser.AllowUserToAddRows = False
        Me.FgUser.AllowUserToDeleteRows = False
        Me.FgUser.AllowUserToResizeColumns = False
        Me.FgUser.AllowUserToResizeRows = False
        Me.FgUser.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgUser.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.FgUser.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(236, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgUser.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.FgUser.ColumnHeadersHeight = 30
        Me.FgUser.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgUser.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgUser_0, Me.CfgUser_1, Me.CfgUser_2, Me.CfgUser_3, Me.CfgUser_4, Me.CfgUser_5})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgUser.DefaultCellStyle = DataGridViewCellStyle3
        Me.FgUser.Dock = System.Windows.Forms.DockStyle.Top
        Me.FgUser.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.FgUser.EnableHeadersVisualStyles = False
        Me.FgUser.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgUser.Location = New System.Drawing.Point(0, 0)
        Me.FgUser.MultiSelect = False
        Me.FgUser.Name = "FgUser"
        Me.FgUser.RowHeadersVisible = False
        Me.FgUser.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.FgUser.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.FgUser.RowTemplate.Height = 20
        Me.FgUser.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgUser.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgUser.ShowCellErrors = False
        Me.FgUser.ShowCellToolTips = False
        Me.FgUser.ShowEditingIcon = False
        Me.FgUser.ShowRowErrors = False
        Me.FgUser.Size = New System.Drawing.Size(756, 333)
        Me.FgUser.TabIndex = 1
        Me.FgUser.TabStop = False
        '
        'CfgUser_0
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.Menu
        Me.CfgUser_0.DefaultCellStyle = DataGridViewCellStyle10
        Me.CfgUser_0.Frozen = True
        Me.CfgUser_0.HeaderText = ""
        Me.CfgUser_0.Name = "CfgUser_0"
        Me.CfgUser_0.ReadOnly = True
        Me.CfgUser_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgUser_0.Width = 30
        '
        'CfgUser_1
        '
        DataGridViewCellStyle11.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CfgUser_1.DefaultCellStyle = DataGridViewCellStyle11
        Me.CfgUser_1.Frozen = True
        Me.CfgUser_1.HeaderText = "  username"
        Me.CfgUser_1.Name = "CfgUser_1"
        Me.CfgUser_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgUser_1.Width = 75
        '
        'CfgUser_2
        '
        DataGridViewCellStyle12.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CfgUser_2.DefaultCellStyle = DataGridViewCellStyle12
        Me.CfgUser_2.Frozen = True
        Me.CfgUser_2.HeaderText = "  full name"
        Me.CfgUser_2.Name = "CfgUser_2"
        Me.CfgUser_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgUser_2.Width = 147
        '
        'CfgUser_3
        '
        Me.CfgUser_3.Frozen = True
        Me.CfgUser_3.HeaderText = " authorization"
        Me.CfgUser_3.Name = "CfgUser_3"
        Me.CfgUser_3.ReadOnly = True
        Me.CfgUser_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgUser_3.Width = 105
        '
        'CfgUser_4
        '
        DataGridViewCellStyle2.NullValue = "nothing"
        Me.CfgUser_4.DefaultCellStyle = DataGridViewCellStyle2
        Me.CfgUser_4.Frozen = True
        Me.CfgUser_4.HeaderText = "enabled"
        Me.CfgUser_4.Name = "CfgUser_4"
        Me.CfgUser_4.ReadOnly = True
        Me.CfgUser_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_4.Width = 70
        '
        'CfgUser_5
        '
        Me.CfgUser_5.Frozen = True
        Me.CfgUser_5.HeaderText = "status"
        Me.CfgUser_5.Name = "CfgUser_5"
        Me.CfgUser_5.ReadOnly = True
        Me.CfgUser_5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgUser_5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgUser_5.Width = 85
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.CmdHelp)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(756, 40)
        Me.PnlMe.TabIndex = 164
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(54, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Settings"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImlSign
        '
        Me.ImlSign.ImageStream = CType(resources.GetObject("ImlSign.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImlSign.TransparentColor = System.Drawing.Color.White
        Me.ImlSign.Images.SetKeyName(0, "OK")
        Me.ImlSign.Images.SetKeyName(1, "Fail")
        Me.ImlSign.Images.SetKeyName(2, "Empty")
        '
        'PnlSetup1
        '
        Me.PnlSetup1.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup1.Controls.Add(Me.PnlOS)
        Me.PnlSetup1.Controls.Add(Me.PnlInfo)
        Me.PnlSetup1.Controls.Add(Me.PnlManu)
        Me.PnlSetup1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup1.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup1.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup1.Name = "PnlSetup1"
        Me.PnlSetup1.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup1.TabIndex = 3
        Me.PnlSetup1.Visible = False
        '
        'PnlOS
        '
        Me.PnlOS.BackColor = System.Drawing.Color.White
        Me.PnlOS.Controls.Add(Me.PnlOS1)
        Me.PnlOS.Location = New System.Drawing.Point(49, 41)
        Me.PnlOS.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlOS.Name = "PnlOS"
        Me.PnlOS.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlOS.Size = New System.Drawing.Size(323, 90)
        Me.PnlOS.TabIndex = 13
        '
        'PnlOS1
        '
        Me.PnlOS1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlOS1.Controls.Add(Me.LbOS)
        Me.PnlOS1.Controls.Add(Me.LbHeadOS)
        Me.PnlOS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlOS1.Location = New System.Drawing.Point(1, 1)
        Me.PnlOS1.Name = "PnlOS1"
        Me.PnlOS1.Size = New System.Drawing.Size(321, 88)
        Me.PnlOS1.TabIndex = 0
        '
        'LbOS
        '
        Me.LbOS.BackColor = System.Drawing.Color.White
        Me.LbOS.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOS.Location = New System.Drawing.Point(20, 45)
        Me.LbOS.Name = "LbOS"
        Me.LbOS.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LbOS.Size = New System.Drawing.Size(280, 25)
        Me.LbOS.TabIndex = 3
        Me.LbOS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbHeadOS
        '
        Me.LbHeadOS.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadOS.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadOS.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadOS.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadOS.Name = "LbHeadOS"
        Me.LbHeadOS.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LbHeadOS.Size = New System.Drawing.Size(321, 25)
        Me.LbHeadOS.TabIndex = 2
        Me.LbHeadOS.Text = "Microsoft Windows 11 Pro"
        Me.LbHeadOS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlInfo
        '
        Me.PnlInfo.BackColor = System.Drawing.Color.White
        Me.PnlInfo.Controls.Add(Me.PnlInfo1)
        Me.PnlInfo.Location = New System.Drawing.Point(49, 164)
        Me.PnlInfo.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlInfo.Name = "PnlInfo"
        Me.PnlInfo.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlInfo.Size = New System.Drawing.Size(656, 172)
        Me.PnlInfo.TabIndex = 12
        '
        'PnlInfo1
        '
        Me.PnlInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlInfo1.Controls.Add(Me.Label1)
        Me.PnlInfo1.Controls.Add(Me.CmdTrNew)
        Me.PnlInfo1.Controls.Add(Me.CmdTrEdit)
        Me.PnlInfo1.Controls.Add(Me.LbInfo)
        Me.PnlInfo1.Controls.Add(Me.CmdFormat)
        Me.PnlInfo1.Controls.Add(Me.LbFormat)
        Me.PnlInfo1.Controls.Add(Me.CmdInfo)
        Me.PnlInfo1.Controls.Add(Me.CboFormat)
        Me.PnlInfo1.Controls.Add(Me.CboInfo)
        Me.PnlInfo1.Controls.Add(Me.LbHeadInfo)
        Me.PnlInfo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlInfo1.Location = New System.Drawing.Point(1, 1)
        Me.PnlInfo1.Name = "PnlInfo1"
        Me.PnlInfo1.Size = New System.Drawing.Size(654, 170)
        Me.PnlInfo1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.Label1.Size = New System.Drawing.Size(654, 8)
        Me.Label1.TabIndex = 261
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdTrNew
        '
        Me.CmdTrNew.AutoEllipsis = True
        Me.CmdTrNew.BackColor = System.Drawing.Color.Transparent
        Me.CmdTrNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdTrNew.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTrNew.ForeColor = System.Drawing.Color.Black
        Me.CmdTrNew.Location = New System.Drawing.Point(20, 121)
        Me.CmdTrNew.Name = "CmdTrNew"
        Me.CmdTrNew.Size = New System.Drawing.Size(215, 32)
        Me.CmdTrNew.TabIndex = 15
        Me.CmdTrNew.Text = "new translation"
        Me.CmdTrNew.UseVisualStyleBackColor = False
        Me.CmdTrNew.Visible = False
        '
        'CmdTrEdit
        '
        Me.CmdTrEdit.AutoEllipsis = True
        Me.CmdTrEdit.BackColor = System.Drawing.Color.Transparent
        Me.CmdTrEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdTrEdit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdTrEdit.ForeColor = System.Drawing.Color.Black
        Me.CmdTrEdit.Location = New System.Drawing.Point(311, 121)
        Me.CmdTrEdit.Name = "CmdTrEdit"
        Me.CmdTrEdit.Size = New System.Drawing.Size(265, 32)
        Me.CmdTrEdit.TabIndex = 14
        Me.CmdTrEdit.Text = "edit translation"
        Me.CmdTrEdit.UseVisualStyleBackColor = False
        Me.CmdTrEdit.Visible = False
        '
        'LbInfo
        '
        Me.LbInfo.AutoEllipsis = True
        Me.LbInfo.BackColor = System.Drawing.Color.Transparent
        Me.LbInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInfo.ForeColor = System.Drawing.Color.Black
        Me.LbInfo.Location = New System.Drawing.Point(20, 32)
        Me.LbInfo.Name = "LbInfo"
        Me.LbInfo.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LbInfo.Size = New System.Drawing.Size(210, 23)
        Me.LbInfo.TabIndex = 260
        Me.LbInfo.Text = "language"
        Me.LbInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdFormat
        '
        Me.CmdFormat.BackColor = System.Drawing.Color.Transparent
        Me.CmdFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdFormat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdFormat.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdFormat.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdFormat.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdFormat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdFormat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdFormat.Image = CType(resources.GetObject("CmdFormat.Image"), System.Drawing.Image)
        Me.CmdFormat.Location = New System.Drawing.Point(600, 44)
        Me.CmdFormat.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.CmdFormat.Name = "CmdFormat"
        Me.CmdFormat.Size = New System.Drawing.Size(42, 42)
        Me.CmdFormat.TabIndex = 259
        Me.CmdFormat.TabStop = False
        Me.CmdFormat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdFormat.UseVisualStyleBackColor = False
        Me.CmdFormat.Visible = False
        '
        'LbFormat
        '
        Me.LbFormat.AutoEllipsis = True
        Me.LbFormat.BackColor = System.Drawing.Color.Transparent
        Me.LbFormat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFormat.ForeColor = System.Drawing.Color.Black
        Me.LbFormat.Location = New System.Drawing.Point(311, 32)
        Me.LbFormat.Name = "LbFormat"
        Me.LbFormat.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.LbFormat.Size = New System.Drawing.Size(260, 23)
        Me.LbFormat.TabIndex = 258
        Me.LbFormat.Text = "format"
        Me.LbFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdInfo
        '
        Me.CmdInfo.BackColor = System.Drawing.Color.Transparent
        Me.CmdInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdInfo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdInfo.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdInfo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdInfo.Image = CType(resources.GetObject("CmdInfo.Image"), System.Drawing.Image)
        Me.CmdInfo.Location = New System.Drawing.Point(258, 45)
        Me.CmdInfo.Name = "CmdInfo"
        Me.CmdInfo.Size = New System.Drawing.Size(42, 42)
        Me.CmdInfo.TabIndex = 149
        Me.CmdInfo.TabStop = False
        Me.CmdInfo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdInfo.UseVisualStyleBackColor = False
        Me.CmdInfo.Visible = False
        '
        'CboFormat
        '
        Me.CboFormat.BackColor = System.Drawing.Color.White
        Me.CboFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFormat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboFormat.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboFormat.ForeColor = System.Drawing.Color.Black
        Me.CboFormat.ItemHeight = 17
        Me.CboFormat.Location = New System.Drawing.Point(311, 61)
        Me.CboFormat.Margin = New System.Windows.Forms.Padding(0)
        Me.CboFormat.Name = "CboFormat"
        Me.CboFormat.Size = New System.Drawing.Size(280, 25)
        Me.CboFormat.TabIndex = 257
        Me.CboFormat.TabStop = False
        Me.CboFormat.Visible = False
        '
        'CboInfo
        '
        Me.CboInfo.BackColor = System.Drawing.Color.White
        Me.CboInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboInfo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboInfo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboInfo.ForeColor = System.Drawing.Color.Black
        Me.CboInfo.ItemHeight = 17
        Me.CboInfo.Location = New System.Drawing.Point(20, 61)
        Me.CboInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.CboInfo.Name = "CboInfo"
        Me.CboInfo.Size = New System.Drawing.Size(230, 25)
        Me.CboInfo.TabIndex = 148
        Me.CboInfo.TabStop = False
        Me.CboInfo.Visible = False
        '
        'LbHeadInfo
        '
        Me.LbHeadInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadInfo.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadInfo.Name = "LbHeadInfo"
        Me.LbHeadInfo.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LbHeadInfo.Size = New System.Drawing.Size(654, 25)
        Me.LbHeadInfo.TabIndex = 2
        Me.LbHeadInfo.Text = "TELTEFEN8 - Program"
        Me.LbHeadInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlManu
        '
        Me.PnlManu.BackColor = System.Drawing.Color.White
        Me.PnlManu.Controls.Add(Me.PnlManu1)
        Me.PnlManu.Location = New System.Drawing.Point(444, 41)
        Me.PnlManu.Margin = New System.Windows.Forms.Padding(12)
        Me.PnlManu.Name = "PnlManu"
        Me.PnlManu.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlManu.Size = New System.Drawing.Size(261, 90)
        Me.PnlManu.TabIndex = 11
        '
        'PnlManu1
        '
        Me.PnlManu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlManu1.Controls.Add(Me.CboManual)
        Me.PnlManu1.Controls.Add(Me.LbHeadManu)
        Me.PnlManu1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlManu1.Location = New System.Drawing.Point(1, 1)
        Me.PnlManu1.Name = "PnlManu1"
        Me.PnlManu1.Size = New System.Drawing.Size(259, 88)
        Me.PnlManu1.TabIndex = 0
        '
        'CboManual
        '
        Me.CboManual.BackColor = System.Drawing.Color.White
        Me.CboManual.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboManual.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CboManual.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboManual.ForeColor = System.Drawing.Color.Black
        Me.CboManual.ItemHeight = 17
        Me.CboManual.Location = New System.Drawing.Point(20, 45)
        Me.CboManual.Margin = New System.Windows.Forms.Padding(0)
        Me.CboManual.Name = "CboManual"
        Me.CboManual.Size = New System.Drawing.Size(176, 25)
        Me.CboManual.TabIndex = 149
        Me.CboManual.TabStop = False
        Me.CboManual.Visible = False
        '
        'LbHeadManu
        '
        Me.LbHeadManu.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbHeadManu.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbHeadManu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbHeadManu.Location = New System.Drawing.Point(0, 0)
        Me.LbHeadManu.Name = "LbHeadManu"
        Me.LbHeadManu.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.LbHeadManu.Size = New System.Drawing.Size(259, 25)
        Me.LbHeadManu.TabIndex = 2
        Me.LbHeadManu.Text = "Manuals"
        Me.LbHeadManu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSetup2
        '
        Me.PnlSetup2.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup2.Controls.Add(Me.PnlRegistration)
        Me.PnlSetup2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup2.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup2.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup2.Name = "PnlSetup2"
        Me.PnlSetup2.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup2.TabIndex = 7
        Me.PnlSetup2.Visible = False
        '
        'PnlSetup3
        '
        Me.PnlSetup3.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup3.Controls.Add(Me.Info3_3)
        Me.PnlSetup3.Controls.Add(Me.Info3_2)
        Me.PnlSetup3.Controls.Add(Me.PnlAdministrator)
        Me.PnlSetup3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup3.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup3.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup3.Name = "PnlSetup3"
        Me.PnlSetup3.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup3.TabIndex = 10
        Me.PnlSetup3.Visible = False
        '
        'Info3_3
        '
        Me.Info3_3.BackColor = System.Drawing.Color.Transparent
        Me.Info3_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info3_3.ForeColor = System.Drawing.Color.Navy
        Me.Info3_3.Location = New System.Drawing.Point(138, 274)
        Me.Info3_3.Name = "Info3_3"
        Me.Info3_3.Size = New System.Drawing.Size(591, 22)
        Me.Info3_3.TabIndex = 28
        Me.Info3_3.Text = "Enter an abbreviation specific to you.    e.g. 'Lab'  generates  'Lab_250729A.K" & _
            "20'"
        Me.Info3_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Info3_2
        '
        Me.Info3_2.BackColor = System.Drawing.Color.Transparent
        Me.Info3_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info3_2.ForeColor = System.Drawing.Color.Navy
        Me.Info3_2.Location = New System.Drawing.Point(138, 249)
        Me.Info3_2.Name = "Info3_2"
        Me.Info3_2.Size = New System.Drawing.Size(591, 22)
        Me.Info3_2.TabIndex = 27
        Me.Info3_2.Text = "Automatic generated filenames begin with the identity defined here."
        Me.Info3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSetup6
        '
        Me.PnlSetup6.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup6.Controls.Add(Me.Panel5)
        Me.PnlSetup6.Controls.Add(Me.PnlTELTEFEN0)
        Me.PnlSetup6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup6.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup6.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup6.Name = "PnlSetup6"
        Me.PnlSetup6.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup6.TabIndex = 19
        Me.PnlSetup6.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.White
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(78, 173)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(1)
        Me.Panel5.Size = New System.Drawing.Size(600, 143)
        Me.Panel5.TabIndex = 21
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.Panel6.Controls.Add(Me.Chk_electronic)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.CmdDefaultSettings)
        Me.Panel6.Controls.Add(Me.Chk_master)
        Me.Panel6.Controls.Add(Me.Chk_autologin)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(598, 141)
        Me.Panel6.TabIndex = 0
        '
        'Chk_electronic
        '
        Me.Chk_electronic.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chk_electronic.ForeColor = System.Drawing.Color.Navy
        Me.Chk_electronic.Location = New System.Drawing.Point(162, 105)
        Me.Chk_electronic.Name = "Chk_electronic"
        Me.Chk_electronic.Size = New System.Drawing.Size(346, 25)
        Me.Chk_electronic.TabIndex = 197
        Me.Chk_electronic.Text = "  Electronics settings  (in English only)"
        Me.Chk_electronic.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.Label14.Size = New System.Drawing.Size(598, 25)
        Me.Label14.TabIndex = 196
        Me.Label14.Text = "Program"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdDefaultSettings
        '
        Me.CmdDefaultSettings.BackColor = System.Drawing.Color.Transparent
        Me.CmdDefaultSettings.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDefaultSettings.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDefaultSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDefaultSettings.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDefaultSettings.ForeColor = System.Drawing.Color.Black
        Me.CmdDefaultSettings.Image = CType(resources.GetObject("CmdDefaultSettings.Image"), System.Drawing.Image)
        Me.CmdDefaultSettings.Location = New System.Drawing.Point(530, 88)
        Me.CmdDefaultSettings.Name = "CmdDefaultSettings"
        Me.CmdDefaultSettings.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefaultSettings.TabIndex = 4
        Me.CmdDefaultSettings.UseVisualStyleBackColor = False
        '
        'Chk_master
        '
        Me.Chk_master.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chk_master.ForeColor = System.Drawing.Color.Navy
        Me.Chk_master.Location = New System.Drawing.Point(162, 70)
        Me.Chk_master.Name = "Chk_master"
        Me.Chk_master.Size = New System.Drawing.Size(346, 25)
        Me.Chk_master.TabIndex = 2
        Me.Chk_master.Text = "  I'm the master computer"
        Me.Chk_master.UseVisualStyleBackColor = False
        '
        'Chk_autologin
        '
        Me.Chk_autologin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Chk_autologin.ForeColor = System.Drawing.Color.Navy
        Me.Chk_autologin.Location = New System.Drawing.Point(162, 35)
        Me.Chk_autologin.Name = "Chk_autologin"
        Me.Chk_autologin.Size = New System.Drawing.Size(346, 25)
        Me.Chk_autologin.TabIndex = 0
        Me.Chk_autologin.Text = "  Automatic login after 60s"
        Me.Chk_autologin.UseVisualStyleBackColor = False
        '
        'PnlDriver
        '
        Me.PnlDriver.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlDriver.Controls.Add(Me.PnlDriver0)
        Me.PnlDriver.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlDriver.ForeColor = System.Drawing.Color.Black
        Me.PnlDriver.Location = New System.Drawing.Point(0, 132)
        Me.PnlDriver.Name = "PnlDriver"
        Me.PnlDriver.Size = New System.Drawing.Size(756, 367)
        Me.PnlDriver.TabIndex = 23
        Me.PnlDriver.Visible = False
        '
        'PnlCANID
        '
        Me.PnlCANID.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlCANID.Controls.Add(Me.PicWait)
        Me.PnlCANID.Controls.Add(Me.PnlCAN0)
        Me.PnlCANID.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCANID.ForeColor = System.Drawing.Color.Black
        Me.PnlCANID.Location = New System.Drawing.Point(0, 132)
        Me.PnlCANID.Name = "PnlCANID"
        Me.PnlCANID.Size = New System.Drawing.Size(756, 367)
        Me.PnlCANID.TabIndex = 25
        Me.PnlCANID.Visible = False
        '
        'PicWait
        '
        Me.PicWait.BackColor = System.Drawing.Color.Transparent
        Me.PicWait.Image = CType(resources.GetObject("PicWait.Image"), System.Drawing.Image)
        Me.PicWait.Location = New System.Drawing.Point(357, 168)
        Me.PicWait.Name = "PicWait"
        Me.PicWait.Size = New System.Drawing.Size(36, 70)
        Me.PicWait.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicWait.TabIndex = 199
        Me.PicWait.TabStop = False
        Me.PicWait.Visible = False
        '
        'PnlUsers
        '
        Me.PnlUsers.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlUsers.Controls.Add(Me.CboSelect)
        Me.PnlUsers.Controls.Add(Me.FgUser)
        Me.PnlUsers.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlUsers.ForeColor = System.Drawing.Color.Black
        Me.PnlUsers.Location = New System.Drawing.Point(0, 132)
        Me.PnlUsers.Name = "PnlUsers"
        Me.PnlUsers.Size = New System.Drawing.Size(756, 367)
        Me.PnlUsers.TabIndex = 27
        Me.PnlUsers.Visible = False
        '
        'PnlRights
        '
        Me.PnlRights.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlRights.Controls.Add(Me.FgRights)
        Me.PnlRights.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlRights.ForeColor = System.Drawing.Color.Black
        Me.PnlRights.Location = New System.Drawing.Point(0, 132)
        Me.PnlRights.Name = "PnlRights"
        Me.PnlRights.Size = New System.Drawing.Size(756, 367)
        Me.PnlRights.TabIndex = 29
        Me.PnlRights.Visible = False
        '
        'PnlSetup4
        '
        Me.PnlSetup4.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup4.Controls.Add(Me.PnlPiezo)
        Me.PnlSetup4.Controls.Add(Me.PnlEquipment)
        Me.PnlSetup4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup4.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup4.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup4.Name = "PnlSetup4"
        Me.PnlSetup4.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup4.TabIndex = 13
        Me.PnlSetup4.Visible = False
        '
        'PnlPiezo
        '
        Me.PnlPiezo.BackColor = System.Drawing.Color.White
        Me.PnlPiezo.Controls.Add(Me.PnlPiezo1)
        Me.PnlPiezo.Location = New System.Drawing.Point(30, 220)
        Me.PnlPiezo.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlPiezo.Name = "PnlPiezo"
        Me.PnlPiezo.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPiezo.Size = New System.Drawing.Size(700, 130)
        Me.PnlPiezo.TabIndex = 15
        '
        'PnlPiezo1
        '
        Me.PnlPiezo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlPiezo1.Controls.Add(Me.Info4_2)
        Me.PnlPiezo1.Controls.Add(Me.LbUB)
        Me.PnlPiezo1.Controls.Add(Me.LbUA)
        Me.PnlPiezo1.Controls.Add(Me.TxtSensitivity_B)
        Me.PnlPiezo1.Controls.Add(Me.TxtSensitivity_A)
        Me.PnlPiezo1.Controls.Add(Me.CboSensor_B)
        Me.PnlPiezo1.Controls.Add(Me.CboSensor_A)
        Me.PnlPiezo1.Controls.Add(Me.LbPiezo)
        Me.PnlPiezo1.Controls.Add(Me.LbSA)
        Me.PnlPiezo1.Controls.Add(Me.LbSB)
        Me.PnlPiezo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPiezo1.Location = New System.Drawing.Point(1, 1)
        Me.PnlPiezo1.Name = "PnlPiezo1"
        Me.PnlPiezo1.Size = New System.Drawing.Size(698, 128)
        Me.PnlPiezo1.TabIndex = 0
        '
        'Info4_2
        '
        Me.Info4_2.BackColor = System.Drawing.Color.Transparent
        Me.Info4_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info4_2.ForeColor = System.Drawing.Color.Navy
        Me.Info4_2.Location = New System.Drawing.Point(15, 95)
        Me.Info4_2.Name = "Info4_2"
        Me.Info4_2.Size = New System.Drawing.Size(673, 22)
        Me.Info4_2.TabIndex = 305
        Me.Info4_2.Text = "Enter sensitivity according to the calibration data sheet."
        Me.Info4_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbUB
        '
        Me.LbUB.BackColor = System.Drawing.Color.Transparent
        Me.LbUB.ForeColor = System.Drawing.Color.Navy
        Me.LbUB.Location = New System.Drawing.Point(486, 65)
        Me.LbUB.Name = "LbUB"
        Me.LbUB.Size = New System.Drawing.Size(209, 25)
        Me.LbUB.TabIndex = 304
        Me.LbUB.Text = "Sensitivity  [pC/bar]"
        Me.LbUB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbUA
        '
        Me.LbUA.BackColor = System.Drawing.Color.Transparent
        Me.LbUA.ForeColor = System.Drawing.Color.Navy
        Me.LbUA.Location = New System.Drawing.Point(486, 34)
        Me.LbUA.Name = "LbUA"
        Me.LbUA.Size = New System.Drawing.Size(209, 23)
        Me.LbUA.TabIndex = 301
        Me.LbUA.Text = "Sensitivity  [pC/bar]"
        Me.LbUA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtSensitivity_B
        '
        Me.TxtSensitivity_B.BackColor = System.Drawing.Color.White
        Me.TxtSensitivity_B.ForeColor = System.Drawing.Color.Black
        Me.TxtSensitivity_B.Location = New System.Drawing.Point(362, 65)
        Me.TxtSensitivity_B.Name = "TxtSensitivity_B"
        Me.TxtSensitivity_B.Size = New System.Drawing.Size(111, 23)
        Me.TxtSensitivity_B.TabIndex = 3
        Me.TxtSensitivity_B.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtSensitivity_A
        '
        Me.TxtSensitivity_A.BackColor = System.Drawing.Color.White
        Me.TxtSensitivity_A.ForeColor = System.Drawing.Color.Black
        Me.TxtSensitivity_A.Location = New System.Drawing.Point(362, 35)
        Me.TxtSensitivity_A.Name = "TxtSensitivity_A"
        Me.TxtSensitivity_A.Size = New System.Drawing.Size(111, 23)
        Me.TxtSensitivity_A.TabIndex = 1
        Me.TxtSensitivity_A.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CboSensor_B
        '
        Me.CboSensor_B.BackColor = System.Drawing.Color.White
        Me.CboSensor_B.ForeColor = System.Drawing.Color.Black
        Me.CboSensor_B.FormattingEnabled = True
        Me.CboSensor_B.Location = New System.Drawing.Point(178, 65)
        Me.CboSensor_B.Name = "CboSensor_B"
        Me.CboSensor_B.Size = New System.Drawing.Size(170, 23)
        Me.CboSensor_B.TabIndex = 2
        '
        'CboSensor_A
        '
        Me.CboSensor_A.BackColor = System.Drawing.Color.White
        Me.CboSensor_A.ForeColor = System.Drawing.Color.Black
        Me.CboSensor_A.FormattingEnabled = True
        Me.CboSensor_A.Location = New System.Drawing.Point(178, 35)
        Me.CboSensor_A.Name = "CboSensor_A"
        Me.CboSensor_A.Size = New System.Drawing.Size(170, 23)
        Me.CboSensor_A.TabIndex = 0
        '
        'LbPiezo
        '
        Me.LbPiezo.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbPiezo.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbPiezo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPiezo.Location = New System.Drawing.Point(0, 0)
        Me.LbPiezo.Name = "LbPiezo"
        Me.LbPiezo.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbPiezo.Size = New System.Drawing.Size(698, 25)
        Me.LbPiezo.TabIndex = 2
        Me.LbPiezo.Text = "Piezoelectric pressure sensors"
        Me.LbPiezo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbSA
        '
        Me.LbSA.BackColor = System.Drawing.Color.Transparent
        Me.LbSA.ForeColor = System.Drawing.Color.Navy
        Me.LbSA.Location = New System.Drawing.Point(3, 35)
        Me.LbSA.Name = "LbSA"
        Me.LbSA.Size = New System.Drawing.Size(165, 23)
        Me.LbSA.TabIndex = 276
        Me.LbSA.Text = "Sensor A"
        Me.LbSA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbSB
        '
        Me.LbSB.BackColor = System.Drawing.Color.Transparent
        Me.LbSB.ForeColor = System.Drawing.Color.Navy
        Me.LbSB.Location = New System.Drawing.Point(3, 65)
        Me.LbSB.Name = "LbSB"
        Me.LbSB.Size = New System.Drawing.Size(165, 25)
        Me.LbSB.TabIndex = 284
        Me.LbSB.Text = "Sensor B"
        Me.LbSB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlEquipment
        '
        Me.PnlEquipment.BackColor = System.Drawing.Color.White
        Me.PnlEquipment.Controls.Add(Me.PnlEquipment1)
        Me.PnlEquipment.Location = New System.Drawing.Point(30, 18)
        Me.PnlEquipment.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlEquipment.Name = "PnlEquipment"
        Me.PnlEquipment.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlEquipment.Size = New System.Drawing.Size(700, 190)
        Me.PnlEquipment.TabIndex = 14
        '
        'PnlEquipment1
        '
        Me.PnlEquipment1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlEquipment1.Controls.Add(Me.Info4_1)
        Me.PnlEquipment1.Controls.Add(Me.CboAltitude)
        Me.PnlEquipment1.Controls.Add(Me.TxtAltitude)
        Me.PnlEquipment1.Controls.Add(Me.LbA)
        Me.PnlEquipment1.Controls.Add(Me.TxtVessel_serial)
        Me.PnlEquipment1.Controls.Add(Me.LbSN)
        Me.PnlEquipment1.Controls.Add(Me.CboIgniters)
        Me.PnlEquipment1.Controls.Add(Me.CboNozzle)
        Me.PnlEquipment1.Controls.Add(Me.CboVessel)
        Me.PnlEquipment1.Controls.Add(Me.LbEquip)
        Me.PnlEquipment1.Controls.Add(Me.TxtIgniters)
        Me.PnlEquipment1.Controls.Add(Me.LbV)
        Me.PnlEquipment1.Controls.Add(Me.TxtNozzle)
        Me.PnlEquipment1.Controls.Add(Me.LbI)
        Me.PnlEquipment1.Controls.Add(Me.LbN)
        Me.PnlEquipment1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlEquipment1.Location = New System.Drawing.Point(1, 1)
        Me.PnlEquipment1.Name = "PnlEquipment1"
        Me.PnlEquipment1.Size = New System.Drawing.Size(698, 188)
        Me.PnlEquipment1.TabIndex = 0
        '
        'Info4_1
        '
        Me.Info4_1.BackColor = System.Drawing.Color.Transparent
        Me.Info4_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info4_1.ForeColor = System.Drawing.Color.Navy
        Me.Info4_1.Location = New System.Drawing.Point(15, 155)
        Me.Info4_1.Name = "Info4_1"
        Me.Info4_1.Size = New System.Drawing.Size(673, 22)
        Me.Info4_1.TabIndex = 300
        Me.Info4_1.Text = "The barometric pressure always refers to sea level."
        Me.Info4_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboAltitude
        '
        Me.CboAltitude.BackColor = System.Drawing.Color.White
        Me.CboAltitude.ForeColor = System.Drawing.Color.Black
        Me.CboAltitude.FormattingEnabled = True
        Me.CboAltitude.Location = New System.Drawing.Point(283, 128)
        Me.CboAltitude.Name = "CboAltitude"
        Me.CboAltitude.Size = New System.Drawing.Size(65, 23)
        Me.CboAltitude.TabIndex = 6
        '
        'TxtAltitude
        '
        Me.TxtAltitude.BackColor = System.Drawing.Color.White
        Me.TxtAltitude.ForeColor = System.Drawing.Color.Black
        Me.TxtAltitude.Location = New System.Drawing.Point(362, 128)
        Me.TxtAltitude.Name = "TxtAltitude"
        Me.TxtAltitude.Size = New System.Drawing.Size(111, 23)
        Me.TxtAltitude.TabIndex = 7
        Me.TxtAltitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbA
        '
        Me.LbA.BackColor = System.Drawing.Color.Transparent
        Me.LbA.ForeColor = System.Drawing.Color.Navy
        Me.LbA.Location = New System.Drawing.Point(3, 128)
        Me.LbA.Name = "LbA"
        Me.LbA.Size = New System.Drawing.Size(263, 23)
        Me.LbA.TabIndex = 299
        Me.LbA.Text = "Altitude above sea level"
        Me.LbA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtVessel_serial
        '
        Me.TxtVessel_serial.BackColor = System.Drawing.Color.White
        Me.TxtVessel_serial.ForeColor = System.Drawing.Color.Black
        Me.TxtVessel_serial.Location = New System.Drawing.Point(362, 38)
        Me.TxtVessel_serial.Name = "TxtVessel_serial"
        Me.TxtVessel_serial.Size = New System.Drawing.Size(150, 23)
        Me.TxtVessel_serial.TabIndex = 1
        Me.TxtVessel_serial.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbSN
        '
        Me.LbSN.BackColor = System.Drawing.Color.Transparent
        Me.LbSN.ForeColor = System.Drawing.Color.Navy
        Me.LbSN.Location = New System.Drawing.Point(525, 38)
        Me.LbSN.Name = "LbSN"
        Me.LbSN.Size = New System.Drawing.Size(164, 23)
        Me.LbSN.TabIndex = 297
        Me.LbSN.Text = "Serial no"
        Me.LbSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboIgniters
        '
        Me.CboIgniters.BackColor = System.Drawing.Color.White
        Me.CboIgniters.ForeColor = System.Drawing.Color.Black
        Me.CboIgniters.FormattingEnabled = True
        Me.CboIgniters.Location = New System.Drawing.Point(178, 98)
        Me.CboIgniters.Name = "CboIgniters"
        Me.CboIgniters.Size = New System.Drawing.Size(170, 23)
        Me.CboIgniters.TabIndex = 4
        '
        'CboNozzle
        '
        Me.CboNozzle.BackColor = System.Drawing.Color.White
        Me.CboNozzle.ForeColor = System.Drawing.Color.Black
        Me.CboNozzle.FormattingEnabled = True
        Me.CboNozzle.Location = New System.Drawing.Point(178, 68)
        Me.CboNozzle.Name = "CboNozzle"
        Me.CboNozzle.Size = New System.Drawing.Size(170, 23)
        Me.CboNozzle.TabIndex = 2
        '
        'CboVessel
        '
        Me.CboVessel.BackColor = System.Drawing.Color.White
        Me.CboVessel.ForeColor = System.Drawing.Color.Black
        Me.CboVessel.FormattingEnabled = True
        Me.CboVessel.Location = New System.Drawing.Point(178, 38)
        Me.CboVessel.Name = "CboVessel"
        Me.CboVessel.Size = New System.Drawing.Size(170, 23)
        Me.CboVessel.TabIndex = 0
        '
        'LbEquip
        '
        Me.LbEquip.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbEquip.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbEquip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEquip.Location = New System.Drawing.Point(0, 0)
        Me.LbEquip.Name = "LbEquip"
        Me.LbEquip.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbEquip.Size = New System.Drawing.Size(698, 25)
        Me.LbEquip.TabIndex = 2
        Me.LbEquip.Text = "Apparatus"
        Me.LbEquip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtIgniters
        '
        Me.TxtIgniters.BackColor = System.Drawing.Color.White
        Me.TxtIgniters.ForeColor = System.Drawing.Color.Black
        Me.TxtIgniters.Location = New System.Drawing.Point(362, 98)
        Me.TxtIgniters.Name = "TxtIgniters"
        Me.TxtIgniters.Size = New System.Drawing.Size(150, 23)
        Me.TxtIgniters.TabIndex = 5
        Me.TxtIgniters.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtIgniters.Visible = False
        '
        'LbV
        '
        Me.LbV.BackColor = System.Drawing.Color.Transparent
        Me.LbV.ForeColor = System.Drawing.Color.Navy
        Me.LbV.Location = New System.Drawing.Point(3, 38)
        Me.LbV.Name = "LbV"
        Me.LbV.Size = New System.Drawing.Size(165, 23)
        Me.LbV.TabIndex = 276
        Me.LbV.Text = "Vessel"
        Me.LbV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtNozzle
        '
        Me.TxtNozzle.BackColor = System.Drawing.Color.White
        Me.TxtNozzle.ForeColor = System.Drawing.Color.Black
        Me.TxtNozzle.Location = New System.Drawing.Point(362, 68)
        Me.TxtNozzle.Name = "TxtNozzle"
        Me.TxtNozzle.Size = New System.Drawing.Size(150, 23)
        Me.TxtNozzle.TabIndex = 3
        Me.TxtNozzle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtNozzle.Visible = False
        '
        'LbI
        '
        Me.LbI.BackColor = System.Drawing.Color.Transparent
        Me.LbI.ForeColor = System.Drawing.Color.Navy
        Me.LbI.Location = New System.Drawing.Point(3, 98)
        Me.LbI.Name = "LbI"
        Me.LbI.Size = New System.Drawing.Size(165, 23)
        Me.LbI.TabIndex = 288
        Me.LbI.Text = "Igniters"
        Me.LbI.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbN
        '
        Me.LbN.BackColor = System.Drawing.Color.Transparent
        Me.LbN.ForeColor = System.Drawing.Color.Navy
        Me.LbN.Location = New System.Drawing.Point(3, 68)
        Me.LbN.Name = "LbN"
        Me.LbN.Size = New System.Drawing.Size(165, 23)
        Me.LbN.TabIndex = 284
        Me.LbN.Text = "Nozzle"
        Me.LbN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmdCAN
        '
        Me.CmdCAN.AutoEllipsis = True
        Me.CmdCAN.BackColor = System.Drawing.Color.Transparent
        Me.CmdCAN.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCAN.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCAN.ForeColor = System.Drawing.Color.Black
        Me.CmdCAN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdCAN.Location = New System.Drawing.Point(370, 96)
        Me.CmdCAN.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdCAN.Name = "CmdCAN"
        Me.CmdCAN.Size = New System.Drawing.Size(120, 34)
        Me.CmdCAN.TabIndex = 24
        Me.CmdCAN.TabStop = False
        Me.CmdCAN.Tag = "5"
        Me.CmdCAN.Text = "CAN-ID"
        Me.CmdCAN.UseVisualStyleBackColor = False
        Me.CmdCAN.Visible = False
        '
        'CmdDriver
        '
        Me.CmdDriver.AutoEllipsis = True
        Me.CmdDriver.BackColor = System.Drawing.Color.Transparent
        Me.CmdDriver.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDriver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDriver.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDriver.ForeColor = System.Drawing.Color.Black
        Me.CmdDriver.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdDriver.Location = New System.Drawing.Point(245, 96)
        Me.CmdDriver.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdDriver.Name = "CmdDriver"
        Me.CmdDriver.Size = New System.Drawing.Size(120, 34)
        Me.CmdDriver.TabIndex = 22
        Me.CmdDriver.TabStop = False
        Me.CmdDriver.Tag = "4"
        Me.CmdDriver.Text = "CAN-Driver"
        Me.CmdDriver.UseVisualStyleBackColor = False
        Me.CmdDriver.Visible = False
        '
        'CmdSetup6
        '
        Me.CmdSetup6.AutoEllipsis = True
        Me.CmdSetup6.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup6.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup6.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup6.Location = New System.Drawing.Point(120, 96)
        Me.CmdSetup6.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup6.Name = "CmdSetup6"
        Me.CmdSetup6.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup6.TabIndex = 18
        Me.CmdSetup6.TabStop = False
        Me.CmdSetup6.Tag = "3"
        Me.CmdSetup6.Text = "System"
        Me.CmdSetup6.UseVisualStyleBackColor = False
        Me.CmdSetup6.Visible = False
        '
        'CmdSetup3
        '
        Me.CmdSetup3.AutoEllipsis = True
        Me.CmdSetup3.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup3.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup3.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup3.Location = New System.Drawing.Point(260, 57)
        Me.CmdSetup3.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup3.Name = "CmdSetup3"
        Me.CmdSetup3.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup3.TabIndex = 9
        Me.CmdSetup3.TabStop = False
        Me.CmdSetup3.Tag = "2"
        Me.CmdSetup3.Text = "Administrator"
        Me.CmdSetup3.UseVisualStyleBackColor = False
        Me.CmdSetup3.Visible = False
        '
        'CmdSetup2
        '
        Me.CmdSetup2.AutoEllipsis = True
        Me.CmdSetup2.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup2.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup2.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup2.Location = New System.Drawing.Point(135, 57)
        Me.CmdSetup2.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup2.Name = "CmdSetup2"
        Me.CmdSetup2.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup2.TabIndex = 6
        Me.CmdSetup2.TabStop = False
        Me.CmdSetup2.Tag = "1"
        Me.CmdSetup2.Text = "Company"
        Me.CmdSetup2.UseVisualStyleBackColor = False
        Me.CmdSetup2.Visible = False
        '
        'CmdSetup1
        '
        Me.CmdSetup1.AutoEllipsis = True
        Me.CmdSetup1.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup1.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup1.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup1.Location = New System.Drawing.Point(10, 57)
        Me.CmdSetup1.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup1.Name = "CmdSetup1"
        Me.CmdSetup1.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup1.TabIndex = 0
        Me.CmdSetup1.TabStop = False
        Me.CmdSetup1.Tag = "0"
        Me.CmdSetup1.Text = "Languages"
        Me.CmdSetup1.UseVisualStyleBackColor = False
        Me.CmdSetup1.Visible = False
        '
        'CmdUsers
        '
        Me.CmdUsers.AutoEllipsis = True
        Me.CmdUsers.BackColor = System.Drawing.Color.Transparent
        Me.CmdUsers.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdUsers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdUsers.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUsers.ForeColor = System.Drawing.Color.Black
        Me.CmdUsers.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdUsers.Location = New System.Drawing.Point(495, 96)
        Me.CmdUsers.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdUsers.Name = "CmdUsers"
        Me.CmdUsers.Size = New System.Drawing.Size(120, 34)
        Me.CmdUsers.TabIndex = 8
        Me.CmdUsers.TabStop = False
        Me.CmdUsers.Tag = "5"
        Me.CmdUsers.Text = "Users"
        Me.CmdUsers.UseVisualStyleBackColor = False
        Me.CmdUsers.Visible = False
        '
        'CmdRights
        '
        Me.CmdRights.AutoEllipsis = True
        Me.CmdRights.BackColor = System.Drawing.Color.Transparent
        Me.CmdRights.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdRights.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdRights.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRights.ForeColor = System.Drawing.Color.Black
        Me.CmdRights.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdRights.Location = New System.Drawing.Point(620, 96)
        Me.CmdRights.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdRights.Name = "CmdRights"
        Me.CmdRights.Size = New System.Drawing.Size(120, 34)
        Me.CmdRights.TabIndex = 28
        Me.CmdRights.TabStop = False
        Me.CmdRights.Tag = "5"
        Me.CmdRights.Text = "Rights"
        Me.CmdRights.UseVisualStyleBackColor = False
        Me.CmdRights.Visible = False
        '
        'CmdSetup4
        '
        Me.CmdSetup4.AutoEllipsis = True
        Me.CmdSetup4.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup4.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup4.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup4.Location = New System.Drawing.Point(385, 57)
        Me.CmdSetup4.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup4.Name = "CmdSetup4"
        Me.CmdSetup4.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup4.TabIndex = 12
        Me.CmdSetup4.TabStop = False
        Me.CmdSetup4.Tag = "5"
        Me.CmdSetup4.Text = "Apparatus"
        Me.CmdSetup4.UseVisualStyleBackColor = False
        Me.CmdSetup4.Visible = False
        '
        'CmdSetup5
        '
        Me.CmdSetup5.AutoEllipsis = True
        Me.CmdSetup5.BackColor = System.Drawing.Color.Transparent
        Me.CmdSetup5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSetup5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSetup5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSetup5.ForeColor = System.Drawing.Color.Black
        Me.CmdSetup5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSetup5.Location = New System.Drawing.Point(510, 57)
        Me.CmdSetup5.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdSetup5.Name = "CmdSetup5"
        Me.CmdSetup5.Size = New System.Drawing.Size(120, 34)
        Me.CmdSetup5.TabIndex = 16
        Me.CmdSetup5.TabStop = False
        Me.CmdSetup5.Tag = "5"
        Me.CmdSetup5.Text = "Pneumatic"
        Me.CmdSetup5.UseVisualStyleBackColor = False
        Me.CmdSetup5.Visible = False
        '
        'PnlSetup5_311
        '
        Me.PnlSetup5_311.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlSetup5_311.BackgroundImage = CType(resources.GetObject("PnlSetup5_311.BackgroundImage"), System.Drawing.Image)
        Me.PnlSetup5_311.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSetup5_311.Controls.Add(Me.LbPz)
        Me.PnlSetup5_311.Controls.Add(Me.LbPv)
        Me.PnlSetup5_311.Controls.Add(Me.LbTempCtrl)
        Me.PnlSetup5_311.Controls.Add(Me.LbPumpCtrl)
        Me.PnlSetup5_311.Controls.Add(Me.LbInert21)
        Me.PnlSetup5_311.Controls.Add(Me.LbAir21)
        Me.PnlSetup5_311.Controls.Add(Me.LbVacuum)
        Me.PnlSetup5_311.Controls.Add(Me.LbInertFuel)
        Me.PnlSetup5_311.Controls.Add(Me.LbAirPurge)
        Me.PnlSetup5_311.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup5_311.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup5_311.Location = New System.Drawing.Point(0, 45)
        Me.PnlSetup5_311.Name = "PnlSetup5_311"
        Me.PnlSetup5_311.Size = New System.Drawing.Size(756, 320)
        Me.PnlSetup5_311.TabIndex = 239
        Me.PnlSetup5_311.Visible = False
        '
        'LbPz
        '
        Me.LbPz.BackColor = System.Drawing.Color.Transparent
        Me.LbPz.ForeColor = System.Drawing.Color.Black
        Me.LbPz.Location = New System.Drawing.Point(378, 160)
        Me.LbPz.Name = "LbPz"
        Me.LbPz.Size = New System.Drawing.Size(76, 23)
        Me.LbPz.TabIndex = 309
        Me.LbPz.Text = "Pz"
        Me.LbPz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPv
        '
        Me.LbPv.BackColor = System.Drawing.Color.Transparent
        Me.LbPv.ForeColor = System.Drawing.Color.Black
        Me.LbPv.Location = New System.Drawing.Point(378, 48)
        Me.LbPv.Name = "LbPv"
        Me.LbPv.Size = New System.Drawing.Size(76, 23)
        Me.LbPv.TabIndex = 308
        Me.LbPv.Text = "Pv"
        Me.LbPv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbTempCtrl
        '
        Me.LbTempCtrl.BackColor = System.Drawing.Color.Transparent
        Me.LbTempCtrl.ForeColor = System.Drawing.Color.Black
        Me.LbTempCtrl.Location = New System.Drawing.Point(3, 236)
        Me.LbTempCtrl.Name = "LbTempCtrl"
        Me.LbTempCtrl.Size = New System.Drawing.Size(216, 23)
        Me.LbTempCtrl.TabIndex = 304
        Me.LbTempCtrl.Text = "temperature control"
        Me.LbTempCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPumpCtrl
        '
        Me.LbPumpCtrl.BackColor = System.Drawing.Color.Transparent
        Me.LbPumpCtrl.ForeColor = System.Drawing.Color.Black
        Me.LbPumpCtrl.Location = New System.Drawing.Point(572, 168)
        Me.LbPumpCtrl.Name = "LbPumpCtrl"
        Me.LbPumpCtrl.Size = New System.Drawing.Size(181, 23)
        Me.LbPumpCtrl.TabIndex = 303
        Me.LbPumpCtrl.Text = "pump control"
        Me.LbPumpCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbInert21
        '
        Me.LbInert21.BackColor = System.Drawing.Color.Transparent
        Me.LbInert21.ForeColor = System.Drawing.Color.Black
        Me.LbInert21.Location = New System.Drawing.Point(550, 258)
        Me.LbInert21.Name = "LbInert21"
        Me.LbInert21.Size = New System.Drawing.Size(204, 23)
        Me.LbInert21.TabIndex = 302
        Me.LbInert21.Text = "inertgas 21 bar,abs"
        Me.LbInert21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbAir21
        '
        Me.LbAir21.BackColor = System.Drawing.Color.Transparent
        Me.LbAir21.ForeColor = System.Drawing.Color.Black
        Me.LbAir21.Location = New System.Drawing.Point(549, 212)
        Me.LbAir21.Name = "LbAir21"
        Me.LbAir21.Size = New System.Drawing.Size(204, 23)
        Me.LbAir21.TabIndex = 301
        Me.LbAir21.Text = "air 21 bar,abs"
        Me.LbAir21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbVacuum
        '
        Me.LbVacuum.BackColor = System.Drawing.Color.Transparent
        Me.LbVacuum.ForeColor = System.Drawing.Color.Black
        Me.LbVacuum.Location = New System.Drawing.Point(550, 123)
        Me.LbVacuum.Name = "LbVacuum"
        Me.LbVacuum.Size = New System.Drawing.Size(204, 23)
        Me.LbVacuum.TabIndex = 300
        Me.LbVacuum.Text = "vacuum"
        Me.LbVacuum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbInertFuel
        '
        Me.LbInertFuel.BackColor = System.Drawing.Color.Transparent
        Me.LbInertFuel.ForeColor = System.Drawing.Color.Black
        Me.LbInertFuel.Location = New System.Drawing.Point(550, 78)
        Me.LbInertFuel.Name = "LbInertFuel"
        Me.LbInertFuel.Size = New System.Drawing.Size(204, 23)
        Me.LbInertFuel.TabIndex = 299
        Me.LbInertFuel.Text = "inert or fuel gas"
        Me.LbInertFuel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbAirPurge
        '
        Me.LbAirPurge.BackColor = System.Drawing.Color.Transparent
        Me.LbAirPurge.ForeColor = System.Drawing.Color.Black
        Me.LbAirPurge.Location = New System.Drawing.Point(549, 33)
        Me.LbAirPurge.Name = "LbAirPurge"
        Me.LbAirPurge.Size = New System.Drawing.Size(204, 23)
        Me.LbAirPurge.TabIndex = 298
        Me.LbAirPurge.Text = "air (purge)"
        Me.LbAirPurge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSetup5
        '
        Me.PnlSetup5.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup5.Controls.Add(Me.PnlSetup5_311)
        Me.PnlSetup5.Controls.Add(Me.PnlSetup5_1m3)
        Me.PnlSetup5.Controls.Add(Me.PnlSetup5_310)
        Me.PnlSetup5.Controls.Add(Me.PnlHead5)
        Me.PnlSetup5.Location = New System.Drawing.Point(0, 132)
        Me.PnlSetup5.Name = "PnlSetup5"
        Me.PnlSetup5.Size = New System.Drawing.Size(756, 367)
        Me.PnlSetup5.TabIndex = 17
        Me.PnlSetup5.Visible = False
        '
        'PnlSetup5_1m3
        '
        Me.PnlSetup5_1m3.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup5_1m3.BackgroundImage = CType(resources.GetObject("PnlSetup5_1m3.BackgroundImage"), System.Drawing.Image)
        Me.PnlSetup5_1m3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSetup5_1m3.Controls.Add(Me.LbAmbientPressure)
        Me.PnlSetup5_1m3.Controls.Add(Me.LbSafety)
        Me.PnlSetup5_1m3.Controls.Add(Me.LbVesselTemperature)
        Me.PnlSetup5_1m3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup5_1m3.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup5_1m3.Location = New System.Drawing.Point(0, 45)
        Me.PnlSetup5_1m3.Name = "PnlSetup5_1m3"
        Me.PnlSetup5_1m3.Size = New System.Drawing.Size(756, 320)
        Me.PnlSetup5_1m3.TabIndex = 244
        Me.PnlSetup5_1m3.Visible = False
        '
        'LbAmbientPressure
        '
        Me.LbAmbientPressure.BackColor = System.Drawing.Color.Transparent
        Me.LbAmbientPressure.ForeColor = System.Drawing.Color.Black
        Me.LbAmbientPressure.Location = New System.Drawing.Point(480, 143)
        Me.LbAmbientPressure.Name = "LbAmbientPressure"
        Me.LbAmbientPressure.Size = New System.Drawing.Size(216, 23)
        Me.LbAmbientPressure.TabIndex = 307
        Me.LbAmbientPressure.Text = "ambient pressure"
        Me.LbAmbientPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbSafety
        '
        Me.LbSafety.BackColor = System.Drawing.Color.Transparent
        Me.LbSafety.ForeColor = System.Drawing.Color.Black
        Me.LbSafety.Location = New System.Drawing.Point(12, 119)
        Me.LbSafety.Name = "LbSafety"
        Me.LbSafety.Size = New System.Drawing.Size(155, 23)
        Me.LbSafety.TabIndex = 306
        Me.LbSafety.Text = "safety"
        Me.LbSafety.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbVesselTemperature
        '
        Me.LbVesselTemperature.BackColor = System.Drawing.Color.Transparent
        Me.LbVesselTemperature.ForeColor = System.Drawing.Color.Black
        Me.LbVesselTemperature.Location = New System.Drawing.Point(18, 40)
        Me.LbVesselTemperature.Name = "LbVesselTemperature"
        Me.LbVesselTemperature.Size = New System.Drawing.Size(216, 23)
        Me.LbVesselTemperature.TabIndex = 305
        Me.LbVesselTemperature.Text = "vessel temperature"
        Me.LbVesselTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlSetup5_310
        '
        Me.PnlSetup5_310.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlSetup5_310.BackgroundImage = CType(resources.GetObject("PnlSetup5_310.BackgroundImage"), System.Drawing.Image)
        Me.PnlSetup5_310.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSetup5_310.Controls.Add(Me.Lb0Pv)
        Me.PnlSetup5_310.Controls.Add(Me.Lb0Pz)
        Me.PnlSetup5_310.Controls.Add(Me.Lb0Air21)
        Me.PnlSetup5_310.Controls.Add(Me.Lb0Vacuum)
        Me.PnlSetup5_310.Controls.Add(Me.Lb0TempCtrl)
        Me.PnlSetup5_310.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlSetup5_310.ForeColor = System.Drawing.Color.Black
        Me.PnlSetup5_310.Location = New System.Drawing.Point(0, 45)
        Me.PnlSetup5_310.Name = "PnlSetup5_310"
        Me.PnlSetup5_310.Size = New System.Drawing.Size(756, 320)
        Me.PnlSetup5_310.TabIndex = 241
        Me.PnlSetup5_310.Visible = False
        '
        'Lb0Pv
        '
        Me.Lb0Pv.BackColor = System.Drawing.Color.Transparent
        Me.Lb0Pv.ForeColor = System.Drawing.Color.Black
        Me.Lb0Pv.Location = New System.Drawing.Point(355, 45)
        Me.Lb0Pv.Name = "Lb0Pv"
        Me.Lb0Pv.Size = New System.Drawing.Size(130, 23)
        Me.Lb0Pv.TabIndex = 307
        Me.Lb0Pv.Text = "Pv"
        Me.Lb0Pv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb0Pz
        '
        Me.Lb0Pz.BackColor = System.Drawing.Color.Transparent
        Me.Lb0Pz.ForeColor = System.Drawing.Color.Black
        Me.Lb0Pz.Location = New System.Drawing.Point(355, 151)
        Me.Lb0Pz.Name = "Lb0Pz"
        Me.Lb0Pz.Size = New System.Drawing.Size(130, 23)
        Me.Lb0Pz.TabIndex = 306
        Me.Lb0Pz.Text = "Pz"
        Me.Lb0Pz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb0Air21
        '
        Me.Lb0Air21.BackColor = System.Drawing.Color.Transparent
        Me.Lb0Air21.ForeColor = System.Drawing.Color.Black
        Me.Lb0Air21.Location = New System.Drawing.Point(540, 229)
        Me.Lb0Air21.Name = "Lb0Air21"
        Me.Lb0Air21.Size = New System.Drawing.Size(216, 23)
        Me.Lb0Air21.TabIndex = 305
        Me.Lb0Air21.Text = "air 21 bar,abs"
        Me.Lb0Air21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb0Vacuum
        '
        Me.Lb0Vacuum.BackColor = System.Drawing.Color.Transparent
        Me.Lb0Vacuum.ForeColor = System.Drawing.Color.Black
        Me.Lb0Vacuum.Location = New System.Drawing.Point(537, 123)
        Me.Lb0Vacuum.Name = "Lb0Vacuum"
        Me.Lb0Vacuum.Size = New System.Drawing.Size(216, 23)
        Me.Lb0Vacuum.TabIndex = 304
        Me.Lb0Vacuum.Text = "vacuum"
        Me.Lb0Vacuum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb0TempCtrl
        '
        Me.Lb0TempCtrl.BackColor = System.Drawing.Color.Transparent
        Me.Lb0TempCtrl.ForeColor = System.Drawing.Color.Black
        Me.Lb0TempCtrl.Location = New System.Drawing.Point(3, 240)
        Me.Lb0TempCtrl.Name = "Lb0TempCtrl"
        Me.Lb0TempCtrl.Size = New System.Drawing.Size(216, 23)
        Me.Lb0TempCtrl.TabIndex = 303
        Me.Lb0TempCtrl.Text = "temperature control"
        Me.Lb0TempCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlHead5
        '
        Me.PnlHead5.Controls.Add(Me.Opt311)
        Me.PnlHead5.Controls.Add(Me.Opt310)
        Me.PnlHead5.Controls.Add(Me.LbPneum)
        Me.PnlHead5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlHead5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlHead5.Location = New System.Drawing.Point(0, 0)
        Me.PnlHead5.Name = "PnlHead5"
        Me.PnlHead5.Size = New System.Drawing.Size(756, 45)
        Me.PnlHead5.TabIndex = 243
        '
        'Opt311
        '
        Me.Opt311.BackColor = System.Drawing.Color.Transparent
        Me.Opt311.Checked = True
        Me.Opt311.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt311.ForeColor = System.Drawing.Color.Navy
        Me.Opt311.Location = New System.Drawing.Point(412, 4)
        Me.Opt311.Name = "Opt311"
        Me.Opt311.Size = New System.Drawing.Size(90, 38)
        Me.Opt311.TabIndex = 0
        Me.Opt311.TabStop = True
        Me.Opt311.Text = "TELTEFEN311"
        Me.Opt311.UseVisualStyleBackColor = False
        '
        'Opt310
        '
        Me.Opt310.BackColor = System.Drawing.Color.Transparent
        Me.Opt310.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt310.ForeColor = System.Drawing.Color.Navy
        Me.Opt310.Location = New System.Drawing.Point(316, 4)
        Me.Opt310.Name = "Opt310"
        Me.Opt310.Size = New System.Drawing.Size(90, 38)
        Me.Opt310.TabIndex = 1
        Me.Opt310.TabStop = True
        Me.Opt310.Text = "TELTEFEN310"
        Me.Opt310.UseVisualStyleBackColor = False
        '
        'LbPneum
        '
        Me.LbPneum.BackColor = System.Drawing.Color.Transparent
        Me.LbPneum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPneum.ForeColor = System.Drawing.Color.Navy
        Me.LbPneum.Location = New System.Drawing.Point(10, 4)
        Me.LbPneum.Name = "LbPneum"
        Me.LbPneum.Size = New System.Drawing.Size(287, 38)
        Me.LbPneum.TabIndex = 242
        Me.LbPneum.Text = "pneumatic control:"
        Me.LbPneum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'K_SETT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(756, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlSetup4)
        Me.Controls.Add(Me.PnlSetup1)
        Me.Controls.Add(Me.PnlSetup6)
        Me.Controls.Add(Me.PnlSetup5)
        Me.Controls.Add(Me.PnlDriver)
        Me.Controls.Add(Me.PnlSetup2)
        Me.Controls.Add(Me.PnlCANID)
        Me.Controls.Add(Me.PnlSetup3)
        Me.Controls.Add(Me.PnlUsers)
        Me.Controls.Add(Me.PnlRights)
        Me.Controls.Add(Me.CmdSetup5)
        Me.Controls.Add(Me.CmdSetup4)
        Me.Controls.Add(Me.CmdRights)
        Me.Controls.Add(Me.CmdUsers)
        Me.Controls.Add(Me.CmdCAN)
        Me.Controls.Add(Me.CmdDriver)
        Me.Controls.Add(Me.CmdSetup6)
        Me.Controls.Add(Me.CmdSetup3)
        Me.Controls.Add(Me.CmdSetup2)
        Me.Controls.Add(Me.CmdSetup1)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.CmdBack)
        Me.Controls.Add(Me.CmdNext)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(51, 133)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_SETT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.FgRights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlRegistration.ResumeLayout(False)
        Me.PnlRegistration1.ResumeLayout(False)
        Me.PnlRegistration1.PerformLayout()
        CType(Me.PicRcode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlAdministrator.ResumeLayout(False)
        Me.PnlAdministrator1.ResumeLayout(False)
        Me.PnlAdministrator1.PerformLayout()
        CType(Me.PicUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTELTEFEN0.ResumeLayout(False)
        Me.PnlTELTEFEN1.ResumeLayout(False)
        Me.PnlTELTEFEN1.PerformLayout()
        CType(Me.Pic_TELTEFEN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlDriver0.ResumeLayout(False)
        Me.PnlDriver1.ResumeLayout(False)
        Me.PnlDriver1.PerformLayout()
        CType(Me.Pic_Peak, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCAN0.ResumeLayout(False)
        Me.PnlCAN1.ResumeLayout(False)
        Me.PnlCAN1.PerformLayout()
        CType(Me.PicCAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlSetup1.ResumeLayout(False)
        Me.PnlOS.ResumeLayout(False)
        Me.PnlOS1.ResumeLayout(False)
        Me.PnlInfo.ResumeLayout(False)
        Me.PnlInfo1.ResumeLayout(False)
        Me.PnlManu.ResumeLayout(False)
        Me.PnlManu1.ResumeLayout(False)
        Me.PnlSetup2.ResumeLayout(False)
        Me.PnlSetup3.ResumeLayout(False)
        Me.PnlSetup6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.PnlDriver.ResumeLayout(False)
        Me.PnlCANID.ResumeLayout(False)
        Me.PnlCANID.PerformLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlUsers.ResumeLayout(False)
        Me.PnlRights.ResumeLayout(False)
        Me.PnlSetup4.ResumeLayout(False)
        Me.PnlPiezo.ResumeLayout(False)
        Me.PnlPiezo1.ResumeLayout(False)
        Me.PnlPiezo1.PerformLayout()
        Me.PnlEquipment.ResumeLayout(False)
        Me.PnlEquipment1.ResumeLayout(False)
        Me.PnlEquipment1.PerformLayout()
        Me.PnlSetup5_311.ResumeLayout(False)
        Me.PnlSetup5.ResumeLayout(False)
        Me.PnlSetup5_1m3.ResumeLayout(False)
        Me.PnlSetup5_310.ResumeLayout(False)
        Me.PnlHead5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
