<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_PART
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
	Public WithEvents TxtPi As System.Windows.Forms.TextBox
	Public WithEvents TxtPz As System.Windows.Forms.TextBox
	Public WithEvents LbPi As System.Windows.Forms.Label
	Public WithEvents LbPz As System.Windows.Forms.Label
	Public WithEvents TxtO2 As System.Windows.Forms.TextBox
	Public WithEvents TxtFuel As System.Windows.Forms.TextBox
	Public WithEvents LbO2 As System.Windows.Forms.Label
	Public WithEvents LbFuel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_PART))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdDefaultSettings = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdCalculate = New System.Windows.Forms.Button
        Me.TxtPi = New System.Windows.Forms.TextBox
        Me.TxtPz = New System.Windows.Forms.TextBox
        Me.LbPi = New System.Windows.Forms.Label
        Me.LbPz = New System.Windows.Forms.Label
        Me.TxtO2 = New System.Windows.Forms.TextBox
        Me.TxtFuel = New System.Windows.Forms.TextBox
        Me.LbO2 = New System.Windows.Forms.Label
        Me.LbFuel = New System.Windows.Forms.Label
        Me.LbNote = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlCond1 = New System.Windows.Forms.Panel
        Me.PnlCond = New System.Windows.Forms.Panel
        Me.LbTestCond = New System.Windows.Forms.Label
        Me.PnlPress1 = New System.Windows.Forms.Panel
        Me.PnlPress = New System.Windows.Forms.Panel
        Me.LbPressures = New System.Windows.Forms.Label
        Me.PnlProcedure1 = New System.Windows.Forms.Panel
        Me.PnlProcedure = New System.Windows.Forms.Panel
        Me.Px_0 = New System.Windows.Forms.Label
        Me.LbProc_0 = New System.Windows.Forms.Label
        Me.LbProc_1 = New System.Windows.Forms.Label
        Me.LbProc_2 = New System.Windows.Forms.Label
        Me.LbUnits = New System.Windows.Forms.Label
        Me.Lb_Pe = New System.Windows.Forms.Label
        Me.Lb_Pn = New System.Windows.Forms.Label
        Me.Lb_Pg = New System.Windows.Forms.Label
        Me.Px_1 = New System.Windows.Forms.Label
        Me.Px_2 = New System.Windows.Forms.Label
        Me.LbProcedure = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.PnlMethod1 = New System.Windows.Forms.Panel
        Me.PnlMethod = New System.Windows.Forms.Panel
        Me.Opt5 = New System.Windows.Forms.RadioButton
        Me.Opt4 = New System.Windows.Forms.RadioButton
        Me.Opt3 = New System.Windows.Forms.RadioButton
        Me.Opt2 = New System.Windows.Forms.RadioButton
        Me.Opt1 = New System.Windows.Forms.RadioButton
        Me.LbMethod = New System.Windows.Forms.Label
        Me.PnlEquipment1 = New System.Windows.Forms.Panel
        Me.PnlEquipment = New System.Windows.Forms.Panel
        Me.image_5 = New System.Windows.Forms.PictureBox
        Me.image_4 = New System.Windows.Forms.PictureBox
        Me.image_3 = New System.Windows.Forms.PictureBox
        Me.image_2 = New System.Windows.Forms.PictureBox
        Me.image_1 = New System.Windows.Forms.PictureBox
        Me.LbEquipment = New System.Windows.Forms.Label
        Me.TxtO2Pz = New System.Windows.Forms.TextBox
        Me.Lb_Pz = New System.Windows.Forms.Label
        Me.LbReco1 = New System.Windows.Forms.Label
        Me.LbReco2 = New System.Windows.Forms.Label
        Me.PnlMe.SuspendLayout()
        Me.PnlCond1.SuspendLayout()
        Me.PnlCond.SuspendLayout()
        Me.PnlPress1.SuspendLayout()
        Me.PnlPress.SuspendLayout()
        Me.PnlProcedure1.SuspendLayout()
        Me.PnlProcedure.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlMethod1.SuspendLayout()
        Me.PnlMethod.SuspendLayout()
        Me.PnlEquipment1.SuspendLayout()
        Me.PnlEquipment.SuspendLayout()
        CType(Me.image_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.image_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.CmdDefaultSettings.Location = New System.Drawing.Point(8, 623)
        Me.CmdDefaultSettings.Name = "CmdDefaultSettings"
        Me.CmdDefaultSettings.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefaultSettings.TabIndex = 3
        Me.CmdDefaultSettings.TabStop = False
        Me.CmdDefaultSettings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdDefaultSettings, " default settings ")
        Me.CmdDefaultSettings.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(988, 4)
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
        'CmdCalculate
        '
        Me.CmdCalculate.BackColor = System.Drawing.Color.Transparent
        Me.CmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCalculate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCalculate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCalculate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCalculate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCalculate.Image = CType(resources.GetObject("CmdCalculate.Image"), System.Drawing.Image)
        Me.CmdCalculate.Location = New System.Drawing.Point(8, 44)
        Me.CmdCalculate.Name = "CmdCalculate"
        Me.CmdCalculate.Size = New System.Drawing.Size(42, 42)
        Me.CmdCalculate.TabIndex = 0
        Me.CmdCalculate.TabStop = False
        Me.CmdCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCalculate.UseVisualStyleBackColor = False
        '
        'TxtPi
        '
        Me.TxtPi.AcceptsReturn = True
        Me.TxtPi.BackColor = System.Drawing.Color.White
        Me.TxtPi.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPi.ForeColor = System.Drawing.Color.Black
        Me.TxtPi.Location = New System.Drawing.Point(190, 40)
        Me.TxtPi.MaxLength = 0
        Me.TxtPi.Name = "TxtPi"
        Me.TxtPi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPi.Size = New System.Drawing.Size(80, 23)
        Me.TxtPi.TabIndex = 2
        Me.TxtPi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtPz
        '
        Me.TxtPz.AcceptsReturn = True
        Me.TxtPz.BackColor = System.Drawing.Color.White
        Me.TxtPz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPz.ForeColor = System.Drawing.Color.Black
        Me.TxtPz.Location = New System.Drawing.Point(190, 72)
        Me.TxtPz.MaxLength = 0
        Me.TxtPz.Name = "TxtPz"
        Me.TxtPz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPz.Size = New System.Drawing.Size(80, 23)
        Me.TxtPz.TabIndex = 3
        Me.TxtPz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPz.Visible = False
        '
        'LbPi
        '
        Me.LbPi.AutoEllipsis = True
        Me.LbPi.BackColor = System.Drawing.Color.Transparent
        Me.LbPi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPi.ForeColor = System.Drawing.Color.Black
        Me.LbPi.Location = New System.Drawing.Point(20, 40)
        Me.LbPi.Name = "LbPi"
        Me.LbPi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPi.Size = New System.Drawing.Size(160, 23)
        Me.LbPi.TabIndex = 24
        Me.LbPi.Text = "Pi   [mbar, abs]"
        Me.LbPi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPz
        '
        Me.LbPz.AutoEllipsis = True
        Me.LbPz.BackColor = System.Drawing.Color.Transparent
        Me.LbPz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPz.ForeColor = System.Drawing.Color.Black
        Me.LbPz.Location = New System.Drawing.Point(20, 72)
        Me.LbPz.Name = "LbPz"
        Me.LbPz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPz.Size = New System.Drawing.Size(160, 23)
        Me.LbPz.TabIndex = 34
        Me.LbPz.Text = "Pz   [mbar, abs]"
        Me.LbPz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbPz.Visible = False
        '
        'TxtO2
        '
        Me.TxtO2.AcceptsReturn = True
        Me.TxtO2.BackColor = System.Drawing.Color.White
        Me.TxtO2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtO2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtO2.ForeColor = System.Drawing.Color.Black
        Me.TxtO2.Location = New System.Drawing.Point(190, 72)
        Me.TxtO2.MaxLength = 0
        Me.TxtO2.Name = "TxtO2"
        Me.TxtO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtO2.Size = New System.Drawing.Size(80, 23)
        Me.TxtO2.TabIndex = 1
        Me.TxtO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtO2.Visible = False
        '
        'TxtFuel
        '
        Me.TxtFuel.AcceptsReturn = True
        Me.TxtFuel.BackColor = System.Drawing.Color.White
        Me.TxtFuel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFuel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFuel.ForeColor = System.Drawing.Color.Black
        Me.TxtFuel.Location = New System.Drawing.Point(190, 40)
        Me.TxtFuel.MaxLength = 0
        Me.TxtFuel.Name = "TxtFuel"
        Me.TxtFuel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtFuel.Size = New System.Drawing.Size(80, 23)
        Me.TxtFuel.TabIndex = 0
        Me.TxtFuel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtFuel.Visible = False
        '
        'LbO2
        '
        Me.LbO2.AutoEllipsis = True
        Me.LbO2.BackColor = System.Drawing.Color.Transparent
        Me.LbO2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbO2.ForeColor = System.Drawing.Color.Black
        Me.LbO2.Location = New System.Drawing.Point(20, 72)
        Me.LbO2.Name = "LbO2"
        Me.LbO2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbO2.Size = New System.Drawing.Size(160, 23)
        Me.LbO2.TabIndex = 33
        Me.LbO2.Text = "oxygen   [%]"
        Me.LbO2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbO2.Visible = False
        '
        'LbFuel
        '
        Me.LbFuel.AutoEllipsis = True
        Me.LbFuel.BackColor = System.Drawing.Color.Transparent
        Me.LbFuel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbFuel.ForeColor = System.Drawing.Color.Black
        Me.LbFuel.Location = New System.Drawing.Point(20, 40)
        Me.LbFuel.Name = "LbFuel"
        Me.LbFuel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbFuel.Size = New System.Drawing.Size(160, 23)
        Me.LbFuel.TabIndex = 32
        Me.LbFuel.Text = "fuel gas   [%]"
        Me.LbFuel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbFuel.Visible = False
        '
        'LbNote
        '
        Me.LbNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LbNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbNote.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LbNote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNote.ForeColor = System.Drawing.Color.Black
        Me.LbNote.Location = New System.Drawing.Point(0, 203)
        Me.LbNote.Name = "LbNote"
        Me.LbNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbNote.Size = New System.Drawing.Size(293, 25)
        Me.LbNote.TabIndex = 39
        Me.LbNote.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbNote.Visible = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(1039, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(154, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Partial presssure method"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCond1
        '
        Me.PnlCond1.BackColor = System.Drawing.Color.White
        Me.PnlCond1.Controls.Add(Me.PnlCond)
        Me.PnlCond1.Location = New System.Drawing.Point(355, 305)
        Me.PnlCond1.Name = "PnlCond1"
        Me.PnlCond1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCond1.Size = New System.Drawing.Size(300, 118)
        Me.PnlCond1.TabIndex = 171
        Me.PnlCond1.TabStop = True
        '
        'PnlCond
        '
        Me.PnlCond.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PnlCond.Controls.Add(Me.TxtO2)
        Me.PnlCond.Controls.Add(Me.LbTestCond)
        Me.PnlCond.Controls.Add(Me.TxtFuel)
        Me.PnlCond.Controls.Add(Me.LbO2)
        Me.PnlCond.Controls.Add(Me.LbFuel)
        Me.PnlCond.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCond.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCond.Location = New System.Drawing.Point(1, 1)
        Me.PnlCond.Name = "PnlCond"
        Me.PnlCond.Size = New System.Drawing.Size(298, 116)
        Me.PnlCond.TabIndex = 0
        Me.PnlCond.TabStop = True
        '
        'LbTestCond
        '
        Me.LbTestCond.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbTestCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTestCond.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbTestCond.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTestCond.ForeColor = System.Drawing.Color.Black
        Me.LbTestCond.Location = New System.Drawing.Point(0, 0)
        Me.LbTestCond.Name = "LbTestCond"
        Me.LbTestCond.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbTestCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbTestCond.Size = New System.Drawing.Size(298, 25)
        Me.LbTestCond.TabIndex = 221
        Me.LbTestCond.Text = "test conditions"
        Me.LbTestCond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlPress1
        '
        Me.PnlPress1.BackColor = System.Drawing.Color.White
        Me.PnlPress1.Controls.Add(Me.PnlPress)
        Me.PnlPress1.Location = New System.Drawing.Point(670, 305)
        Me.PnlPress1.Name = "PnlPress1"
        Me.PnlPress1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPress1.Size = New System.Drawing.Size(295, 118)
        Me.PnlPress1.TabIndex = 172
        Me.PnlPress1.TabStop = True
        '
        'PnlPress
        '
        Me.PnlPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PnlPress.Controls.Add(Me.TxtPi)
        Me.PnlPress.Controls.Add(Me.TxtPz)
        Me.PnlPress.Controls.Add(Me.LbPressures)
        Me.PnlPress.Controls.Add(Me.LbPi)
        Me.PnlPress.Controls.Add(Me.LbPz)
        Me.PnlPress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPress.Location = New System.Drawing.Point(1, 1)
        Me.PnlPress.Name = "PnlPress"
        Me.PnlPress.Size = New System.Drawing.Size(293, 116)
        Me.PnlPress.TabIndex = 0
        Me.PnlPress.TabStop = True
        '
        'LbPressures
        '
        Me.LbPressures.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbPressures.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPressures.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbPressures.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPressures.ForeColor = System.Drawing.Color.Black
        Me.LbPressures.Location = New System.Drawing.Point(0, 0)
        Me.LbPressures.Name = "LbPressures"
        Me.LbPressures.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbPressures.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPressures.Size = New System.Drawing.Size(293, 25)
        Me.LbPressures.TabIndex = 221
        Me.LbPressures.Text = "pressures"
        Me.LbPressures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlProcedure1
        '
        Me.PnlProcedure1.BackColor = System.Drawing.Color.White
        Me.PnlProcedure1.Controls.Add(Me.PnlProcedure)
        Me.PnlProcedure1.Location = New System.Drawing.Point(670, 58)
        Me.PnlProcedure1.Name = "PnlProcedure1"
        Me.PnlProcedure1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlProcedure1.Size = New System.Drawing.Size(295, 230)
        Me.PnlProcedure1.TabIndex = 170
        Me.PnlProcedure1.TabStop = True
        '
        'PnlProcedure
        '
        Me.PnlProcedure.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PnlProcedure.Controls.Add(Me.Px_0)
        Me.PnlProcedure.Controls.Add(Me.LbProc_0)
        Me.PnlProcedure.Controls.Add(Me.LbProc_1)
        Me.PnlProcedure.Controls.Add(Me.LbProc_2)
        Me.PnlProcedure.Controls.Add(Me.LbUnits)
        Me.PnlProcedure.Controls.Add(Me.Lb_Pe)
        Me.PnlProcedure.Controls.Add(Me.Lb_Pn)
        Me.PnlProcedure.Controls.Add(Me.Lb_Pg)
        Me.PnlProcedure.Controls.Add(Me.Px_1)
        Me.PnlProcedure.Controls.Add(Me.LbNote)
        Me.PnlProcedure.Controls.Add(Me.Px_2)
        Me.PnlProcedure.Controls.Add(Me.LbProcedure)
        Me.PnlProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProcedure.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlProcedure.Location = New System.Drawing.Point(1, 1)
        Me.PnlProcedure.Name = "PnlProcedure"
        Me.PnlProcedure.Size = New System.Drawing.Size(293, 228)
        Me.PnlProcedure.TabIndex = 220
        '
        'Px_0
        '
        Me.Px_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Px_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Px_0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Px_0.ForeColor = System.Drawing.Color.Black
        Me.Px_0.Location = New System.Drawing.Point(190, 40)
        Me.Px_0.Name = "Px_0"
        Me.Px_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Px_0.Size = New System.Drawing.Size(80, 23)
        Me.Px_0.TabIndex = 235
        Me.Px_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbProc_0
        '
        Me.LbProc_0.AutoEllipsis = True
        Me.LbProc_0.BackColor = System.Drawing.Color.Transparent
        Me.LbProc_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProc_0.ForeColor = System.Drawing.Color.Black
        Me.LbProc_0.Location = New System.Drawing.Point(16, 40)
        Me.LbProc_0.Name = "LbProc_0"
        Me.LbProc_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProc_0.Size = New System.Drawing.Size(130, 20)
        Me.LbProc_0.TabIndex = 223
        Me.LbProc_0.Text = "1. evacuate to "
        Me.LbProc_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbProc_1
        '
        Me.LbProc_1.AutoEllipsis = True
        Me.LbProc_1.BackColor = System.Drawing.Color.Transparent
        Me.LbProc_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProc_1.ForeColor = System.Drawing.Color.Black
        Me.LbProc_1.Location = New System.Drawing.Point(16, 75)
        Me.LbProc_1.Name = "LbProc_1"
        Me.LbProc_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProc_1.Size = New System.Drawing.Size(130, 20)
        Me.LbProc_1.TabIndex = 224
        Me.LbProc_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbProc_2
        '
        Me.LbProc_2.AutoEllipsis = True
        Me.LbProc_2.BackColor = System.Drawing.Color.Transparent
        Me.LbProc_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProc_2.ForeColor = System.Drawing.Color.Black
        Me.LbProc_2.Location = New System.Drawing.Point(16, 110)
        Me.LbProc_2.Name = "LbProc_2"
        Me.LbProc_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProc_2.Size = New System.Drawing.Size(130, 20)
        Me.LbProc_2.TabIndex = 225
        Me.LbProc_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbUnits
        '
        Me.LbUnits.AutoEllipsis = True
        Me.LbUnits.BackColor = System.Drawing.Color.Transparent
        Me.LbUnits.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbUnits.ForeColor = System.Drawing.Color.Black
        Me.LbUnits.Location = New System.Drawing.Point(190, 145)
        Me.LbUnits.Name = "LbUnits"
        Me.LbUnits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbUnits.Size = New System.Drawing.Size(80, 23)
        Me.LbUnits.TabIndex = 227
        Me.LbUnits.Text = "[mbar, abs]"
        Me.LbUnits.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Pe
        '
        Me.Lb_Pe.AutoEllipsis = True
        Me.Lb_Pe.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pe.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Pe.ForeColor = System.Drawing.Color.Black
        Me.Lb_Pe.Location = New System.Drawing.Point(155, 40)
        Me.Lb_Pe.Name = "Lb_Pe"
        Me.Lb_Pe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pe.Size = New System.Drawing.Size(30, 20)
        Me.Lb_Pe.TabIndex = 228
        Me.Lb_Pe.Text = "Pe"
        Me.Lb_Pe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Pn
        '
        Me.Lb_Pn.AutoEllipsis = True
        Me.Lb_Pn.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pn.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Pn.ForeColor = System.Drawing.Color.Black
        Me.Lb_Pn.Location = New System.Drawing.Point(155, 110)
        Me.Lb_Pn.Name = "Lb_Pn"
        Me.Lb_Pn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pn.Size = New System.Drawing.Size(30, 20)
        Me.Lb_Pn.TabIndex = 229
        Me.Lb_Pn.Tag = ""
        Me.Lb_Pn.Text = "Pn"
        Me.Lb_Pn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Pg
        '
        Me.Lb_Pg.AutoEllipsis = True
        Me.Lb_Pg.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pg.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Pg.ForeColor = System.Drawing.Color.Black
        Me.Lb_Pg.Location = New System.Drawing.Point(155, 75)
        Me.Lb_Pg.Name = "Lb_Pg"
        Me.Lb_Pg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pg.Size = New System.Drawing.Size(30, 20)
        Me.Lb_Pg.TabIndex = 231
        Me.Lb_Pg.Text = "Pg"
        Me.Lb_Pg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Px_1
        '
        Me.Px_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Px_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Px_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Px_1.ForeColor = System.Drawing.Color.Black
        Me.Px_1.Location = New System.Drawing.Point(190, 75)
        Me.Px_1.Name = "Px_1"
        Me.Px_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Px_1.Size = New System.Drawing.Size(80, 23)
        Me.Px_1.TabIndex = 232
        Me.Px_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Px_2
        '
        Me.Px_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Px_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Px_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Px_2.ForeColor = System.Drawing.Color.Black
        Me.Px_2.Location = New System.Drawing.Point(190, 110)
        Me.Px_2.Name = "Px_2"
        Me.Px_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Px_2.Size = New System.Drawing.Size(80, 23)
        Me.Px_2.TabIndex = 233
        Me.Px_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbProcedure
        '
        Me.LbProcedure.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbProcedure.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProcedure.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbProcedure.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProcedure.ForeColor = System.Drawing.Color.Black
        Me.LbProcedure.Location = New System.Drawing.Point(0, 0)
        Me.LbProcedure.Name = "LbProcedure"
        Me.LbProcedure.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbProcedure.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProcedure.Size = New System.Drawing.Size(293, 25)
        Me.LbProcedure.TabIndex = 221
        Me.LbProcedure.Text = "procedure"
        Me.LbProcedure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdDefaultSettings)
        Me.PnlCmd.Controls.Add(Me.CmdCalculate)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(981, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 394)
        Me.PnlCmd.TabIndex = 173
        '
        'PnlMethod1
        '
        Me.PnlMethod1.BackColor = System.Drawing.Color.White
        Me.PnlMethod1.Controls.Add(Me.PnlMethod)
        Me.PnlMethod1.Location = New System.Drawing.Point(15, 58)
        Me.PnlMethod1.Name = "PnlMethod1"
        Me.PnlMethod1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlMethod1.Size = New System.Drawing.Size(325, 230)
        Me.PnlMethod1.TabIndex = 174
        Me.PnlMethod1.TabStop = True
        '
        'PnlMethod
        '
        Me.PnlMethod.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PnlMethod.Controls.Add(Me.Opt5)
        Me.PnlMethod.Controls.Add(Me.Opt4)
        Me.PnlMethod.Controls.Add(Me.Opt3)
        Me.PnlMethod.Controls.Add(Me.Opt2)
        Me.PnlMethod.Controls.Add(Me.Opt1)
        Me.PnlMethod.Controls.Add(Me.LbMethod)
        Me.PnlMethod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMethod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlMethod.Location = New System.Drawing.Point(1, 1)
        Me.PnlMethod.Name = "PnlMethod"
        Me.PnlMethod.Size = New System.Drawing.Size(323, 228)
        Me.PnlMethod.TabIndex = 0
        Me.PnlMethod.TabStop = True
        '
        'Opt5
        '
        Me.Opt5.AutoEllipsis = True
        Me.Opt5.Checked = True
        Me.Opt5.Location = New System.Drawing.Point(15, 180)
        Me.Opt5.Name = "Opt5"
        Me.Opt5.Size = New System.Drawing.Size(300, 20)
        Me.Opt5.TabIndex = 226
        Me.Opt5.TabStop = True
        Me.Opt5.Text = "turbulent:    Dust  /  Air  /  Inert gas"
        Me.Opt5.UseVisualStyleBackColor = True
        '
        'Opt4
        '
        Me.Opt4.AutoEllipsis = True
        Me.Opt4.Location = New System.Drawing.Point(15, 145)
        Me.Opt4.Name = "Opt4"
        Me.Opt4.Size = New System.Drawing.Size(300, 20)
        Me.Opt4.TabIndex = 225
        Me.Opt4.TabStop = True
        Me.Opt4.Text = "turbulent:    Dust  /  Gas  /  Air  /  Inert gas"
        Me.Opt4.UseVisualStyleBackColor = True
        '
        'Opt3
        '
        Me.Opt3.AutoEllipsis = True
        Me.Opt3.Location = New System.Drawing.Point(15, 110)
        Me.Opt3.Name = "Opt3"
        Me.Opt3.Size = New System.Drawing.Size(300, 20)
        Me.Opt3.TabIndex = 224
        Me.Opt3.TabStop = True
        Me.Opt3.Text = "turbulent:    Dust  /  Gas  /  Air"
        Me.Opt3.UseVisualStyleBackColor = True
        '
        'Opt2
        '
        Me.Opt2.AutoEllipsis = True
        Me.Opt2.Location = New System.Drawing.Point(15, 75)
        Me.Opt2.Name = "Opt2"
        Me.Opt2.Size = New System.Drawing.Size(300, 20)
        Me.Opt2.TabIndex = 223
        Me.Opt2.TabStop = True
        Me.Opt2.Text = "quiescent:    Gas  /  Air  /  Inert gas"
        Me.Opt2.UseVisualStyleBackColor = True
        '
        'Opt1
        '
        Me.Opt1.AutoEllipsis = True
        Me.Opt1.Location = New System.Drawing.Point(15, 40)
        Me.Opt1.Name = "Opt1"
        Me.Opt1.Size = New System.Drawing.Size(300, 20)
        Me.Opt1.TabIndex = 222
        Me.Opt1.TabStop = True
        Me.Opt1.Text = "quiescent:    Gas  /  Air"
        Me.Opt1.UseVisualStyleBackColor = True
        '
        'LbMethod
        '
        Me.LbMethod.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbMethod.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbMethod.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbMethod.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMethod.ForeColor = System.Drawing.Color.Black
        Me.LbMethod.Location = New System.Drawing.Point(0, 0)
        Me.LbMethod.Name = "LbMethod"
        Me.LbMethod.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbMethod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbMethod.Size = New System.Drawing.Size(323, 25)
        Me.LbMethod.TabIndex = 221
        Me.LbMethod.Text = "method"
        Me.LbMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlEquipment1
        '
        Me.PnlEquipment1.BackColor = System.Drawing.Color.White
        Me.PnlEquipment1.Controls.Add(Me.PnlEquipment)
        Me.PnlEquipment1.Location = New System.Drawing.Point(355, 58)
        Me.PnlEquipment1.Name = "PnlEquipment1"
        Me.PnlEquipment1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlEquipment1.Size = New System.Drawing.Size(300, 230)
        Me.PnlEquipment1.TabIndex = 175
        Me.PnlEquipment1.TabStop = True
        '
        'PnlEquipment
        '
        Me.PnlEquipment.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PnlEquipment.Controls.Add(Me.image_5)
        Me.PnlEquipment.Controls.Add(Me.image_4)
        Me.PnlEquipment.Controls.Add(Me.image_3)
        Me.PnlEquipment.Controls.Add(Me.image_2)
        Me.PnlEquipment.Controls.Add(Me.image_1)
        Me.PnlEquipment.Controls.Add(Me.LbEquipment)
        Me.PnlEquipment.Controls.Add(Me.TxtO2Pz)
        Me.PnlEquipment.Controls.Add(Me.Lb_Pz)
        Me.PnlEquipment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlEquipment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlEquipment.Location = New System.Drawing.Point(1, 1)
        Me.PnlEquipment.Name = "PnlEquipment"
        Me.PnlEquipment.Size = New System.Drawing.Size(298, 228)
        Me.PnlEquipment.TabIndex = 0
        Me.PnlEquipment.TabStop = True
        '
        'image_5
        '
        Me.image_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.image_5.Image = CType(resources.GetObject("image_5.Image"), System.Drawing.Image)
        Me.image_5.Location = New System.Drawing.Point(20, 30)
        Me.image_5.Name = "image_5"
        Me.image_5.Size = New System.Drawing.Size(270, 160)
        Me.image_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.image_5.TabIndex = 232
        Me.image_5.TabStop = False
        Me.image_5.Visible = False
        '
        'image_4
        '
        Me.image_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.image_4.Image = CType(resources.GetObject("image_4.Image"), System.Drawing.Image)
        Me.image_4.Location = New System.Drawing.Point(20, 30)
        Me.image_4.Name = "image_4"
        Me.image_4.Size = New System.Drawing.Size(270, 160)
        Me.image_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.image_4.TabIndex = 224
        Me.image_4.TabStop = False
        Me.image_4.Visible = False
        '
        'image_3
        '
        Me.image_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.image_3.Image = CType(resources.GetObject("image_3.Image"), System.Drawing.Image)
        Me.image_3.Location = New System.Drawing.Point(20, 30)
        Me.image_3.Name = "image_3"
        Me.image_3.Size = New System.Drawing.Size(270, 160)
        Me.image_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.image_3.TabIndex = 229
        Me.image_3.TabStop = False
        Me.image_3.Visible = False
        '
        'image_2
        '
        Me.image_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.image_2.Image = CType(resources.GetObject("image_2.Image"), System.Drawing.Image)
        Me.image_2.Location = New System.Drawing.Point(20, 30)
        Me.image_2.Name = "image_2"
        Me.image_2.Size = New System.Drawing.Size(270, 160)
        Me.image_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.image_2.TabIndex = 227
        Me.image_2.TabStop = False
        Me.image_2.Visible = False
        '
        'image_1
        '
        Me.image_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.image_1.Image = CType(resources.GetObject("image_1.Image"), System.Drawing.Image)
        Me.image_1.Location = New System.Drawing.Point(20, 30)
        Me.image_1.Name = "image_1"
        Me.image_1.Size = New System.Drawing.Size(270, 160)
        Me.image_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.image_1.TabIndex = 225
        Me.image_1.TabStop = False
        Me.image_1.Visible = False
        '
        'LbEquipment
        '
        Me.LbEquipment.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbEquipment.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbEquipment.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbEquipment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbEquipment.ForeColor = System.Drawing.Color.Black
        Me.LbEquipment.Location = New System.Drawing.Point(0, 0)
        Me.LbEquipment.Name = "LbEquipment"
        Me.LbEquipment.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbEquipment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbEquipment.Size = New System.Drawing.Size(298, 25)
        Me.LbEquipment.TabIndex = 221
        Me.LbEquipment.Text = "equipment"
        Me.LbEquipment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtO2Pz
        '
        Me.TxtO2Pz.AcceptsReturn = True
        Me.TxtO2Pz.BackColor = System.Drawing.Color.White
        Me.TxtO2Pz.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtO2Pz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtO2Pz.ForeColor = System.Drawing.Color.Black
        Me.TxtO2Pz.Location = New System.Drawing.Point(190, 193)
        Me.TxtO2Pz.MaxLength = 0
        Me.TxtO2Pz.Name = "TxtO2Pz"
        Me.TxtO2Pz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtO2Pz.Size = New System.Drawing.Size(80, 23)
        Me.TxtO2Pz.TabIndex = 223
        Me.TxtO2Pz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtO2Pz.Visible = False
        '
        'Lb_Pz
        '
        Me.Lb_Pz.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Pz.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Pz.ForeColor = System.Drawing.Color.Black
        Me.Lb_Pz.Location = New System.Drawing.Point(20, 193)
        Me.Lb_Pz.Name = "Lb_Pz"
        Me.Lb_Pz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Pz.Size = New System.Drawing.Size(160, 23)
        Me.Lb_Pz.TabIndex = 230
        Me.Lb_Pz.Text = "O2 in air  [%]"
        Me.Lb_Pz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_Pz.Visible = False
        '
        'LbReco1
        '
        Me.LbReco1.AutoEllipsis = True
        Me.LbReco1.BackColor = System.Drawing.Color.Transparent
        Me.LbReco1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbReco1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbReco1.ForeColor = System.Drawing.Color.Black
        Me.LbReco1.Location = New System.Drawing.Point(28, 305)
        Me.LbReco1.Name = "LbReco1"
        Me.LbReco1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbReco1.Size = New System.Drawing.Size(311, 20)
        Me.LbReco1.TabIndex = 176
        Me.LbReco1.Text = "recommended:"
        Me.LbReco1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LbReco1.Visible = False
        '
        'LbReco2
        '
        Me.LbReco2.AutoEllipsis = True
        Me.LbReco2.BackColor = System.Drawing.Color.Transparent
        Me.LbReco2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbReco2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbReco2.ForeColor = System.Drawing.Color.Black
        Me.LbReco2.Location = New System.Drawing.Point(28, 335)
        Me.LbReco2.Name = "LbReco2"
        Me.LbReco2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbReco2.Size = New System.Drawing.Size(311, 20)
        Me.LbReco2.TabIndex = 177
        Me.LbReco2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LbReco2.Visible = False
        '
        'K_PART
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1039, 434)
        Me.ControlBox = False
        Me.Controls.Add(Me.LbReco2)
        Me.Controls.Add(Me.LbReco1)
        Me.Controls.Add(Me.PnlEquipment1)
        Me.Controls.Add(Me.PnlMethod1)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlCond1)
        Me.Controls.Add(Me.PnlPress1)
        Me.Controls.Add(Me.PnlProcedure1)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(36, 114)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_PART"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCond1.ResumeLayout(False)
        Me.PnlCond.ResumeLayout(False)
        Me.PnlCond.PerformLayout()
        Me.PnlPress1.ResumeLayout(False)
        Me.PnlPress.ResumeLayout(False)
        Me.PnlPress.PerformLayout()
        Me.PnlProcedure1.ResumeLayout(False)
        Me.PnlProcedure.ResumeLayout(False)
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlMethod1.ResumeLayout(False)
        Me.PnlMethod.ResumeLayout(False)
        Me.PnlEquipment1.ResumeLayout(False)
        Me.PnlEquipment.ResumeLayout(False)
        Me.PnlEquipment.PerformLayout()
        CType(Me.image_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.image_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LbNote As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlCond1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCond As System.Windows.Forms.Panel
    Public WithEvents LbTestCond As System.Windows.Forms.Label
    Friend WithEvents PnlPress1 As System.Windows.Forms.Panel
    Friend WithEvents PnlPress As System.Windows.Forms.Panel
    Public WithEvents LbPressures As System.Windows.Forms.Label
    Friend WithEvents PnlProcedure1 As System.Windows.Forms.Panel
    Friend WithEvents PnlProcedure As System.Windows.Forms.Panel
    Public WithEvents LbProcedure As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Public WithEvents CmdDefaultSettings As System.Windows.Forms.Button
    Public WithEvents CmdCalculate As System.Windows.Forms.Button
    Friend WithEvents PnlMethod1 As System.Windows.Forms.Panel
    Friend WithEvents PnlMethod As System.Windows.Forms.Panel
    Public WithEvents LbMethod As System.Windows.Forms.Label
    Friend WithEvents Opt1 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt4 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt3 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt2 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt5 As System.Windows.Forms.RadioButton
    Friend WithEvents PnlEquipment1 As System.Windows.Forms.Panel
    Friend WithEvents PnlEquipment As System.Windows.Forms.Panel
    Public WithEvents LbEquipment As System.Windows.Forms.Label
    Public WithEvents LbProc_0 As System.Windows.Forms.Label
    Public WithEvents LbProc_1 As System.Windows.Forms.Label
    Public WithEvents LbProc_2 As System.Windows.Forms.Label
    Public WithEvents LbUnits As System.Windows.Forms.Label
    Public WithEvents Lb_Pe As System.Windows.Forms.Label
    Public WithEvents Lb_Pn As System.Windows.Forms.Label
    Public WithEvents Lb_Pg As System.Windows.Forms.Label
    Public WithEvents Px_1 As System.Windows.Forms.Label
    Public WithEvents Px_2 As System.Windows.Forms.Label
    Public WithEvents image_1 As System.Windows.Forms.PictureBox
    Public WithEvents image_2 As System.Windows.Forms.PictureBox
    Public WithEvents image_3 As System.Windows.Forms.PictureBox
    Public WithEvents image_4 As System.Windows.Forms.PictureBox
    Public WithEvents image_5 As System.Windows.Forms.PictureBox
    Public WithEvents TxtO2Pz As System.Windows.Forms.TextBox
    Public WithEvents Lb_Pz As System.Windows.Forms.Label
    Public WithEvents LbReco1 As System.Windows.Forms.Label
    Public WithEvents LbReco2 As System.Windows.Forms.Label
    Public WithEvents Px_0 As System.Windows.Forms.Label
#End Region
End Class
