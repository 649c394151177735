<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_PROC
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
    Public WithEvents CboPic_2X As System.Windows.Forms.ComboBox
    Public WithEvents CboPic_2Y As System.Windows.Forms.ComboBox
    Public WithEvents CboPic_1X As System.Windows.Forms.ComboBox
    Public WithEvents CboPic_1Y As System.Windows.Forms.ComboBox
    Public WithEvents Lb_1 As System.Windows.Forms.Label
    Public WithEvents Lb_6 As System.Windows.Forms.Label
    Public WithEvents CboProc As System.Windows.Forms.ComboBox
    Public WithEvents LblFNo As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_PROC))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdDefault = New System.Windows.Forms.Button
        Me.CmdOK = New System.Windows.Forms.Button
        Me.Opt_current = New System.Windows.Forms.RadioButton
        Me.Opt_general = New System.Windows.Forms.RadioButton
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CboPic_2X = New System.Windows.Forms.ComboBox
        Me.CboPic_2Y = New System.Windows.Forms.ComboBox
        Me.CboPic_1X = New System.Windows.Forms.ComboBox
        Me.CboPic_1Y = New System.Windows.Forms.ComboBox
        Me.CboSource = New System.Windows.Forms.ComboBox
        Me.Lb_1 = New System.Windows.Forms.Label
        Me.Lb_6 = New System.Windows.Forms.Label
        Me.CboProc = New System.Windows.Forms.ComboBox
        Me.LblFNo = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.Lb_NI = New System.Windows.Forms.Label
        Me.LbPm = New System.Windows.Forms.Label
        Me.LbPex = New System.Windows.Forms.Label
        Me.Chk_t1min = New System.Windows.Forms.CheckBox
        Me.Chk_LOC = New System.Windows.Forms.CheckBox
        Me.Chk_LEL = New System.Windows.Forms.CheckBox
        Me.Chk_Kmax = New System.Windows.Forms.CheckBox
        Me.Chk_dPdt = New System.Windows.Forms.CheckBox
        Me.Chk_Pmax = New System.Windows.Forms.CheckBox
        Me.Lb_interpol = New System.Windows.Forms.Label
        Me.CboInterpol = New System.Windows.Forms.ComboBox
        Me.Lb_color_maximum = New System.Windows.Forms.Label
        Me.Lb_color_mean = New System.Windows.Forms.Label
        Me.Lb_color_tests = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlProc = New System.Windows.Forms.Panel
        Me.PnlProc1 = New System.Windows.Forms.Panel
        Me.Lb_user = New System.Windows.Forms.Label
        Me.Txt_user = New System.Windows.Forms.TextBox
        Me.LbCalc = New System.Windows.Forms.Label
        Me.Txt_tv = New System.Windows.Forms.TextBox
        Me.PnlIgn = New System.Windows.Forms.Panel
        Me.PnlIgn1 = New System.Windows.Forms.Panel
        Me.CboChem = New System.Windows.Forms.ComboBox
        Me.CboCond = New System.Windows.Forms.ComboBox
        Me.CboWire = New System.Windows.Forms.ComboBox
        Me.LbSource = New System.Windows.Forms.Label
        Me.IE_Perm = New System.Windows.Forms.Label
        Me.IE_none = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PnlGraph = New System.Windows.Forms.Panel
        Me.PnlGraph1 = New System.Windows.Forms.Panel
        Me.PnlCriterion = New System.Windows.Forms.Panel
        Me.PnlCriterion1 = New System.Windows.Forms.Panel
        Me.TxtInert = New System.Windows.Forms.TextBox
        Me.LbInert = New System.Windows.Forms.Label
        Me.LbCrit = New System.Windows.Forms.Label
        Me.PnlCalc = New System.Windows.Forms.Panel
        Me.PnlCalc1 = New System.Windows.Forms.Panel
        Me.PnlFuel = New System.Windows.Forms.Panel
        Me.PnlFuel1 = New System.Windows.Forms.Panel
        Me.CboFuel = New System.Windows.Forms.ComboBox
        Me.XPName = New System.Windows.Forms.TextBox
        Me.LbFuel = New System.Windows.Forms.Label
        Me.LbParam = New System.Windows.Forms.Label
        Me.XPUnit = New System.Windows.Forms.TextBox
        Me.Lb_11 = New System.Windows.Forms.Label
        Me.Lb_10 = New System.Windows.Forms.Label
        Me.Lb_12 = New System.Windows.Forms.Label
        Me.XPMax = New System.Windows.Forms.TextBox
        Me.txtNI_Pex = New System.Windows.Forms.TextBox
        Me.txtNI_Pm = New System.Windows.Forms.TextBox
        Me.PnlCmd.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        Me.PnlProc.SuspendLayout()
        Me.PnlProc1.SuspendLayout()
        Me.PnlIgn.SuspendLayout()
        Me.PnlIgn1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGraph.SuspendLayout()
        Me.PnlGraph1.SuspendLayout()
        Me.PnlCriterion.SuspendLayout()
        Me.PnlCriterion1.SuspendLayout()
        Me.PnlCalc.SuspendLayout()
        Me.PnlCalc1.SuspendLayout()
        Me.PnlFuel.SuspendLayout()
        Me.PnlFuel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdDefault
        '
        Me.CmdDefault.BackColor = System.Drawing.Color.Transparent
        Me.CmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDefault.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDefault.Image = CType(resources.GetObject("CmdDefault.Image"), System.Drawing.Image)
        Me.CmdDefault.Location = New System.Drawing.Point(8, 613)
        Me.CmdDefault.Name = "CmdDefault"
        Me.CmdDefault.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefault.TabIndex = 0
        Me.CmdDefault.TabStop = False
        Me.CmdDefault.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdDefault, " Factory default settings ")
        Me.CmdDefault.UseVisualStyleBackColor = False
        Me.CmdDefault.Visible = False
        '
        'CmdOK
        '
        Me.CmdOK.BackColor = System.Drawing.Color.Transparent
        Me.CmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOK.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOK.Image = CType(resources.GetObject("CmdOK.Image"), System.Drawing.Image)
        Me.CmdOK.Location = New System.Drawing.Point(8, 22)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(42, 42)
        Me.CmdOK.TabIndex = 3
        Me.CmdOK.TabStop = False
        Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOK, "  apply these changes  ")
        Me.CmdOK.UseVisualStyleBackColor = False
        Me.CmdOK.Visible = False
        '
        'Opt_current
        '
        Me.Opt_current.AutoEllipsis = True
        Me.Opt_current.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Opt_current.Checked = True
        Me.Opt_current.Location = New System.Drawing.Point(10, 70)
        Me.Opt_current.Name = "Opt_current"
        Me.Opt_current.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Opt_current.Size = New System.Drawing.Size(195, 25)
        Me.Opt_current.TabIndex = 220
        Me.Opt_current.TabStop = True
        Me.Opt_current.Text = "  ... of current TELTEFEN-file"
        Me.Opt_current.UseVisualStyleBackColor = False
        '
        'Opt_general
        '
        Me.Opt_general.AutoEllipsis = True
        Me.Opt_general.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Opt_general.Location = New System.Drawing.Point(10, 110)
        Me.Opt_general.Name = "Opt_general"
        Me.Opt_general.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Opt_general.Size = New System.Drawing.Size(195, 25)
        Me.Opt_general.TabIndex = 221
        Me.Opt_general.Text = "  ... for a new TELTEFEN-file  "
        Me.Opt_general.UseVisualStyleBackColor = False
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
        'CboPic_2X
        '
        Me.CboPic_2X.BackColor = System.Drawing.Color.White
        Me.CboPic_2X.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPic_2X.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPic_2X.ForeColor = System.Drawing.Color.Black
        Me.CboPic_2X.Location = New System.Drawing.Point(180, 183)
        Me.CboPic_2X.Name = "CboPic_2X"
        Me.CboPic_2X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPic_2X.Size = New System.Drawing.Size(100, 23)
        Me.CboPic_2X.TabIndex = 3
        '
        'CboPic_2Y
        '
        Me.CboPic_2Y.BackColor = System.Drawing.Color.White
        Me.CboPic_2Y.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPic_2Y.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPic_2Y.ForeColor = System.Drawing.Color.Black
        Me.CboPic_2Y.Location = New System.Drawing.Point(220, 22)
        Me.CboPic_2Y.Name = "CboPic_2Y"
        Me.CboPic_2Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPic_2Y.Size = New System.Drawing.Size(100, 23)
        Me.CboPic_2Y.TabIndex = 2
        '
        'CboPic_1X
        '
        Me.CboPic_1X.BackColor = System.Drawing.Color.White
        Me.CboPic_1X.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPic_1X.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPic_1X.ForeColor = System.Drawing.Color.Black
        Me.CboPic_1X.Location = New System.Drawing.Point(18, 183)
        Me.CboPic_1X.Name = "CboPic_1X"
        Me.CboPic_1X.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPic_1X.Size = New System.Drawing.Size(100, 23)
        Me.CboPic_1X.TabIndex = 1
        '
        'CboPic_1Y
        '
        Me.CboPic_1Y.BackColor = System.Drawing.Color.White
        Me.CboPic_1Y.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboPic_1Y.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboPic_1Y.ForeColor = System.Drawing.Color.Black
        Me.CboPic_1Y.Location = New System.Drawing.Point(58, 22)
        Me.CboPic_1Y.Name = "CboPic_1Y"
        Me.CboPic_1Y.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboPic_1Y.Size = New System.Drawing.Size(100, 23)
        Me.CboPic_1Y.TabIndex = 0
        '
        'CboSource
        '
        Me.CboSource.BackColor = System.Drawing.Color.White
        Me.CboSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSource.ForeColor = System.Drawing.Color.Black
        Me.CboSource.Location = New System.Drawing.Point(15, 31)
        Me.CboSource.Name = "CboSource"
        Me.CboSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSource.Size = New System.Drawing.Size(222, 23)
        Me.CboSource.TabIndex = 0
        '
        'Lb_1
        '
        Me.Lb_1.AutoEllipsis = True
        Me.Lb_1.BackColor = System.Drawing.Color.Transparent
        Me.Lb_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_1.ForeColor = System.Drawing.Color.Black
        Me.Lb_1.Location = New System.Drawing.Point(349, 8)
        Me.Lb_1.Name = "Lb_1"
        Me.Lb_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_1.Size = New System.Drawing.Size(100, 20)
        Me.Lb_1.TabIndex = 34
        Me.Lb_1.Text = "tv  [ms]"
        Me.Lb_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_6
        '
        Me.Lb_6.AutoEllipsis = True
        Me.Lb_6.BackColor = System.Drawing.Color.Transparent
        Me.Lb_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_6.ForeColor = System.Drawing.Color.Black
        Me.Lb_6.Location = New System.Drawing.Point(243, 8)
        Me.Lb_6.Name = "Lb_6"
        Me.Lb_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_6.Size = New System.Drawing.Size(100, 20)
        Me.Lb_6.TabIndex = 33
        Me.Lb_6.Text = "IE  [J]"
        Me.Lb_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboProc
        '
        Me.CboProc.BackColor = System.Drawing.Color.White
        Me.CboProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboProc.DropDownHeight = 200
        Me.CboProc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboProc.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProc.ForeColor = System.Drawing.Color.Black
        Me.CboProc.IntegralHeight = False
        Me.CboProc.ItemHeight = 17
        Me.CboProc.Location = New System.Drawing.Point(115, 18)
        Me.CboProc.MaxDropDownItems = 10
        Me.CboProc.MaxLength = 32
        Me.CboProc.Name = "CboProc"
        Me.CboProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboProc.Size = New System.Drawing.Size(334, 25)
        Me.CboProc.TabIndex = 0
        '
        'LblFNo
        '
        Me.LblFNo.AutoEllipsis = True
        Me.LblFNo.BackColor = System.Drawing.Color.Transparent
        Me.LblFNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblFNo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblFNo.Location = New System.Drawing.Point(15, 18)
        Me.LblFNo.Name = "LblFNo"
        Me.LblFNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblFNo.Size = New System.Drawing.Size(41, 25)
        Me.LblFNo.TabIndex = 26
        Me.LblFNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdOK)
        Me.PnlCmd.Controls.Add(Me.CmdDefault)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(699, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
        Me.PnlCmd.TabIndex = 9
        '
        'Lb_NI
        '
        Me.Lb_NI.AutoEllipsis = True
        Me.Lb_NI.BackColor = System.Drawing.Color.Transparent
        Me.Lb_NI.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_NI.ForeColor = System.Drawing.Color.Black
        Me.Lb_NI.Location = New System.Drawing.Point(0, 34)
        Me.Lb_NI.Name = "Lb_NI"
        Me.Lb_NI.Padding = New System.Windows.Forms.Padding(18, 0, 0, 0)
        Me.Lb_NI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_NI.Size = New System.Drawing.Size(231, 20)
        Me.Lb_NI.TabIndex = 43
        Me.Lb_NI.Text = "no ignition  (no explosion):"
        Me.Lb_NI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPm
        '
        Me.LbPm.AutoEllipsis = True
        Me.LbPm.BackColor = System.Drawing.Color.Transparent
        Me.LbPm.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPm.ForeColor = System.Drawing.Color.Black
        Me.LbPm.Location = New System.Drawing.Point(3, 98)
        Me.LbPm.Name = "LbPm"
        Me.LbPm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPm.Size = New System.Drawing.Size(101, 23)
        Me.LbPm.TabIndex = 42
        Me.LbPm.Text = "Pm [bar]  <"
        Me.LbPm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPex
        '
        Me.LbPex.AutoEllipsis = True
        Me.LbPex.BackColor = System.Drawing.Color.Transparent
        Me.LbPex.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPex.ForeColor = System.Drawing.Color.Black
        Me.LbPex.Location = New System.Drawing.Point(3, 68)
        Me.LbPex.Name = "LbPex"
        Me.LbPex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPex.Size = New System.Drawing.Size(101, 23)
        Me.LbPex.TabIndex = 40
        Me.LbPex.Text = "Pex [bar]  <"
        Me.LbPex.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Chk_t1min
        '
        Me.Chk_t1min.AutoEllipsis = True
        Me.Chk_t1min.BackColor = System.Drawing.Color.Transparent
        Me.Chk_t1min.Location = New System.Drawing.Point(30, 122)
        Me.Chk_t1min.Name = "Chk_t1min"
        Me.Chk_t1min.Size = New System.Drawing.Size(115, 20)
        Me.Chk_t1min.TabIndex = 3
        Me.Chk_t1min.Text = "  t1 min"
        Me.Chk_t1min.UseVisualStyleBackColor = False
        '
        'Chk_LOC
        '
        Me.Chk_LOC.AutoEllipsis = True
        Me.Chk_LOC.BackColor = System.Drawing.Color.Transparent
        Me.Chk_LOC.Location = New System.Drawing.Point(30, 181)
        Me.Chk_LOC.Name = "Chk_LOC"
        Me.Chk_LOC.Size = New System.Drawing.Size(115, 20)
        Me.Chk_LOC.TabIndex = 5
        Me.Chk_LOC.Text = "  LOC"
        Me.Chk_LOC.UseVisualStyleBackColor = False
        '
        'Chk_LEL
        '
        Me.Chk_LEL.AutoEllipsis = True
        Me.Chk_LEL.BackColor = System.Drawing.Color.Transparent
        Me.Chk_LEL.Location = New System.Drawing.Point(30, 151)
        Me.Chk_LEL.Name = "Chk_LEL"
        Me.Chk_LEL.Size = New System.Drawing.Size(115, 20)
        Me.Chk_LEL.TabIndex = 4
        Me.Chk_LEL.Text = "  LEL"
        Me.Chk_LEL.UseVisualStyleBackColor = False
        '
        'Chk_Kmax
        '
        Me.Chk_Kmax.AutoEllipsis = True
        Me.Chk_Kmax.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Kmax.Location = New System.Drawing.Point(30, 92)
        Me.Chk_Kmax.Name = "Chk_Kmax"
        Me.Chk_Kmax.Size = New System.Drawing.Size(115, 20)
        Me.Chk_Kmax.TabIndex = 2
        Me.Chk_Kmax.Text = "  Kmax"
        Me.Chk_Kmax.UseVisualStyleBackColor = False
        '
        'Chk_dPdt
        '
        Me.Chk_dPdt.AutoEllipsis = True
        Me.Chk_dPdt.BackColor = System.Drawing.Color.Transparent
        Me.Chk_dPdt.Location = New System.Drawing.Point(30, 62)
        Me.Chk_dPdt.Name = "Chk_dPdt"
        Me.Chk_dPdt.Size = New System.Drawing.Size(115, 20)
        Me.Chk_dPdt.TabIndex = 1
        Me.Chk_dPdt.Text = "  dP/dt"
        Me.Chk_dPdt.UseVisualStyleBackColor = False
        '
        'Chk_Pmax
        '
        Me.Chk_Pmax.AutoEllipsis = True
        Me.Chk_Pmax.BackColor = System.Drawing.Color.Transparent
        Me.Chk_Pmax.Location = New System.Drawing.Point(30, 32)
        Me.Chk_Pmax.Name = "Chk_Pmax"
        Me.Chk_Pmax.Size = New System.Drawing.Size(115, 20)
        Me.Chk_Pmax.TabIndex = 0
        Me.Chk_Pmax.Text = "  Pmax"
        Me.Chk_Pmax.UseVisualStyleBackColor = False
        '
        'Lb_interpol
        '
        Me.Lb_interpol.AutoEllipsis = True
        Me.Lb_interpol.BackColor = System.Drawing.Color.Transparent
        Me.Lb_interpol.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_interpol.ForeColor = System.Drawing.Color.Black
        Me.Lb_interpol.Location = New System.Drawing.Point(349, 158)
        Me.Lb_interpol.Name = "Lb_interpol"
        Me.Lb_interpol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_interpol.Size = New System.Drawing.Size(100, 20)
        Me.Lb_interpol.TabIndex = 44
        Me.Lb_interpol.Text = "interpolate"
        Me.Lb_interpol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboInterpol
        '
        Me.CboInterpol.BackColor = System.Drawing.Color.White
        Me.CboInterpol.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboInterpol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboInterpol.ForeColor = System.Drawing.Color.Black
        Me.CboInterpol.Location = New System.Drawing.Point(349, 181)
        Me.CboInterpol.Name = "CboInterpol"
        Me.CboInterpol.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboInterpol.Size = New System.Drawing.Size(100, 23)
        Me.CboInterpol.TabIndex = 7
        '
        'Lb_color_maximum
        '
        Me.Lb_color_maximum.BackColor = System.Drawing.Color.White
        Me.Lb_color_maximum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lb_color_maximum.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_color_maximum.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_color_maximum.ForeColor = System.Drawing.Color.Black
        Me.Lb_color_maximum.Location = New System.Drawing.Point(349, 122)
        Me.Lb_color_maximum.Name = "Lb_color_maximum"
        Me.Lb_color_maximum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_color_maximum.Size = New System.Drawing.Size(100, 20)
        Me.Lb_color_maximum.TabIndex = 6
        Me.Lb_color_maximum.Text = "maxima"
        Me.Lb_color_maximum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_color_mean
        '
        Me.Lb_color_mean.BackColor = System.Drawing.Color.White
        Me.Lb_color_mean.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lb_color_mean.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_color_mean.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_color_mean.ForeColor = System.Drawing.Color.Black
        Me.Lb_color_mean.Location = New System.Drawing.Point(349, 92)
        Me.Lb_color_mean.Name = "Lb_color_mean"
        Me.Lb_color_mean.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_color_mean.Size = New System.Drawing.Size(100, 20)
        Me.Lb_color_mean.TabIndex = 5
        Me.Lb_color_mean.Text = "mean"
        Me.Lb_color_mean.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_color_tests
        '
        Me.Lb_color_tests.BackColor = System.Drawing.Color.White
        Me.Lb_color_tests.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lb_color_tests.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_color_tests.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_color_tests.ForeColor = System.Drawing.Color.Black
        Me.Lb_color_tests.Location = New System.Drawing.Point(349, 61)
        Me.Lb_color_tests.Name = "Lb_color_tests"
        Me.Lb_color_tests.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_color_tests.Size = New System.Drawing.Size(100, 20)
        Me.Lb_color_tests.TabIndex = 4
        Me.Lb_color_tests.Text = "tests"
        Me.Lb_color_tests.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(757, 40)
        Me.PnlMe.TabIndex = 169
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(74, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Procedures"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlProc
        '
        Me.PnlProc.BackColor = System.Drawing.Color.White
        Me.PnlProc.Controls.Add(Me.PnlProc1)
        Me.PnlProc.Location = New System.Drawing.Point(210, 62)
        Me.PnlProc.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlProc.Name = "PnlProc"
        Me.PnlProc.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlProc.Size = New System.Drawing.Size(472, 86)
        Me.PnlProc.TabIndex = 0
        Me.PnlProc.TabStop = True
        '
        'PnlProc1
        '
        Me.PnlProc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlProc1.Controls.Add(Me.Lb_user)
        Me.PnlProc1.Controls.Add(Me.Txt_user)
        Me.PnlProc1.Controls.Add(Me.CboProc)
        Me.PnlProc1.Controls.Add(Me.LblFNo)
        Me.PnlProc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProc1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlProc1.Location = New System.Drawing.Point(1, 1)
        Me.PnlProc1.Name = "PnlProc1"
        Me.PnlProc1.Size = New System.Drawing.Size(470, 84)
        Me.PnlProc1.TabIndex = 0
        Me.PnlProc1.TabStop = True
        '
        'Lb_user
        '
        Me.Lb_user.AutoEllipsis = True
        Me.Lb_user.BackColor = System.Drawing.Color.Transparent
        Me.Lb_user.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_user.ForeColor = System.Drawing.Color.Black
        Me.Lb_user.Location = New System.Drawing.Point(94, 48)
        Me.Lb_user.Name = "Lb_user"
        Me.Lb_user.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_user.Size = New System.Drawing.Size(103, 23)
        Me.Lb_user.TabIndex = 33
        Me.Lb_user.Text = "User defined:"
        Me.Lb_user.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_user.Visible = False
        '
        'Txt_user
        '
        Me.Txt_user.AcceptsReturn = True
        Me.Txt_user.BackColor = System.Drawing.Color.White
        Me.Txt_user.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_user.ForeColor = System.Drawing.Color.Black
        Me.Txt_user.Location = New System.Drawing.Point(243, 48)
        Me.Txt_user.MaxLength = 32
        Me.Txt_user.Name = "Txt_user"
        Me.Txt_user.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_user.Size = New System.Drawing.Size(206, 23)
        Me.Txt_user.TabIndex = 1
        Me.Txt_user.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_user.Visible = False
        '
        'LbCalc
        '
        Me.LbCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCalc.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCalc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCalc.Location = New System.Drawing.Point(0, 0)
        Me.LbCalc.Name = "LbCalc"
        Me.LbCalc.Padding = New System.Windows.Forms.Padding(30, 0, 0, 0)
        Me.LbCalc.Size = New System.Drawing.Size(148, 22)
        Me.LbCalc.TabIndex = 2
        Me.LbCalc.Text = "Calculate:"
        Me.LbCalc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_tv
        '
        Me.Txt_tv.AcceptsReturn = True
        Me.Txt_tv.BackColor = System.Drawing.Color.White
        Me.Txt_tv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_tv.ForeColor = System.Drawing.Color.Black
        Me.Txt_tv.Location = New System.Drawing.Point(349, 31)
        Me.Txt_tv.MaxLength = 16
        Me.Txt_tv.Name = "Txt_tv"
        Me.Txt_tv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_tv.Size = New System.Drawing.Size(100, 23)
        Me.Txt_tv.TabIndex = 2
        Me.Txt_tv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PnlIgn
        '
        Me.PnlIgn.BackColor = System.Drawing.Color.White
        Me.PnlIgn.Controls.Add(Me.PnlIgn1)
        Me.PnlIgn.Location = New System.Drawing.Point(210, 165)
        Me.PnlIgn.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlIgn.Name = "PnlIgn"
        Me.PnlIgn.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlIgn.Size = New System.Drawing.Size(472, 67)
        Me.PnlIgn.TabIndex = 1
        Me.PnlIgn.TabStop = True
        '
        'PnlIgn1
        '
        Me.PnlIgn1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlIgn1.Controls.Add(Me.CboChem)
        Me.PnlIgn1.Controls.Add(Me.CboCond)
        Me.PnlIgn1.Controls.Add(Me.CboWire)
        Me.PnlIgn1.Controls.Add(Me.LbSource)
        Me.PnlIgn1.Controls.Add(Me.IE_Perm)
        Me.PnlIgn1.Controls.Add(Me.IE_none)
        Me.PnlIgn1.Controls.Add(Me.CboSource)
        Me.PnlIgn1.Controls.Add(Me.Lb_6)
        Me.PnlIgn1.Controls.Add(Me.Txt_tv)
        Me.PnlIgn1.Controls.Add(Me.Lb_1)
        Me.PnlIgn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlIgn1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlIgn1.Location = New System.Drawing.Point(1, 1)
        Me.PnlIgn1.Name = "PnlIgn1"
        Me.PnlIgn1.Size = New System.Drawing.Size(470, 65)
        Me.PnlIgn1.TabIndex = 0
        Me.PnlIgn1.TabStop = True
        '
        'CboChem
        '
        Me.CboChem.BackColor = System.Drawing.Color.White
        Me.CboChem.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboChem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboChem.ForeColor = System.Drawing.Color.Black
        Me.CboChem.Location = New System.Drawing.Point(246, 31)
        Me.CboChem.Name = "CboChem"
        Me.CboChem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboChem.Size = New System.Drawing.Size(93, 23)
        Me.CboChem.TabIndex = 222
        Me.CboChem.Visible = False
        '
        'CboCond
        '
        Me.CboCond.BackColor = System.Drawing.Color.White
        Me.CboCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCond.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCond.ForeColor = System.Drawing.Color.Black
        Me.CboCond.Location = New System.Drawing.Point(246, 31)
        Me.CboCond.Name = "CboCond"
        Me.CboCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCond.Size = New System.Drawing.Size(93, 23)
        Me.CboCond.TabIndex = 224
        Me.CboCond.Visible = False
        '
        'CboWire
        '
        Me.CboWire.BackColor = System.Drawing.Color.White
        Me.CboWire.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboWire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWire.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboWire.ForeColor = System.Drawing.Color.Black
        Me.CboWire.Location = New System.Drawing.Point(246, 31)
        Me.CboWire.Name = "CboWire"
        Me.CboWire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboWire.Size = New System.Drawing.Size(93, 23)
        Me.CboWire.TabIndex = 223
        Me.CboWire.Visible = False
        '
        'LbSource
        '
        Me.LbSource.AutoEllipsis = True
        Me.LbSource.BackColor = System.Drawing.Color.Transparent
        Me.LbSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbSource.ForeColor = System.Drawing.Color.Black
        Me.LbSource.Location = New System.Drawing.Point(15, 8)
        Me.LbSource.Name = "LbSource"
        Me.LbSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbSource.Size = New System.Drawing.Size(222, 20)
        Me.LbSource.TabIndex = 36
        Me.LbSource.Text = "ignition source"
        Me.LbSource.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IE_Perm
        '
        Me.IE_Perm.AutoEllipsis = True
        Me.IE_Perm.BackColor = System.Drawing.Color.Gainsboro
        Me.IE_Perm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IE_Perm.Cursor = System.Windows.Forms.Cursors.Default
        Me.IE_Perm.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IE_Perm.ForeColor = System.Drawing.Color.Black
        Me.IE_Perm.Location = New System.Drawing.Point(246, 31)
        Me.IE_Perm.Name = "IE_Perm"
        Me.IE_Perm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IE_Perm.Size = New System.Drawing.Size(93, 23)
        Me.IE_Perm.TabIndex = 225
        Me.IE_Perm.Text = "10"
        Me.IE_Perm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IE_Perm.Visible = False
        '
        'IE_none
        '
        Me.IE_none.AutoEllipsis = True
        Me.IE_none.BackColor = System.Drawing.Color.Gainsboro
        Me.IE_none.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IE_none.Cursor = System.Windows.Forms.Cursors.Default
        Me.IE_none.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IE_none.ForeColor = System.Drawing.Color.Black
        Me.IE_none.Location = New System.Drawing.Point(246, 31)
        Me.IE_none.Name = "IE_none"
        Me.IE_none.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IE_none.Size = New System.Drawing.Size(93, 23)
        Me.IE_none.TabIndex = 226
        Me.IE_none.Text = "0"
        Me.IE_none.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IE_none.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(18, 57)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(140, 114)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 225
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(180, 57)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(140, 114)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 226
        Me.PictureBox3.TabStop = False
        '
        'PnlGraph
        '
        Me.PnlGraph.BackColor = System.Drawing.Color.White
        Me.PnlGraph.Controls.Add(Me.PnlGraph1)
        Me.PnlGraph.Location = New System.Drawing.Point(210, 475)
        Me.PnlGraph.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlGraph.Name = "PnlGraph"
        Me.PnlGraph.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlGraph.Size = New System.Drawing.Size(472, 221)
        Me.PnlGraph.TabIndex = 4
        Me.PnlGraph.TabStop = True
        '
        'PnlGraph1
        '
        Me.PnlGraph1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlGraph1.Controls.Add(Me.CboPic_1Y)
        Me.PnlGraph1.Controls.Add(Me.PictureBox2)
        Me.PnlGraph1.Controls.Add(Me.PictureBox3)
        Me.PnlGraph1.Controls.Add(Me.CboPic_1X)
        Me.PnlGraph1.Controls.Add(Me.CboPic_2Y)
        Me.PnlGraph1.Controls.Add(Me.CboPic_2X)
        Me.PnlGraph1.Controls.Add(Me.Lb_color_tests)
        Me.PnlGraph1.Controls.Add(Me.Lb_color_maximum)
        Me.PnlGraph1.Controls.Add(Me.Lb_color_mean)
        Me.PnlGraph1.Controls.Add(Me.CboInterpol)
        Me.PnlGraph1.Controls.Add(Me.Lb_interpol)
        Me.PnlGraph1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlGraph1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlGraph1.Location = New System.Drawing.Point(1, 1)
        Me.PnlGraph1.Name = "PnlGraph1"
        Me.PnlGraph1.Size = New System.Drawing.Size(470, 219)
        Me.PnlGraph1.TabIndex = 0
        Me.PnlGraph1.TabStop = True
        '
        'PnlCriterion
        '
        Me.PnlCriterion.BackColor = System.Drawing.Color.White
        Me.PnlCriterion.Controls.Add(Me.PnlCriterion1)
        Me.PnlCriterion.Location = New System.Drawing.Point(449, 251)
        Me.PnlCriterion.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlCriterion.Name = "PnlCriterion"
        Me.PnlCriterion.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCriterion.Size = New System.Drawing.Size(233, 205)
        Me.PnlCriterion.TabIndex = 3
        Me.PnlCriterion.TabStop = True
        '
        'PnlCriterion1
        '
        Me.PnlCriterion1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCriterion1.Controls.Add(Me.txtNI_Pm)
        Me.PnlCriterion1.Controls.Add(Me.txtNI_Pex)
        Me.PnlCriterion1.Controls.Add(Me.TxtInert)
        Me.PnlCriterion1.Controls.Add(Me.LbInert)
        Me.PnlCriterion1.Controls.Add(Me.LbCrit)
        Me.PnlCriterion1.Controls.Add(Me.LbPex)
        Me.PnlCriterion1.Controls.Add(Me.LbPm)
        Me.PnlCriterion1.Controls.Add(Me.Lb_NI)
        Me.PnlCriterion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCriterion1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCriterion1.Location = New System.Drawing.Point(1, 1)
        Me.PnlCriterion1.Name = "PnlCriterion1"
        Me.PnlCriterion1.Size = New System.Drawing.Size(231, 203)
        Me.PnlCriterion1.TabIndex = 0
        Me.PnlCriterion1.TabStop = True
        '
        'TxtInert
        '
        Me.TxtInert.AcceptsReturn = True
        Me.TxtInert.BackColor = System.Drawing.Color.White
        Me.TxtInert.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInert.ForeColor = System.Drawing.Color.Black
        Me.TxtInert.Location = New System.Drawing.Point(110, 163)
        Me.TxtInert.MaxLength = 0
        Me.TxtInert.Name = "TxtInert"
        Me.TxtInert.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtInert.Size = New System.Drawing.Size(100, 23)
        Me.TxtInert.TabIndex = 46
        Me.TxtInert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbInert
        '
        Me.LbInert.AutoEllipsis = True
        Me.LbInert.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbInert.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInert.Location = New System.Drawing.Point(0, 133)
        Me.LbInert.Name = "LbInert"
        Me.LbInert.Size = New System.Drawing.Size(231, 22)
        Me.LbInert.TabIndex = 45
        Me.LbInert.Text = "Inertgas"
        Me.LbInert.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbCrit
        '
        Me.LbCrit.AutoEllipsis = True
        Me.LbCrit.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCrit.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCrit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCrit.Location = New System.Drawing.Point(0, 0)
        Me.LbCrit.Name = "LbCrit"
        Me.LbCrit.Size = New System.Drawing.Size(231, 22)
        Me.LbCrit.TabIndex = 44
        Me.LbCrit.Text = "Criterion"
        Me.LbCrit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlCalc
        '
        Me.PnlCalc.BackColor = System.Drawing.Color.White
        Me.PnlCalc.Controls.Add(Me.PnlCalc1)
        Me.PnlCalc.Location = New System.Drawing.Point(35, 475)
        Me.PnlCalc.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlCalc.Name = "PnlCalc"
        Me.PnlCalc.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCalc.Size = New System.Drawing.Size(150, 221)
        Me.PnlCalc.TabIndex = 5
        '
        'PnlCalc1
        '
        Me.PnlCalc1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCalc1.Controls.Add(Me.LbCalc)
        Me.PnlCalc1.Controls.Add(Me.Chk_Kmax)
        Me.PnlCalc1.Controls.Add(Me.Chk_dPdt)
        Me.PnlCalc1.Controls.Add(Me.Chk_LEL)
        Me.PnlCalc1.Controls.Add(Me.Chk_Pmax)
        Me.PnlCalc1.Controls.Add(Me.Chk_t1min)
        Me.PnlCalc1.Controls.Add(Me.Chk_LOC)
        Me.PnlCalc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCalc1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCalc1.Location = New System.Drawing.Point(1, 1)
        Me.PnlCalc1.Name = "PnlCalc1"
        Me.PnlCalc1.Size = New System.Drawing.Size(148, 219)
        Me.PnlCalc1.TabIndex = 0
        '
        'PnlFuel
        '
        Me.PnlFuel.BackColor = System.Drawing.Color.White
        Me.PnlFuel.Controls.Add(Me.PnlFuel1)
        Me.PnlFuel.Location = New System.Drawing.Point(210, 251)
        Me.PnlFuel.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlFuel.Name = "PnlFuel"
        Me.PnlFuel.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlFuel.Size = New System.Drawing.Size(215, 205)
        Me.PnlFuel.TabIndex = 2
        Me.PnlFuel.TabStop = True
        '
        'PnlFuel1
        '
        Me.PnlFuel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlFuel1.Controls.Add(Me.CboFuel)
        Me.PnlFuel1.Controls.Add(Me.XPName)
        Me.PnlFuel1.Controls.Add(Me.LbFuel)
        Me.PnlFuel1.Controls.Add(Me.LbParam)
        Me.PnlFuel1.Controls.Add(Me.XPUnit)
        Me.PnlFuel1.Controls.Add(Me.Lb_11)
        Me.PnlFuel1.Controls.Add(Me.Lb_10)
        Me.PnlFuel1.Controls.Add(Me.Lb_12)
        Me.PnlFuel1.Controls.Add(Me.XPMax)
        Me.PnlFuel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlFuel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlFuel1.Location = New System.Drawing.Point(1, 1)
        Me.PnlFuel1.Name = "PnlFuel1"
        Me.PnlFuel1.Size = New System.Drawing.Size(213, 203)
        Me.PnlFuel1.TabIndex = 0
        Me.PnlFuel1.TabStop = True
        '
        'CboFuel
        '
        Me.CboFuel.BackColor = System.Drawing.Color.White
        Me.CboFuel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboFuel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboFuel.ForeColor = System.Drawing.Color.Black
        Me.CboFuel.Location = New System.Drawing.Point(97, 34)
        Me.CboFuel.Name = "CboFuel"
        Me.CboFuel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboFuel.Size = New System.Drawing.Size(100, 23)
        Me.CboFuel.TabIndex = 0
        '
        'XPName
        '
        Me.XPName.AcceptsReturn = True
        Me.XPName.BackColor = System.Drawing.Color.White
        Me.XPName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.XPName.ForeColor = System.Drawing.Color.Black
        Me.XPName.Location = New System.Drawing.Point(97, 103)
        Me.XPName.MaxLength = 8
        Me.XPName.Name = "XPName"
        Me.XPName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XPName.Size = New System.Drawing.Size(100, 23)
        Me.XPName.TabIndex = 1
        Me.XPName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbFuel
        '
        Me.LbFuel.AutoEllipsis = True
        Me.LbFuel.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbFuel.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbFuel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFuel.Location = New System.Drawing.Point(0, 0)
        Me.LbFuel.Name = "LbFuel"
        Me.LbFuel.Size = New System.Drawing.Size(213, 22)
        Me.LbFuel.TabIndex = 2
        Me.LbFuel.Text = "Fuel"
        Me.LbFuel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbParam
        '
        Me.LbParam.AutoEllipsis = True
        Me.LbParam.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbParam.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbParam.Location = New System.Drawing.Point(0, 68)
        Me.LbParam.Name = "LbParam"
        Me.LbParam.Size = New System.Drawing.Size(213, 22)
        Me.LbParam.TabIndex = 2
        Me.LbParam.Text = "Parameter  (XPar)"
        Me.LbParam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XPUnit
        '
        Me.XPUnit.AcceptsReturn = True
        Me.XPUnit.BackColor = System.Drawing.Color.White
        Me.XPUnit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.XPUnit.ForeColor = System.Drawing.Color.Black
        Me.XPUnit.Location = New System.Drawing.Point(97, 133)
        Me.XPUnit.MaxLength = 8
        Me.XPUnit.Name = "XPUnit"
        Me.XPUnit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XPUnit.Size = New System.Drawing.Size(100, 23)
        Me.XPUnit.TabIndex = 2
        Me.XPUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lb_11
        '
        Me.Lb_11.AutoEllipsis = True
        Me.Lb_11.BackColor = System.Drawing.Color.Transparent
        Me.Lb_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_11.Location = New System.Drawing.Point(4, 163)
        Me.Lb_11.Name = "Lb_11"
        Me.Lb_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_11.Size = New System.Drawing.Size(85, 20)
        Me.Lb_11.TabIndex = 16
        Me.Lb_11.Text = "maximum"
        Me.Lb_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_10
        '
        Me.Lb_10.AutoEllipsis = True
        Me.Lb_10.BackColor = System.Drawing.Color.Transparent
        Me.Lb_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_10.Location = New System.Drawing.Point(4, 133)
        Me.Lb_10.Name = "Lb_10"
        Me.Lb_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_10.Size = New System.Drawing.Size(85, 20)
        Me.Lb_10.TabIndex = 14
        Me.Lb_10.Text = "unit"
        Me.Lb_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_12
        '
        Me.Lb_12.AutoEllipsis = True
        Me.Lb_12.BackColor = System.Drawing.Color.Transparent
        Me.Lb_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb_12.Location = New System.Drawing.Point(4, 103)
        Me.Lb_12.Name = "Lb_12"
        Me.Lb_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_12.Size = New System.Drawing.Size(85, 20)
        Me.Lb_12.TabIndex = 17
        Me.Lb_12.Text = "name"
        Me.Lb_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'XPMax
        '
        Me.XPMax.AcceptsReturn = True
        Me.XPMax.BackColor = System.Drawing.Color.White
        Me.XPMax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.XPMax.ForeColor = System.Drawing.Color.Black
        Me.XPMax.Location = New System.Drawing.Point(97, 163)
        Me.XPMax.MaxLength = 0
        Me.XPMax.Name = "XPMax"
        Me.XPMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.XPMax.Size = New System.Drawing.Size(100, 23)
        Me.XPMax.TabIndex = 3
        Me.XPMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNI_Pex
        '
        Me.txtNI_Pex.AcceptsReturn = True
        Me.txtNI_Pex.BackColor = System.Drawing.Color.White
        Me.txtNI_Pex.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNI_Pex.ForeColor = System.Drawing.Color.Black
        Me.txtNI_Pex.Location = New System.Drawing.Point(110, 68)
        Me.txtNI_Pex.MaxLength = 16
        Me.txtNI_Pex.Name = "txtNI_Pex"
        Me.txtNI_Pex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNI_Pex.Size = New System.Drawing.Size(100, 23)
        Me.txtNI_Pex.TabIndex = 47
        Me.txtNI_Pex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNI_Pm
        '
        Me.txtNI_Pm.AcceptsReturn = True
        Me.txtNI_Pm.BackColor = System.Drawing.Color.White
        Me.txtNI_Pm.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNI_Pm.ForeColor = System.Drawing.Color.Black
        Me.txtNI_Pm.Location = New System.Drawing.Point(110, 98)
        Me.txtNI_Pm.MaxLength = 16
        Me.txtNI_Pm.Name = "txtNI_Pm"
        Me.txtNI_Pm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNI_Pm.Size = New System.Drawing.Size(100, 23)
        Me.txtNI_Pm.TabIndex = 48
        Me.txtNI_Pm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'K_PROC
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(757, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlFuel)
        Me.Controls.Add(Me.PnlCalc)
        Me.Controls.Add(Me.PnlCriterion)
        Me.Controls.Add(Me.PnlGraph)
        Me.Controls.Add(Me.PnlIgn)
        Me.Controls.Add(Me.Opt_general)
        Me.Controls.Add(Me.Opt_current)
        Me.Controls.Add(Me.PnlProc)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(9, 125)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_PROC"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlProc.ResumeLayout(False)
        Me.PnlProc1.ResumeLayout(False)
        Me.PnlProc1.PerformLayout()
        Me.PnlIgn.ResumeLayout(False)
        Me.PnlIgn1.ResumeLayout(False)
        Me.PnlIgn1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGraph.ResumeLayout(False)
        Me.PnlGraph1.ResumeLayout(False)
        Me.PnlGraph1.PerformLayout()
        Me.PnlCriterion.ResumeLayout(False)
        Me.PnlCriterion1.ResumeLayout(False)
        Me.PnlCriterion1.PerformLayout()
        Me.PnlCalc.ResumeLayout(False)
        Me.PnlCalc1.ResumeLayout(False)
        Me.PnlFuel.ResumeLayout(False)
        Me.PnlFuel1.ResumeLayout(False)
        Me.PnlFuel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Public WithEvents LbPm As System.Windows.Forms.Label
    Public WithEvents LbPex As System.Windows.Forms.Label
    Public WithEvents CboSource As System.Windows.Forms.ComboBox
    Public WithEvents Lb_NI As System.Windows.Forms.Label
    Public WithEvents CmdDefault As System.Windows.Forms.Button
    Friend WithEvents Chk_Pmax As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LOC As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_LEL As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Kmax As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_dPdt As System.Windows.Forms.CheckBox
    Public WithEvents Lb_color_tests As System.Windows.Forms.Label
    Public WithEvents Lb_color_maximum As System.Windows.Forms.Label
    Public WithEvents Lb_color_mean As System.Windows.Forms.Label
    Public WithEvents Lb_interpol As System.Windows.Forms.Label
    Public WithEvents CboInterpol As System.Windows.Forms.ComboBox
    Public WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents Chk_t1min As System.Windows.Forms.CheckBox
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlProc As System.Windows.Forms.Panel
    Friend WithEvents PnlProc1 As System.Windows.Forms.Panel
    Friend WithEvents LbCalc As System.Windows.Forms.Label
    Public WithEvents Txt_tv As System.Windows.Forms.TextBox
    Friend WithEvents Opt_current As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_general As System.Windows.Forms.RadioButton
    Public WithEvents Txt_user As System.Windows.Forms.TextBox
    Public WithEvents Lb_user As System.Windows.Forms.Label
    Friend WithEvents PnlIgn As System.Windows.Forms.Panel
    Friend WithEvents PnlIgn1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PnlGraph As System.Windows.Forms.Panel
    Friend WithEvents PnlGraph1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCriterion As System.Windows.Forms.Panel
    Friend WithEvents PnlCriterion1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCalc As System.Windows.Forms.Panel
    Friend WithEvents PnlCalc1 As System.Windows.Forms.Panel
    Public WithEvents LbSource As System.Windows.Forms.Label
    Friend WithEvents PnlFuel As System.Windows.Forms.Panel
    Friend WithEvents PnlFuel1 As System.Windows.Forms.Panel
    Public WithEvents XPName As System.Windows.Forms.TextBox
    Public WithEvents XPUnit As System.Windows.Forms.TextBox
    Friend WithEvents LbParam As System.Windows.Forms.Label
    Public WithEvents XPMax As System.Windows.Forms.TextBox
    Public WithEvents Lb_12 As System.Windows.Forms.Label
    Public WithEvents Lb_10 As System.Windows.Forms.Label
    Public WithEvents Lb_11 As System.Windows.Forms.Label
    Public WithEvents CboFuel As System.Windows.Forms.ComboBox
    Friend WithEvents LbFuel As System.Windows.Forms.Label
    Friend WithEvents LbCrit As System.Windows.Forms.Label
    Friend WithEvents LbInert As System.Windows.Forms.Label
    Public WithEvents TxtInert As System.Windows.Forms.TextBox
    Public WithEvents CboWire As System.Windows.Forms.ComboBox
    Public WithEvents IE_none As System.Windows.Forms.Label
    Public WithEvents IE_Perm As System.Windows.Forms.Label
    Public WithEvents CboCond As System.Windows.Forms.ComboBox
    Public WithEvents CboChem As System.Windows.Forms.ComboBox
    Public WithEvents txtNI_Pm As System.Windows.Forms.TextBox
    Public WithEvents txtNI_Pex As System.Windows.Forms.TextBox
#End Region
End Class
