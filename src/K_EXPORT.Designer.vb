<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class K_EXPORT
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_EXPORT))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdClipLeft = New System.Windows.Forms.Button
        Me.CmdClipRight = New System.Windows.Forms.Button
        Me.CmdTablesExcel = New System.Windows.Forms.Button
        Me.CmdClipCurve = New System.Windows.Forms.Button
        Me.CmdCurveExcel = New System.Windows.Forms.Button
        Me.CmdCurveSave = New System.Windows.Forms.Button
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlTables1 = New System.Windows.Forms.Panel
        Me.PnlTables = New System.Windows.Forms.Panel
        Me.PnlTables2 = New System.Windows.Forms.Panel
        Me.Opt_Results = New System.Windows.Forms.RadioButton
        Me.Opt_Info = New System.Windows.Forms.RadioButton
        Me.Opt_Tests = New System.Windows.Forms.RadioButton
        Me.Opt_Audit = New System.Windows.Forms.RadioButton
        Me.PicExcel = New System.Windows.Forms.PictureBox
        Me.Opt_Semicolon = New System.Windows.Forms.RadioButton
        Me.Opt_Comma = New System.Windows.Forms.RadioButton
        Me.Opt_Tab = New System.Windows.Forms.RadioButton
        Me.PicGrLeftSmall = New System.Windows.Forms.PictureBox
        Me.PicGrRightSmall = New System.Windows.Forms.PictureBox
        Me.PicGrLeft = New System.Windows.Forms.PictureBox
        Me.PicGrRight = New System.Windows.Forms.PictureBox
        Me.PnlGrLeft = New System.Windows.Forms.Panel
        Me.PnlGrLeft1 = New System.Windows.Forms.Panel
        Me.PnlGrRight = New System.Windows.Forms.Panel
        Me.PnlGrRight1 = New System.Windows.Forms.Panel
        Me.PnlGrCurve = New System.Windows.Forms.Panel
        Me.PnlGrCurve1 = New System.Windows.Forms.Panel
        Me.PicCurveSmall = New System.Windows.Forms.PictureBox
        Me.PnlOptions = New System.Windows.Forms.Panel
        Me.PnlOptions1 = New System.Windows.Forms.Panel
        Me.PnlCurve = New System.Windows.Forms.Panel
        Me.PnlCurveResults2 = New System.Windows.Forms.Panel
        Me.LbCurveData = New System.Windows.Forms.Label
        Me.PnlCurveResults1 = New System.Windows.Forms.Panel
        Me.PicCurve = New System.Windows.Forms.PictureBox
        Me.LbInfo = New System.Windows.Forms.Label
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe.SuspendLayout()
        Me.PnlTables1.SuspendLayout()
        Me.PnlTables.SuspendLayout()
        Me.PnlTables2.SuspendLayout()
        CType(Me.PicExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGrLeftSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGrRightSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGrLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicGrRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlGrLeft.SuspendLayout()
        Me.PnlGrLeft1.SuspendLayout()
        Me.PnlGrRight.SuspendLayout()
        Me.PnlGrRight1.SuspendLayout()
        Me.PnlGrCurve.SuspendLayout()
        Me.PnlGrCurve1.SuspendLayout()
        CType(Me.PicCurveSmall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlOptions.SuspendLayout()
        Me.PnlOptions1.SuspendLayout()
        Me.PnlCurve.SuspendLayout()
        Me.PnlCurveResults2.SuspendLayout()
        Me.PnlCurveResults1.SuspendLayout()
        CType(Me.PicCurve, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdExit.Location = New System.Drawing.Point(448, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 158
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
        'CmdClipLeft
        '
        Me.CmdClipLeft.BackColor = System.Drawing.Color.Transparent
        Me.CmdClipLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClipLeft.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdClipLeft.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdClipLeft.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdClipLeft.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdClipLeft.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdClipLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClipLeft.Image = CType(resources.GetObject("CmdClipLeft.Image"), System.Drawing.Image)
        Me.CmdClipLeft.Location = New System.Drawing.Point(8, 8)
        Me.CmdClipLeft.Name = "CmdClipLeft"
        Me.CmdClipLeft.Size = New System.Drawing.Size(42, 42)
        Me.CmdClipLeft.TabIndex = 0
        Me.CmdClipLeft.TabStop = False
        Me.CmdClipLeft.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdClipLeft.UseVisualStyleBackColor = False
        '
        'CmdClipRight
        '
        Me.CmdClipRight.BackColor = System.Drawing.Color.Transparent
        Me.CmdClipRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClipRight.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdClipRight.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdClipRight.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdClipRight.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdClipRight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdClipRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClipRight.Image = CType(resources.GetObject("CmdClipRight.Image"), System.Drawing.Image)
        Me.CmdClipRight.Location = New System.Drawing.Point(8, 8)
        Me.CmdClipRight.Name = "CmdClipRight"
        Me.CmdClipRight.Size = New System.Drawing.Size(42, 42)
        Me.CmdClipRight.TabIndex = 0
        Me.CmdClipRight.TabStop = False
        Me.CmdClipRight.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdClipRight.UseVisualStyleBackColor = False
        '
        'CmdTablesExcel
        '
        Me.CmdTablesExcel.BackColor = System.Drawing.Color.Transparent
        Me.CmdTablesExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdTablesExcel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdTablesExcel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdTablesExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdTablesExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdTablesExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdTablesExcel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdTablesExcel.Image = CType(resources.GetObject("CmdTablesExcel.Image"), System.Drawing.Image)
        Me.CmdTablesExcel.Location = New System.Drawing.Point(8, 8)
        Me.CmdTablesExcel.Name = "CmdTablesExcel"
        Me.CmdTablesExcel.Size = New System.Drawing.Size(42, 42)
        Me.CmdTablesExcel.TabIndex = 1
        Me.CmdTablesExcel.TabStop = False
        Me.CmdTablesExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdTablesExcel.UseVisualStyleBackColor = False
        '
        'CmdClipCurve
        '
        Me.CmdClipCurve.BackColor = System.Drawing.Color.Transparent
        Me.CmdClipCurve.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClipCurve.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdClipCurve.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdClipCurve.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdClipCurve.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdClipCurve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdClipCurve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClipCurve.Image = CType(resources.GetObject("CmdClipCurve.Image"), System.Drawing.Image)
        Me.CmdClipCurve.Location = New System.Drawing.Point(8, 8)
        Me.CmdClipCurve.Name = "CmdClipCurve"
        Me.CmdClipCurve.Size = New System.Drawing.Size(42, 42)
        Me.CmdClipCurve.TabIndex = 0
        Me.CmdClipCurve.TabStop = False
        Me.CmdClipCurve.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdClipCurve.UseVisualStyleBackColor = False
        '
        'CmdCurveExcel
        '
        Me.CmdCurveExcel.BackColor = System.Drawing.Color.Transparent
        Me.CmdCurveExcel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCurveExcel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCurveExcel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveExcel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveExcel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveExcel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCurveExcel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCurveExcel.Image = CType(resources.GetObject("CmdCurveExcel.Image"), System.Drawing.Image)
        Me.CmdCurveExcel.Location = New System.Drawing.Point(8, 8)
        Me.CmdCurveExcel.Name = "CmdCurveExcel"
        Me.CmdCurveExcel.Size = New System.Drawing.Size(42, 42)
        Me.CmdCurveExcel.TabIndex = 1
        Me.CmdCurveExcel.TabStop = False
        Me.CmdCurveExcel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCurveExcel.UseVisualStyleBackColor = False
        '
        'CmdCurveSave
        '
        Me.CmdCurveSave.BackColor = System.Drawing.Color.Transparent
        Me.CmdCurveSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCurveSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCurveSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCurveSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCurveSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCurveSave.Image = CType(resources.GetObject("CmdCurveSave.Image"), System.Drawing.Image)
        Me.CmdCurveSave.Location = New System.Drawing.Point(8, 63)
        Me.CmdCurveSave.Name = "CmdCurveSave"
        Me.CmdCurveSave.Size = New System.Drawing.Size(42, 42)
        Me.CmdCurveSave.TabIndex = 2
        Me.CmdCurveSave.TabStop = False
        Me.CmdCurveSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCurveSave.UseVisualStyleBackColor = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(499, 40)
        Me.PnlMe.TabIndex = 168
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(46, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Export"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlTables1
        '
        Me.PnlTables1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlTables1.Controls.Add(Me.CmdTablesExcel)
        Me.PnlTables1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlTables1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlTables1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlTables1.Location = New System.Drawing.Point(161, 0)
        Me.PnlTables1.Name = "PnlTables1"
        Me.PnlTables1.Size = New System.Drawing.Size(58, 148)
        Me.PnlTables1.TabIndex = 183
        Me.PnlTables1.TabStop = True
        '
        'PnlTables
        '
        Me.PnlTables.BackColor = System.Drawing.Color.White
        Me.PnlTables.Controls.Add(Me.PnlTables2)
        Me.PnlTables.Enabled = False
        Me.PnlTables.Location = New System.Drawing.Point(260, 58)
        Me.PnlTables.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlTables.Name = "PnlTables"
        Me.PnlTables.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlTables.Size = New System.Drawing.Size(221, 150)
        Me.PnlTables.TabIndex = 192
        '
        'PnlTables2
        '
        Me.PnlTables2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlTables2.Controls.Add(Me.Opt_Results)
        Me.PnlTables2.Controls.Add(Me.Opt_Info)
        Me.PnlTables2.Controls.Add(Me.Opt_Tests)
        Me.PnlTables2.Controls.Add(Me.Opt_Audit)
        Me.PnlTables2.Controls.Add(Me.PnlTables1)
        Me.PnlTables2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTables2.Location = New System.Drawing.Point(1, 1)
        Me.PnlTables2.Name = "PnlTables2"
        Me.PnlTables2.Size = New System.Drawing.Size(219, 148)
        Me.PnlTables2.TabIndex = 0
        '
        'Opt_Results
        '
        Me.Opt_Results.AutoEllipsis = True
        Me.Opt_Results.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Results.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Results.ForeColor = System.Drawing.Color.Black
        Me.Opt_Results.Location = New System.Drawing.Point(14, 42)
        Me.Opt_Results.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Results.Name = "Opt_Results"
        Me.Opt_Results.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Results.TabIndex = 208
        Me.Opt_Results.Text = " Results"
        Me.Opt_Results.UseVisualStyleBackColor = False
        '
        'Opt_Info
        '
        Me.Opt_Info.AutoEllipsis = True
        Me.Opt_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Info.Checked = True
        Me.Opt_Info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Info.ForeColor = System.Drawing.Color.Black
        Me.Opt_Info.Location = New System.Drawing.Point(14, 8)
        Me.Opt_Info.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Info.Name = "Opt_Info"
        Me.Opt_Info.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Info.TabIndex = 205
        Me.Opt_Info.TabStop = True
        Me.Opt_Info.Text = " Info"
        Me.Opt_Info.UseVisualStyleBackColor = False
        '
        'Opt_Tests
        '
        Me.Opt_Tests.AutoEllipsis = True
        Me.Opt_Tests.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Tests.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Tests.ForeColor = System.Drawing.Color.Black
        Me.Opt_Tests.Location = New System.Drawing.Point(14, 76)
        Me.Opt_Tests.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Tests.Name = "Opt_Tests"
        Me.Opt_Tests.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Tests.TabIndex = 206
        Me.Opt_Tests.Text = " Tests - table"
        Me.Opt_Tests.UseVisualStyleBackColor = False
        '
        'Opt_Audit
        '
        Me.Opt_Audit.AutoEllipsis = True
        Me.Opt_Audit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Audit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Audit.ForeColor = System.Drawing.Color.Black
        Me.Opt_Audit.Location = New System.Drawing.Point(14, 110)
        Me.Opt_Audit.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Audit.Name = "Opt_Audit"
        Me.Opt_Audit.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Audit.TabIndex = 207
        Me.Opt_Audit.Text = " Audit - table"
        Me.Opt_Audit.UseVisualStyleBackColor = False
        '
        'PicExcel
        '
        Me.PicExcel.BackColor = System.Drawing.Color.White
        Me.PicExcel.Image = CType(resources.GetObject("PicExcel.Image"), System.Drawing.Image)
        Me.PicExcel.Location = New System.Drawing.Point(173, 8)
        Me.PicExcel.Name = "PicExcel"
        Me.PicExcel.Size = New System.Drawing.Size(32, 28)
        Me.PicExcel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicExcel.TabIndex = 206
        Me.PicExcel.TabStop = False
        '
        'Opt_Semicolon
        '
        Me.Opt_Semicolon.AutoEllipsis = True
        Me.Opt_Semicolon.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Semicolon.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Semicolon.ForeColor = System.Drawing.Color.Black
        Me.Opt_Semicolon.Location = New System.Drawing.Point(14, 76)
        Me.Opt_Semicolon.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Semicolon.Name = "Opt_Semicolon"
        Me.Opt_Semicolon.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Semicolon.TabIndex = 204
        Me.Opt_Semicolon.Text = " Semicolon"
        Me.Opt_Semicolon.UseVisualStyleBackColor = False
        '
        'Opt_Comma
        '
        Me.Opt_Comma.AutoEllipsis = True
        Me.Opt_Comma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Comma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Comma.ForeColor = System.Drawing.Color.Black
        Me.Opt_Comma.Location = New System.Drawing.Point(14, 42)
        Me.Opt_Comma.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Comma.Name = "Opt_Comma"
        Me.Opt_Comma.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Comma.TabIndex = 203
        Me.Opt_Comma.Text = " Comma"
        Me.Opt_Comma.UseVisualStyleBackColor = False
        '
        'Opt_Tab
        '
        Me.Opt_Tab.AutoEllipsis = True
        Me.Opt_Tab.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Opt_Tab.Checked = True
        Me.Opt_Tab.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Tab.ForeColor = System.Drawing.Color.Black
        Me.Opt_Tab.Location = New System.Drawing.Point(14, 8)
        Me.Opt_Tab.Margin = New System.Windows.Forms.Padding(6)
        Me.Opt_Tab.Name = "Opt_Tab"
        Me.Opt_Tab.Size = New System.Drawing.Size(135, 28)
        Me.Opt_Tab.TabIndex = 202
        Me.Opt_Tab.TabStop = True
        Me.Opt_Tab.Text = " Tab"
        Me.Opt_Tab.UseVisualStyleBackColor = False
        '
        'PicGrLeftSmall
        '
        Me.PicGrLeftSmall.BackColor = System.Drawing.Color.White
        Me.PicGrLeftSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicGrLeftSmall.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicGrLeftSmall.Location = New System.Drawing.Point(1, 1)
        Me.PicGrLeftSmall.Name = "PicGrLeftSmall"
        Me.PicGrLeftSmall.Size = New System.Drawing.Size(140, 114)
        Me.PicGrLeftSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicGrLeftSmall.TabIndex = 196
        Me.PicGrLeftSmall.TabStop = False
        '
        'PicGrRightSmall
        '
        Me.PicGrRightSmall.BackColor = System.Drawing.Color.White
        Me.PicGrRightSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicGrRightSmall.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicGrRightSmall.Location = New System.Drawing.Point(1, 1)
        Me.PicGrRightSmall.Name = "PicGrRightSmall"
        Me.PicGrRightSmall.Size = New System.Drawing.Size(140, 114)
        Me.PicGrRightSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicGrRightSmall.TabIndex = 197
        Me.PicGrRightSmall.TabStop = False
        '
        'PicGrLeft
        '
        Me.PicGrLeft.BackColor = System.Drawing.Color.White
        Me.PicGrLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicGrLeft.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicGrLeft.Location = New System.Drawing.Point(7, 420)
        Me.PicGrLeft.Name = "PicGrLeft"
        Me.PicGrLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicGrLeft.Size = New System.Drawing.Size(476, 206)
        Me.PicGrLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicGrLeft.TabIndex = 198
        Me.PicGrLeft.TabStop = False
        Me.PicGrLeft.Visible = False
        '
        'PicGrRight
        '
        Me.PicGrRight.BackColor = System.Drawing.Color.White
        Me.PicGrRight.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicGrRight.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicGrRight.Location = New System.Drawing.Point(30, 400)
        Me.PicGrRight.Name = "PicGrRight"
        Me.PicGrRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicGrRight.Size = New System.Drawing.Size(476, 380)
        Me.PicGrRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicGrRight.TabIndex = 199
        Me.PicGrRight.TabStop = False
        Me.PicGrRight.Visible = False
        '
        'PnlGrLeft
        '
        Me.PnlGrLeft.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlGrLeft.Controls.Add(Me.PnlGrLeft1)
        Me.PnlGrLeft.Controls.Add(Me.PicGrLeftSmall)
        Me.PnlGrLeft.Enabled = False
        Me.PnlGrLeft.Location = New System.Drawing.Point(19, 226)
        Me.PnlGrLeft.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlGrLeft.Name = "PnlGrLeft"
        Me.PnlGrLeft.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlGrLeft.Size = New System.Drawing.Size(221, 116)
        Me.PnlGrLeft.TabIndex = 200
        '
        'PnlGrLeft1
        '
        Me.PnlGrLeft1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlGrLeft1.Controls.Add(Me.CmdClipLeft)
        Me.PnlGrLeft1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlGrLeft1.Location = New System.Drawing.Point(162, 1)
        Me.PnlGrLeft1.Name = "PnlGrLeft1"
        Me.PnlGrLeft1.Size = New System.Drawing.Size(58, 114)
        Me.PnlGrLeft1.TabIndex = 0
        '
        'PnlGrRight
        '
        Me.PnlGrRight.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlGrRight.Controls.Add(Me.PnlGrRight1)
        Me.PnlGrRight.Controls.Add(Me.PicGrRightSmall)
        Me.PnlGrRight.Enabled = False
        Me.PnlGrRight.Location = New System.Drawing.Point(260, 226)
        Me.PnlGrRight.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlGrRight.Name = "PnlGrRight"
        Me.PnlGrRight.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlGrRight.Size = New System.Drawing.Size(221, 116)
        Me.PnlGrRight.TabIndex = 201
        '
        'PnlGrRight1
        '
        Me.PnlGrRight1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlGrRight1.Controls.Add(Me.CmdClipRight)
        Me.PnlGrRight1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlGrRight1.Location = New System.Drawing.Point(162, 1)
        Me.PnlGrRight1.Name = "PnlGrRight1"
        Me.PnlGrRight1.Size = New System.Drawing.Size(58, 114)
        Me.PnlGrRight1.TabIndex = 0
        '
        'PnlGrCurve
        '
        Me.PnlGrCurve.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlGrCurve.Controls.Add(Me.PnlGrCurve1)
        Me.PnlGrCurve.Controls.Add(Me.PicCurveSmall)
        Me.PnlGrCurve.Enabled = False
        Me.PnlGrCurve.Location = New System.Drawing.Point(19, 360)
        Me.PnlGrCurve.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlGrCurve.Name = "PnlGrCurve"
        Me.PnlGrCurve.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlGrCurve.Size = New System.Drawing.Size(221, 116)
        Me.PnlGrCurve.TabIndex = 210
        '
        'PnlGrCurve1
        '
        Me.PnlGrCurve1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlGrCurve1.Controls.Add(Me.CmdClipCurve)
        Me.PnlGrCurve1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlGrCurve1.Location = New System.Drawing.Point(162, 1)
        Me.PnlGrCurve1.Name = "PnlGrCurve1"
        Me.PnlGrCurve1.Size = New System.Drawing.Size(58, 114)
        Me.PnlGrCurve1.TabIndex = 0
        '
        'PicCurveSmall
        '
        Me.PicCurveSmall.BackColor = System.Drawing.Color.White
        Me.PicCurveSmall.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicCurveSmall.Dock = System.Windows.Forms.DockStyle.Left
        Me.PicCurveSmall.Location = New System.Drawing.Point(1, 1)
        Me.PicCurveSmall.Name = "PicCurveSmall"
        Me.PicCurveSmall.Size = New System.Drawing.Size(140, 114)
        Me.PicCurveSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicCurveSmall.TabIndex = 196
        Me.PicCurveSmall.TabStop = False
        '
        'PnlOptions
        '
        Me.PnlOptions.BackColor = System.Drawing.Color.White
        Me.PnlOptions.Controls.Add(Me.PnlOptions1)
        Me.PnlOptions.Enabled = False
        Me.PnlOptions.Location = New System.Drawing.Point(19, 58)
        Me.PnlOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlOptions.Name = "PnlOptions"
        Me.PnlOptions.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlOptions.Size = New System.Drawing.Size(221, 150)
        Me.PnlOptions.TabIndex = 212
        '
        'PnlOptions1
        '
        Me.PnlOptions1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlOptions1.Controls.Add(Me.PicExcel)
        Me.PnlOptions1.Controls.Add(Me.Opt_Tab)
        Me.PnlOptions1.Controls.Add(Me.Opt_Comma)
        Me.PnlOptions1.Controls.Add(Me.Opt_Semicolon)
        Me.PnlOptions1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlOptions1.Location = New System.Drawing.Point(1, 1)
        Me.PnlOptions1.Name = "PnlOptions1"
        Me.PnlOptions1.Size = New System.Drawing.Size(219, 148)
        Me.PnlOptions1.TabIndex = 0
        '
        'PnlCurve
        '
        Me.PnlCurve.BackColor = System.Drawing.Color.White
        Me.PnlCurve.Controls.Add(Me.PnlCurveResults2)
        Me.PnlCurve.Enabled = False
        Me.PnlCurve.Location = New System.Drawing.Point(260, 360)
        Me.PnlCurve.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlCurve.Name = "PnlCurve"
        Me.PnlCurve.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCurve.Size = New System.Drawing.Size(221, 116)
        Me.PnlCurve.TabIndex = 213
        '
        'PnlCurveResults2
        '
        Me.PnlCurveResults2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCurveResults2.Controls.Add(Me.LbCurveData)
        Me.PnlCurveResults2.Controls.Add(Me.PnlCurveResults1)
        Me.PnlCurveResults2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCurveResults2.Location = New System.Drawing.Point(1, 1)
        Me.PnlCurveResults2.Name = "PnlCurveResults2"
        Me.PnlCurveResults2.Size = New System.Drawing.Size(219, 114)
        Me.PnlCurveResults2.TabIndex = 0
        '
        'LbCurveData
        '
        Me.LbCurveData.AutoEllipsis = True
        Me.LbCurveData.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbCurveData.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCurveData.ForeColor = System.Drawing.Color.Black
        Me.LbCurveData.Location = New System.Drawing.Point(14, 15)
        Me.LbCurveData.Name = "LbCurveData"
        Me.LbCurveData.Size = New System.Drawing.Size(135, 28)
        Me.LbCurveData.TabIndex = 186
        Me.LbCurveData.Text = "     Curve - Data"
        Me.LbCurveData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCurveResults1
        '
        Me.PnlCurveResults1.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCurveResults1.Controls.Add(Me.CmdCurveSave)
        Me.PnlCurveResults1.Controls.Add(Me.CmdCurveExcel)
        Me.PnlCurveResults1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCurveResults1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCurveResults1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCurveResults1.Location = New System.Drawing.Point(161, 0)
        Me.PnlCurveResults1.Name = "PnlCurveResults1"
        Me.PnlCurveResults1.Size = New System.Drawing.Size(58, 114)
        Me.PnlCurveResults1.TabIndex = 183
        Me.PnlCurveResults1.TabStop = True
        '
        'PicCurve
        '
        Me.PicCurve.BackColor = System.Drawing.Color.White
        Me.PicCurve.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicCurve.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicCurve.Location = New System.Drawing.Point(60, 380)
        Me.PicCurve.Name = "PicCurve"
        Me.PicCurve.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicCurve.Size = New System.Drawing.Size(476, 380)
        Me.PicCurve.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PicCurve.TabIndex = 214
        Me.PicCurve.TabStop = False
        Me.PicCurve.Visible = False
        '
        'LbInfo
        '
        Me.LbInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LbInfo.ForeColor = System.Drawing.Color.Black
        Me.LbInfo.Location = New System.Drawing.Point(0, 494)
        Me.LbInfo.Name = "LbInfo"
        Me.LbInfo.Size = New System.Drawing.Size(499, 30)
        Me.LbInfo.TabIndex = 215
        Me.LbInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(4, 43)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 216
        Me.Trigger.Visible = False
        '
        'K_EXPORT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(499, 524)
        Me.ControlBox = False
        Me.Controls.Add(Me.Trigger)
        Me.Controls.Add(Me.LbInfo)
        Me.Controls.Add(Me.PnlCurve)
        Me.Controls.Add(Me.PnlOptions)
        Me.Controls.Add(Me.PnlGrCurve)
        Me.Controls.Add(Me.PicGrLeft)
        Me.Controls.Add(Me.PicGrRight)
        Me.Controls.Add(Me.PnlGrRight)
        Me.Controls.Add(Me.PnlGrLeft)
        Me.Controls.Add(Me.PnlTables)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.PicCurve)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(18, 97)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_EXPORT"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlTables1.ResumeLayout(False)
        Me.PnlTables.ResumeLayout(False)
        Me.PnlTables2.ResumeLayout(False)
        CType(Me.PicExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGrLeftSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGrRightSmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGrLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicGrRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlGrLeft.ResumeLayout(False)
        Me.PnlGrLeft1.ResumeLayout(False)
        Me.PnlGrRight.ResumeLayout(False)
        Me.PnlGrRight1.ResumeLayout(False)
        Me.PnlGrCurve.ResumeLayout(False)
        Me.PnlGrCurve1.ResumeLayout(False)
        CType(Me.PicCurveSmall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlOptions.ResumeLayout(False)
        Me.PnlOptions1.ResumeLayout(False)
        Me.PnlOptions1.PerformLayout()
        Me.PnlCurve.ResumeLayout(False)
        Me.PnlCurveResults2.ResumeLayout(False)
        Me.PnlCurveResults1.ResumeLayout(False)
        CType(Me.PicCurve, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdClipLeft As System.Windows.Forms.Button
	Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlTables1 As System.Windows.Forms.Panel
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents PnlTables As System.Windows.Forms.Panel
    Friend WithEvents PnlTables2 As System.Windows.Forms.Panel
    Friend WithEvents PicGrLeftSmall As System.Windows.Forms.PictureBox
    Friend WithEvents PicGrRightSmall As System.Windows.Forms.PictureBox
    Public WithEvents PicGrLeft As System.Windows.Forms.PictureBox
    Public WithEvents PicGrRight As System.Windows.Forms.PictureBox
    Friend WithEvents PnlGrLeft As System.Windows.Forms.Panel
    Friend WithEvents PnlGrLeft1 As System.Windows.Forms.Panel
    Friend WithEvents PnlGrRight As System.Windows.Forms.Panel
    Friend WithEvents PnlGrRight1 As System.Windows.Forms.Panel
    Public WithEvents CmdClipRight As System.Windows.Forms.Button
    Friend WithEvents Opt_Semicolon As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Comma As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Tab As System.Windows.Forms.RadioButton
    Friend WithEvents PicExcel As System.Windows.Forms.PictureBox
    Public WithEvents CmdTablesExcel As System.Windows.Forms.Button
    Friend WithEvents PnlGrCurve As System.Windows.Forms.Panel
    Friend WithEvents PnlGrCurve1 As System.Windows.Forms.Panel
    Public WithEvents CmdClipCurve As System.Windows.Forms.Button
    Friend WithEvents PicCurveSmall As System.Windows.Forms.PictureBox
    Friend WithEvents PnlOptions As System.Windows.Forms.Panel
    Friend WithEvents PnlOptions1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCurve As System.Windows.Forms.Panel
    Friend WithEvents PnlCurveResults2 As System.Windows.Forms.Panel
    Public WithEvents PnlCurveResults1 As System.Windows.Forms.Panel
    Public WithEvents CmdCurveExcel As System.Windows.Forms.Button
    Public WithEvents PicCurve As System.Windows.Forms.PictureBox
    Friend WithEvents Opt_Info As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Tests As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Audit As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Results As System.Windows.Forms.RadioButton
    Friend WithEvents LbInfo As System.Windows.Forms.Label
    Public WithEvents Trigger As System.Windows.Forms.Label
    Friend WithEvents LbCurveData As System.Windows.Forms.Label
    Public WithEvents CmdCurveSave As System.Windows.Forms.Button
#End Region
End Class
