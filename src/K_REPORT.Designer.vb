<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class K_REPORT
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
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_REPORT))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.CmdPage = New System.Windows.Forms.Button()
		Me.CmdPrint = New System.Windows.Forms.Button()
		Me.CmdHelp = New System.Windows.Forms.Button()
		Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog()
		Me.PnlMe = New System.Windows.Forms.Panel()
		Me.CmdExit = New System.Windows.Forms.Button()
		Me.ImageList_Exit = New System.Windows.Forms.ImageList(components)
		Me.LbMe = New System.Windows.Forms.Label()
		Me.PnlCmdGraph = New System.Windows.Forms.Panel()
		Me.CmdShowPdf = New System.Windows.Forms.Button()
		Me.Panel10 = New System.Windows.Forms.Panel()
		Me.CheckBox10 = New System.Windows.Forms.CheckBox()
		Me.PicLogoSmall = New System.Windows.Forms.PictureBox()
		Me.LbpAudit = New System.Windows.Forms.Label()
		Me.LbpTests = New System.Windows.Forms.Label()
		Me.LbpFront = New System.Windows.Forms.Label()
		Me.LbPages = New System.Windows.Forms.Label()
		Me.Chk_Front = New System.Windows.Forms.CheckBox()
		Me.Chk_Tests = New System.Windows.Forms.CheckBox()
		Me.Chk_Audit = New System.Windows.Forms.CheckBox()
		Me.LbpCurve = New System.Windows.Forms.Label()
		Me.Chk_Curve = New System.Windows.Forms.CheckBox()
		Me.PnlFront = New System.Windows.Forms.Panel()
		Me.PnlFront1 = New System.Windows.Forms.Panel()
		Me.PnlAudit = New System.Windows.Forms.Panel()
		Me.PnlAudit1 = New System.Windows.Forms.Panel()
		Me.PnlTests = New System.Windows.Forms.Panel()
		Me.PnlTests1 = New System.Windows.Forms.Panel()
		Me.PnlCurve = New System.Windows.Forms.Panel()
		Me.PnlCurve1 = New System.Windows.Forms.Panel()
		Me.LbPrint = New System.Windows.Forms.Label()
		Me.PnlLogo = New System.Windows.Forms.Panel()
		Me.PnlLogo1 = New System.Windows.Forms.Panel()
		Me.PicLogo = New System.Windows.Forms.PictureBox()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.CmdFormat = New System.Windows.Forms.Button()
		Me.CmdRepo = New System.Windows.Forms.Button()
		Me.LbFormat = New System.Windows.Forms.Label()
		Me.LbRepo = New System.Windows.Forms.Label()
		Me.CboFormat = New System.Windows.Forms.ComboBox()
		Me.CboRepo = New System.Windows.Forms.ComboBox()
		Me.CmdLogoWidth = New System.Windows.Forms.Button()
		Me.CmdLogoFile = New System.Windows.Forms.Button()
		Me.PnlMe.SuspendLayout()
		Me.PnlCmdGraph.SuspendLayout()
		Me.Panel10.SuspendLayout()
		CType(Me.PicLogoSmall, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PnlFront.SuspendLayout()
		Me.PnlAudit.SuspendLayout()
		Me.PnlTests.SuspendLayout()
		Me.PnlCurve.SuspendLayout()
		Me.PnlLogo.SuspendLayout()
		Me.PnlLogo1.SuspendLayout()
		CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'CmdPage
		'
		Me.CmdPage.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(244, Byte), Integer))
		Me.CmdPage.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdPage.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.CmdPage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.CmdPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdPage.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdPage.Image = CType(resources.GetObject("CmdPage.Image"), System.Drawing.Image)
		Me.CmdPage.Location = New System.Drawing.Point(258, 310)
		Me.CmdPage.Name = "CmdPage"
		Me.CmdPage.Size = New System.Drawing.Size(42, 42)
		Me.CmdPage.TabIndex = 2
		Me.CmdPage.TabStop = False
		Me.ToolTip1.SetToolTip(Me.CmdPage, " layout of page ")
		Me.CmdPage.UseVisualStyleBackColor = False
		'
		'CmdPrint
		'
		Me.CmdPrint.BackColor = System.Drawing.Color.Transparent
		Me.CmdPrint.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
		Me.CmdPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.CmdPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.CmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdPrint.Image = CType(resources.GetObject("CmdPrint.Image"), System.Drawing.Image)
		Me.CmdPrint.Location = New System.Drawing.Point(8, 35)
		Me.CmdPrint.Name = "CmdPrint"
		Me.CmdPrint.Size = New System.Drawing.Size(42, 42)
		Me.CmdPrint.TabIndex = 0
		Me.CmdPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdPrint.UseVisualStyleBackColor = False
		Me.CmdPrint.Visible = False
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
		Me.CmdHelp.Location = New System.Drawing.Point(389, 4)
		Me.CmdHelp.Name = "CmdHelp"
		Me.CmdHelp.Size = New System.Drawing.Size(32, 32)
		Me.CmdHelp.TabIndex = 218
		Me.CmdHelp.TabStop = False
		Me.CmdHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdHelp.UseVisualStyleBackColor = False
		Me.CmdHelp.Visible = False
		'
		'PageSetupDialog
		'
		Me.PageSetupDialog.AllowOrientation = False
		Me.PageSetupDialog.ShowNetwork = False
		'
		'PnlMe
		'
		Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
		Me.PnlMe.Controls.Add(Me.CmdHelp)
		Me.PnlMe.Controls.Add(Me.CmdExit)
		Me.PnlMe.Controls.Add(Me.LbMe)
		Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
		Me.PnlMe.Location = New System.Drawing.Point(0, 0)
		Me.PnlMe.Name = "PnlMe"
		Me.PnlMe.Size = New System.Drawing.Size(804, 40)
		Me.PnlMe.TabIndex = 217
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
		Me.CmdExit.Location = New System.Drawing.Point(750, 4)
		Me.CmdExit.Name = "CmdExit"
		Me.CmdExit.Size = New System.Drawing.Size(48, 32)
		Me.CmdExit.TabIndex = 216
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
		'LbMe
		'
		Me.LbMe.AutoSize = True
		Me.LbMe.BackColor = System.Drawing.Color.Transparent
		Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbMe.ForeColor = System.Drawing.Color.White
		Me.LbMe.Location = New System.Drawing.Point(18, 12)
		Me.LbMe.Name = "LbMe"
		Me.LbMe.Size = New System.Drawing.Size(48, 17)
		Me.LbMe.TabIndex = 157
		Me.LbMe.Text = "Report"
		Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'PnlCmdGraph
		'
		Me.PnlCmdGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
		Me.PnlCmdGraph.Controls.Add(Me.CmdShowPdf)
		Me.PnlCmdGraph.Controls.Add(Me.CmdPrint)
		Me.PnlCmdGraph.Cursor = System.Windows.Forms.Cursors.Default
		Me.PnlCmdGraph.Dock = System.Windows.Forms.DockStyle.Right
		Me.PnlCmdGraph.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PnlCmdGraph.Location = New System.Drawing.Point(746, 40)
		Me.PnlCmdGraph.Name = "PnlCmdGraph"
		Me.PnlCmdGraph.Size = New System.Drawing.Size(58, 406)
		Me.PnlCmdGraph.TabIndex = 218
		'
		'CmdShowPdf
		'
		Me.CmdShowPdf.BackColor = System.Drawing.Color.Transparent
		Me.CmdShowPdf.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdShowPdf.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdShowPdf.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
		Me.CmdShowPdf.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.CmdShowPdf.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.CmdShowPdf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdShowPdf.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdShowPdf.Image = CType(resources.GetObject("CmdShowPdf.Image"), System.Drawing.Image)
		Me.CmdShowPdf.Location = New System.Drawing.Point(8, 213)
		Me.CmdShowPdf.Name = "CmdShowPdf"
		Me.CmdShowPdf.Size = New System.Drawing.Size(42, 42)
		Me.CmdShowPdf.TabIndex = 261
		Me.CmdShowPdf.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdShowPdf.UseVisualStyleBackColor = False
		'
		'Panel10
		'
		Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(247, Byte), Integer))
		Me.Panel10.Controls.Add(Me.CheckBox10)
		Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
		Me.Panel10.Location = New System.Drawing.Point(3, 3)
		Me.Panel10.Name = "Panel10"
		Me.Panel10.Size = New System.Drawing.Size(716, 30)
		Me.Panel10.TabIndex = 1
		'
		'CheckBox10
		'
		Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
		Me.CheckBox10.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.CheckBox10.Checked = True
		Me.CheckBox10.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CheckBox10.Location = New System.Drawing.Point(530, 0)
		Me.CheckBox10.Name = "CheckBox10"
		Me.CheckBox10.Size = New System.Drawing.Size(171, 30)
		Me.CheckBox10.TabIndex = 0
		Me.CheckBox10.Text = "print this page  "
		Me.CheckBox10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.CheckBox10.UseVisualStyleBackColor = False
		'
		'PicLogoSmall
		'
		Me.PicLogoSmall.BackColor = System.Drawing.Color.White
		Me.PicLogoSmall.Location = New System.Drawing.Point(10, 10)
		Me.PicLogoSmall.Name = "PicLogoSmall"
		Me.PicLogoSmall.Size = New System.Drawing.Size(93, 142)
		Me.PicLogoSmall.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PicLogoSmall.TabIndex = 221
		Me.PicLogoSmall.TabStop = False
		'
		'LbpAudit
		'
		Me.LbpAudit.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LbpAudit.Dock = System.Windows.Forms.DockStyle.Top
		Me.LbpAudit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbpAudit.ForeColor = System.Drawing.Color.Black
		Me.LbpAudit.Location = New System.Drawing.Point(1, 33)
		Me.LbpAudit.Name = "LbpAudit"
		Me.LbpAudit.Size = New System.Drawing.Size(113, 24)
		Me.LbpAudit.TabIndex = 234
		Me.LbpAudit.Text = "1"
		Me.LbpAudit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LbpTests
		'
		Me.LbpTests.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LbpTests.Dock = System.Windows.Forms.DockStyle.Top
		Me.LbpTests.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbpTests.ForeColor = System.Drawing.Color.Black
		Me.LbpTests.Location = New System.Drawing.Point(1, 33)
		Me.LbpTests.Name = "LbpTests"
		Me.LbpTests.Size = New System.Drawing.Size(113, 24)
		Me.LbpTests.TabIndex = 233
		Me.LbpTests.Text = "1"
		Me.LbpTests.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LbpFront
		'
		Me.LbpFront.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LbpFront.Dock = System.Windows.Forms.DockStyle.Top
		Me.LbpFront.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbpFront.ForeColor = System.Drawing.Color.Black
		Me.LbpFront.Location = New System.Drawing.Point(1, 33)
		Me.LbpFront.Name = "LbpFront"
		Me.LbpFront.Size = New System.Drawing.Size(113, 24)
		Me.LbpFront.TabIndex = 229
		Me.LbpFront.Text = "1"
		Me.LbpFront.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'LbPages
		'
		Me.LbPages.BackColor = System.Drawing.Color.Transparent
		Me.LbPages.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbPages.ForeColor = System.Drawing.Color.Black
		Me.LbPages.Location = New System.Drawing.Point(42, 105)
		Me.LbPages.Name = "LbPages"
		Me.LbPages.Size = New System.Drawing.Size(115, 20)
		Me.LbPages.TabIndex = 228
		Me.LbPages.Text = "pages:"
		Me.LbPages.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.LbPages.Visible = False
		'
		'Chk_Front
		'
		Me.Chk_Front.AutoEllipsis = True
		Me.Chk_Front.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.Chk_Front.Dock = System.Windows.Forms.DockStyle.Top
		Me.Chk_Front.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Front.Location = New System.Drawing.Point(1, 1)
		Me.Chk_Front.Name = "Chk_Front"
		Me.Chk_Front.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
		Me.Chk_Front.Size = New System.Drawing.Size(113, 32)
		Me.Chk_Front.TabIndex = 1
		Me.Chk_Front.Text = "  Frontpage"
		Me.Chk_Front.UseVisualStyleBackColor = False
		'
		'Chk_Tests
		'
		Me.Chk_Tests.AutoEllipsis = True
		Me.Chk_Tests.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.Chk_Tests.Dock = System.Windows.Forms.DockStyle.Top
		Me.Chk_Tests.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Tests.Location = New System.Drawing.Point(1, 1)
		Me.Chk_Tests.Name = "Chk_Tests"
		Me.Chk_Tests.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
		Me.Chk_Tests.Size = New System.Drawing.Size(113, 32)
		Me.Chk_Tests.TabIndex = 2
		Me.Chk_Tests.Text = "  Tests"
		Me.Chk_Tests.UseVisualStyleBackColor = False
		'
		'Chk_Audit
		'
		Me.Chk_Audit.AutoEllipsis = True
		Me.Chk_Audit.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.Chk_Audit.Dock = System.Windows.Forms.DockStyle.Top
		Me.Chk_Audit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Audit.Location = New System.Drawing.Point(1, 1)
		Me.Chk_Audit.Name = "Chk_Audit"
		Me.Chk_Audit.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
		Me.Chk_Audit.Size = New System.Drawing.Size(113, 32)
		Me.Chk_Audit.TabIndex = 3
		Me.Chk_Audit.Text = "  Audit"
		Me.Chk_Audit.UseVisualStyleBackColor = False
		'
		'LbpCurve
		'
		Me.LbpCurve.BackColor = System.Drawing.Color.WhiteSmoke
		Me.LbpCurve.Dock = System.Windows.Forms.DockStyle.Top
		Me.LbpCurve.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbpCurve.ForeColor = System.Drawing.Color.Black
		Me.LbpCurve.Location = New System.Drawing.Point(1, 33)
		Me.LbpCurve.Name = "LbpCurve"
		Me.LbpCurve.Size = New System.Drawing.Size(113, 24)
		Me.LbpCurve.TabIndex = 238
		Me.LbpCurve.Text = "1"
		Me.LbpCurve.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Chk_Curve
		'
		Me.Chk_Curve.AutoEllipsis = True
		Me.Chk_Curve.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.Chk_Curve.Dock = System.Windows.Forms.DockStyle.Top
		Me.Chk_Curve.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Chk_Curve.Location = New System.Drawing.Point(1, 1)
		Me.Chk_Curve.Name = "Chk_Curve"
		Me.Chk_Curve.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
		Me.Chk_Curve.Size = New System.Drawing.Size(113, 32)
		Me.Chk_Curve.TabIndex = 4
		Me.Chk_Curve.Text = "  Curve"
		Me.Chk_Curve.UseVisualStyleBackColor = False
		'
		'PnlFront
		'
		Me.PnlFront.BackColor = System.Drawing.Color.White
		Me.PnlFront.Controls.Add(Me.PnlFront1)
		Me.PnlFront.Controls.Add(Me.LbpFront)
		Me.PnlFront.Controls.Add(Me.Chk_Front)
		Me.PnlFront.Location = New System.Drawing.Point(181, 75)
		Me.PnlFront.Margin = New System.Windows.Forms.Padding(12)
		Me.PnlFront.Name = "PnlFront"
		Me.PnlFront.Padding = New System.Windows.Forms.Padding(1)
		Me.PnlFront.Size = New System.Drawing.Size(115, 220)
		Me.PnlFront.TabIndex = 241
		Me.PnlFront.Visible = False
		'
		'PnlFront1
		'
		Me.PnlFront1.AutoSize = True
		Me.PnlFront1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.PnlFront1.BackgroundImage = CType(resources.GetObject("PnlFront1.BackgroundImage"), System.Drawing.Image)
		Me.PnlFront1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.PnlFront1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PnlFront1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PnlFront1.Location = New System.Drawing.Point(1, 57)
		Me.PnlFront1.Name = "PnlFront1"
		Me.PnlFront1.Size = New System.Drawing.Size(113, 162)
		Me.PnlFront1.TabIndex = 0
		Me.PnlFront1.Visible = False
		'
		'PnlAudit
		'
		Me.PnlAudit.BackColor = System.Drawing.Color.White
		Me.PnlAudit.Controls.Add(Me.PnlAudit1)
		Me.PnlAudit.Controls.Add(Me.LbpAudit)
		Me.PnlAudit.Controls.Add(Me.Chk_Audit)
		Me.PnlAudit.Location = New System.Drawing.Point(459, 75)
		Me.PnlAudit.Margin = New System.Windows.Forms.Padding(12)
		Me.PnlAudit.Name = "PnlAudit"
		Me.PnlAudit.Padding = New System.Windows.Forms.Padding(1)
		Me.PnlAudit.Size = New System.Drawing.Size(115, 220)
		Me.PnlAudit.TabIndex = 252
		Me.PnlAudit.Visible = False
		'
		'PnlAudit1
		'
		Me.PnlAudit1.AutoSize = True
		Me.PnlAudit1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.PnlAudit1.BackgroundImage = CType(resources.GetObject("PnlAudit1.BackgroundImage"), System.Drawing.Image)
		Me.PnlAudit1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.PnlAudit1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PnlAudit1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PnlAudit1.Location = New System.Drawing.Point(1, 57)
		Me.PnlAudit1.Name = "PnlAudit1"
		Me.PnlAudit1.Size = New System.Drawing.Size(113, 162)
		Me.PnlAudit1.TabIndex = 0
		'
		'PnlTests
		'
		Me.PnlTests.BackColor = System.Drawing.Color.White
		Me.PnlTests.Controls.Add(Me.PnlTests1)
		Me.PnlTests.Controls.Add(Me.LbpTests)
		Me.PnlTests.Controls.Add(Me.Chk_Tests)
		Me.PnlTests.Location = New System.Drawing.Point(320, 75)
		Me.PnlTests.Margin = New System.Windows.Forms.Padding(12)
		Me.PnlTests.Name = "PnlTests"
		Me.PnlTests.Padding = New System.Windows.Forms.Padding(1)
		Me.PnlTests.Size = New System.Drawing.Size(115, 220)
		Me.PnlTests.TabIndex = 251
		Me.PnlTests.Visible = False
		'
		'PnlTests1
		'
		Me.PnlTests1.AutoSize = True
		Me.PnlTests1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.PnlTests1.BackgroundImage = CType(resources.GetObject("PnlTests1.BackgroundImage"), System.Drawing.Image)
		Me.PnlTests1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.PnlTests1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PnlTests1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PnlTests1.Location = New System.Drawing.Point(1, 57)
		Me.PnlTests1.Name = "PnlTests1"
		Me.PnlTests1.Size = New System.Drawing.Size(113, 162)
		Me.PnlTests1.TabIndex = 0
		'
		'PnlCurve
		'
		Me.PnlCurve.BackColor = System.Drawing.Color.White
		Me.PnlCurve.Controls.Add(Me.PnlCurve1)
		Me.PnlCurve.Controls.Add(Me.LbpCurve)
		Me.PnlCurve.Controls.Add(Me.Chk_Curve)
		Me.PnlCurve.Location = New System.Drawing.Point(598, 75)
		Me.PnlCurve.Margin = New System.Windows.Forms.Padding(12)
		Me.PnlCurve.Name = "PnlCurve"
		Me.PnlCurve.Padding = New System.Windows.Forms.Padding(1)
		Me.PnlCurve.Size = New System.Drawing.Size(115, 220)
		Me.PnlCurve.TabIndex = 250
		Me.PnlCurve.Visible = False
		'
		'PnlCurve1
		'
		Me.PnlCurve1.AutoSize = True
		Me.PnlCurve1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
		Me.PnlCurve1.BackgroundImage = CType(resources.GetObject("PnlCurve1.BackgroundImage"), System.Drawing.Image)
		Me.PnlCurve1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
		Me.PnlCurve1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PnlCurve1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PnlCurve1.Location = New System.Drawing.Point(1, 57)
		Me.PnlCurve1.Name = "PnlCurve1"
		Me.PnlCurve1.Size = New System.Drawing.Size(113, 162)
		Me.PnlCurve1.TabIndex = 0
		'
		'LbPrint
		'
		Me.LbPrint.BackColor = System.Drawing.Color.Transparent
		Me.LbPrint.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbPrint.ForeColor = System.Drawing.Color.Black
		Me.LbPrint.Location = New System.Drawing.Point(42, 80)
		Me.LbPrint.Name = "LbPrint"
		Me.LbPrint.Size = New System.Drawing.Size(115, 20)
		Me.LbPrint.TabIndex = 253
		Me.LbPrint.Text = "print:"
		Me.LbPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.LbPrint.Visible = False
		'
		'PnlLogo
		'
		Me.PnlLogo.BackColor = System.Drawing.Color.White
		Me.PnlLogo.Controls.Add(Me.PnlLogo1)
		Me.PnlLogo.Location = New System.Drawing.Point(42, 132)
		Me.PnlLogo.Margin = New System.Windows.Forms.Padding(12)
		Me.PnlLogo.Name = "PnlLogo"
		Me.PnlLogo.Padding = New System.Windows.Forms.Padding(1)
		Me.PnlLogo.Size = New System.Drawing.Size(115, 163)
		Me.PnlLogo.TabIndex = 255
		'
		'PnlLogo1
		'
		Me.PnlLogo1.BackColor = System.Drawing.Color.White
		Me.PnlLogo1.Controls.Add(Me.PicLogoSmall)
		Me.PnlLogo1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.PnlLogo1.Location = New System.Drawing.Point(1, 1)
		Me.PnlLogo1.Name = "PnlLogo1"
		Me.PnlLogo1.Size = New System.Drawing.Size(113, 161)
		Me.PnlLogo1.TabIndex = 0
		'
		'PicLogo
		'
		Me.PicLogo.BackColor = System.Drawing.Color.White
		Me.PicLogo.Location = New System.Drawing.Point(21, 400)
		Me.PicLogo.Name = "PicLogo"
		Me.PicLogo.Size = New System.Drawing.Size(113, 162)
		Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PicLogo.TabIndex = 256
		Me.PicLogo.TabStop = False
		Me.PicLogo.Visible = False
		'
		'Panel1
		'
		Me.Panel1.BackColor = System.Drawing.Color.White
		Me.Panel1.Controls.Add(Me.Panel2)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.Panel1.Location = New System.Drawing.Point(0, 366)
		Me.Panel1.Margin = New System.Windows.Forms.Padding(8)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Padding = New System.Windows.Forms.Padding(1)
		Me.Panel1.Size = New System.Drawing.Size(746, 80)
		Me.Panel1.TabIndex = 260
		'
		'Panel2
		'
		Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
		Me.Panel2.Controls.Add(Me.CmdFormat)
		Me.Panel2.Controls.Add(Me.CmdRepo)
		Me.Panel2.Controls.Add(Me.LbFormat)
		Me.Panel2.Controls.Add(Me.LbRepo)
		Me.Panel2.Controls.Add(Me.CboFormat)
		Me.Panel2.Controls.Add(Me.CboRepo)
		Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel2.Location = New System.Drawing.Point(1, 1)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(744, 78)
		Me.Panel2.TabIndex = 0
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
		Me.CmdFormat.Location = New System.Drawing.Point(659, 19)
		Me.CmdFormat.Name = "CmdFormat"
		Me.CmdFormat.Size = New System.Drawing.Size(42, 42)
		Me.CmdFormat.TabIndex = 256
		Me.CmdFormat.TabStop = False
		Me.CmdFormat.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdFormat.UseVisualStyleBackColor = False
		Me.CmdFormat.Visible = False
		'
		'CmdRepo
		'
		Me.CmdRepo.BackColor = System.Drawing.Color.Transparent
		Me.CmdRepo.Cursor = System.Windows.Forms.Cursors.Default
		Me.CmdRepo.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdRepo.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
		Me.CmdRepo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
		Me.CmdRepo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
		Me.CmdRepo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdRepo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdRepo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdRepo.Image = CType(resources.GetObject("CmdRepo.Image"), System.Drawing.Image)
		Me.CmdRepo.Location = New System.Drawing.Point(280, 19)
		Me.CmdRepo.Name = "CmdRepo"
		Me.CmdRepo.Size = New System.Drawing.Size(42, 42)
		Me.CmdRepo.TabIndex = 151
		Me.CmdRepo.TabStop = False
		Me.CmdRepo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.CmdRepo.UseVisualStyleBackColor = False
		Me.CmdRepo.Visible = False
		'
		'LbFormat
		'
		Me.LbFormat.AutoEllipsis = True
		Me.LbFormat.BackColor = System.Drawing.Color.Transparent
		Me.LbFormat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbFormat.ForeColor = System.Drawing.Color.Black
		Me.LbFormat.Location = New System.Drawing.Point(355, 7)
		Me.LbFormat.Name = "LbFormat"
		Me.LbFormat.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.LbFormat.Size = New System.Drawing.Size(294, 23)
		Me.LbFormat.TabIndex = 255
		Me.LbFormat.Text = "format"
		Me.LbFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.LbFormat.Visible = False
		'
		'LbRepo
		'
		Me.LbRepo.AutoEllipsis = True
		Me.LbRepo.BackColor = System.Drawing.Color.Transparent
		Me.LbRepo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LbRepo.ForeColor = System.Drawing.Color.Black
		Me.LbRepo.Location = New System.Drawing.Point(38, 7)
		Me.LbRepo.Name = "LbRepo"
		Me.LbRepo.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
		Me.LbRepo.Size = New System.Drawing.Size(233, 23)
		Me.LbRepo.TabIndex = 254
		Me.LbRepo.Text = "languages"
		Me.LbRepo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.CboFormat.Location = New System.Drawing.Point(355, 36)
		Me.CboFormat.Margin = New System.Windows.Forms.Padding(0)
		Me.CboFormat.Name = "CboFormat"
		Me.CboFormat.Size = New System.Drawing.Size(294, 25)
		Me.CboFormat.TabIndex = 151
		Me.CboFormat.TabStop = False
		Me.CboFormat.Visible = False
		'
		'CboRepo
		'
		Me.CboRepo.BackColor = System.Drawing.Color.White
		Me.CboRepo.Cursor = System.Windows.Forms.Cursors.Default
		Me.CboRepo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CboRepo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CboRepo.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CboRepo.ForeColor = System.Drawing.Color.Black
		Me.CboRepo.ItemHeight = 17
		Me.CboRepo.Location = New System.Drawing.Point(38, 36)
		Me.CboRepo.Margin = New System.Windows.Forms.Padding(0)
		Me.CboRepo.Name = "CboRepo"
		Me.CboRepo.Size = New System.Drawing.Size(233, 25)
		Me.CboRepo.TabIndex = 150
		Me.CboRepo.TabStop = False
		Me.CboRepo.Visible = False
		'
		'CmdLogoWidth
		'
		Me.CmdLogoWidth.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer))
		Me.CmdLogoWidth.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdLogoWidth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdLogoWidth.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdLogoWidth.Location = New System.Drawing.Point(181, 315)
		Me.CmdLogoWidth.Name = "CmdLogoWidth"
		Me.CmdLogoWidth.Size = New System.Drawing.Size(60, 32)
		Me.CmdLogoWidth.TabIndex = 1
		Me.CmdLogoWidth.TabStop = False
		Me.CmdLogoWidth.Text = "20"
		Me.CmdLogoWidth.UseVisualStyleBackColor = False
		'
		'CmdLogoFile
		'
		Me.CmdLogoFile.AutoSize = True
		Me.CmdLogoFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(231, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer))
		Me.CmdLogoFile.FlatAppearance.BorderColor = System.Drawing.Color.White
		Me.CmdLogoFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.CmdLogoFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdLogoFile.Location = New System.Drawing.Point(42, 315)
		Me.CmdLogoFile.Name = "CmdLogoFile"
		Me.CmdLogoFile.Size = New System.Drawing.Size(115, 32)
		Me.CmdLogoFile.TabIndex = 0
		Me.CmdLogoFile.TabStop = False
		Me.CmdLogoFile.Text = "logo-file"
		Me.CmdLogoFile.UseVisualStyleBackColor = False
		'
		'K_REPORT
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(804, 446)
		Me.ControlBox = False
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.CmdPage)
		Me.Controls.Add(Me.PicLogo)
		Me.Controls.Add(Me.PnlLogo)
		Me.Controls.Add(Me.LbPrint)
		Me.Controls.Add(Me.PnlAudit)
		Me.Controls.Add(Me.CmdLogoWidth)
		Me.Controls.Add(Me.PnlTests)
		Me.Controls.Add(Me.CmdLogoFile)
		Me.Controls.Add(Me.PnlCurve)
		Me.Controls.Add(Me.PnlFront)
		Me.Controls.Add(Me.LbPages)
		Me.Controls.Add(Me.PnlCmdGraph)
		Me.Controls.Add(Me.PnlMe)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(17, 46)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "K_REPORT"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.PnlMe.ResumeLayout(False)
		Me.PnlMe.PerformLayout()
		Me.PnlCmdGraph.ResumeLayout(False)
		Me.Panel10.ResumeLayout(False)
		CType(Me.PicLogoSmall, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PnlFront.ResumeLayout(False)
		Me.PnlFront.PerformLayout()
		Me.PnlAudit.ResumeLayout(False)
		Me.PnlAudit.PerformLayout()
		Me.PnlTests.ResumeLayout(False)
		Me.PnlTests.PerformLayout()
		Me.PnlCurve.ResumeLayout(False)
		Me.PnlCurve.PerformLayout()
		Me.PnlLogo.ResumeLayout(False)
		Me.PnlLogo1.ResumeLayout(False)
		CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.Panel2.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
	Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Friend WithEvents LbMe As System.Windows.Forms.Label
	Public WithEvents PnlCmdGraph As System.Windows.Forms.Panel
	Public WithEvents CmdPrint As System.Windows.Forms.Button
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
	Friend WithEvents Panel10 As System.Windows.Forms.Panel
	Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
	Friend WithEvents PicLogoSmall As System.Windows.Forms.PictureBox
	Friend WithEvents LbpAudit As System.Windows.Forms.Label
	Friend WithEvents LbpTests As System.Windows.Forms.Label
	Friend WithEvents LbpFront As System.Windows.Forms.Label
	Friend WithEvents LbPages As System.Windows.Forms.Label
	Friend WithEvents Chk_Front As System.Windows.Forms.CheckBox
	Friend WithEvents Chk_Tests As System.Windows.Forms.CheckBox
	Friend WithEvents Chk_Audit As System.Windows.Forms.CheckBox
	Friend WithEvents LbpCurve As System.Windows.Forms.Label
	Friend WithEvents Chk_Curve As System.Windows.Forms.CheckBox
	Friend WithEvents PnlFront As System.Windows.Forms.Panel
	Friend WithEvents PnlFront1 As System.Windows.Forms.Panel
	Friend WithEvents PnlAudit As System.Windows.Forms.Panel
	Friend WithEvents PnlAudit1 As System.Windows.Forms.Panel
	Friend WithEvents PnlTests As System.Windows.Forms.Panel
	Friend WithEvents PnlTests1 As System.Windows.Forms.Panel
	Friend WithEvents PnlCurve As System.Windows.Forms.Panel
	Friend WithEvents PnlCurve1 As System.Windows.Forms.Panel
	Friend WithEvents LbPrint As System.Windows.Forms.Label
	Friend WithEvents PnlLogo As System.Windows.Forms.Panel
	Friend WithEvents PnlLogo1 As System.Windows.Forms.Panel
	Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Public WithEvents CmdRepo As System.Windows.Forms.Button
	Public WithEvents CboRepo As System.Windows.Forms.ComboBox
	Friend WithEvents CmdPage As System.Windows.Forms.Button
	Friend WithEvents CmdLogoWidth As System.Windows.Forms.Button
	Friend WithEvents CmdLogoFile As System.Windows.Forms.Button
	Public WithEvents CmdHelp As System.Windows.Forms.Button
	Friend WithEvents LbFormat As System.Windows.Forms.Label
	Friend WithEvents LbRepo As System.Windows.Forms.Label
	Public WithEvents CboFormat As System.Windows.Forms.ComboBox
	Public WithEvents CmdFormat As System.Windows.Forms.Button
    Public WithEvents CmdShowPdf As System.Windows.Forms.Button
#End Region
End Class
