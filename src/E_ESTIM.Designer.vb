<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class E_ESTIM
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
    Public WithEvents LbE As System.Windows.Forms.Label
    Public WithEvents Pic_Energy_dependent As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(E_ESTIM))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCalculate = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.LbE = New System.Windows.Forms.Label
        Me.Pic_Energy_dependent = New System.Windows.Forms.PictureBox
        Me.pnlMe = New System.Windows.Forms.Panel
        Me.lbMe = New System.Windows.Forms.Label
        Me.result_Pmax = New System.Windows.Forms.Label
        Me.pnl_gas2 = New System.Windows.Forms.Panel
        Me.pnl_gas2F = New System.Windows.Forms.Panel
        Me.Txt_IEE = New System.Windows.Forms.TextBox
        Me.LbIE = New System.Windows.Forms.Label
        Me.Txt_IEL = New System.Windows.Forms.TextBox
        Me.Txt_IEH = New System.Windows.Forms.TextBox
        Me.LbKmax = New System.Windows.Forms.Label
        Me.result_Kmax = New System.Windows.Forms.Label
        Me.Txt_KL = New System.Windows.Forms.TextBox
        Me.Txt_KH = New System.Windows.Forms.TextBox
        Me.LbPmax = New System.Windows.Forms.Label
        Me.Txt_PL = New System.Windows.Forms.TextBox
        Me.Txt_PH = New System.Windows.Forms.TextBox
        Me.LbH = New System.Windows.Forms.Label
        Me.LbL = New System.Windows.Forms.Label
        CType(Me.Pic_Energy_dependent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMe.SuspendLayout()
        Me.pnl_gas2.SuspendLayout()
        Me.pnl_gas2F.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCalculate
        '
        Me.cmdCalculate.BackColor = System.Drawing.Color.Transparent
        Me.cmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdCalculate.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdCalculate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdCalculate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculate.Image = CType(resources.GetObject("cmdCalculate.Image"), System.Drawing.Image)
        Me.cmdCalculate.Location = New System.Drawing.Point(697, 460)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculate.Size = New System.Drawing.Size(42, 42)
        Me.cmdCalculate.TabIndex = 83
        Me.cmdCalculate.TabStop = False
        Me.cmdCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCalculate.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.ImageIndex = 0
        Me.cmdExit.ImageList = Me.ImageList_Exit
        Me.cmdExit.Location = New System.Drawing.Point(877, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(48, 32)
        Me.cmdExit.TabIndex = 159
        Me.cmdExit.TabStop = False
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'ImageList_Exit
        '
        Me.ImageList_Exit.ImageStream = CType(resources.GetObject("ImageList_Exit.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Exit.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Exit.Images.SetKeyName(0, "W10_Exit_0.png")
        Me.ImageList_Exit.Images.SetKeyName(1, "W10_Exit_1.png")
        '
        'LbE
        '
        Me.LbE.BackColor = System.Drawing.Color.Transparent
        Me.LbE.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbE.ForeColor = System.Drawing.Color.Black
        Me.LbE.Location = New System.Drawing.Point(2, 109)
        Me.LbE.Name = "LbE"
        Me.LbE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbE.Size = New System.Drawing.Size(200, 23)
        Me.LbE.TabIndex = 36
        Me.LbE.Text = "extrapolate to  IE"
        Me.LbE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Pic_Energy_dependent
        '
        Me.Pic_Energy_dependent.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Pic_Energy_dependent.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pic_Energy_dependent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic_Energy_dependent.Image = CType(resources.GetObject("Pic_Energy_dependent.Image"), System.Drawing.Image)
        Me.Pic_Energy_dependent.Location = New System.Drawing.Point(20, 55)
        Me.Pic_Energy_dependent.Name = "Pic_Energy_dependent"
        Me.Pic_Energy_dependent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pic_Energy_dependent.Size = New System.Drawing.Size(755, 300)
        Me.Pic_Energy_dependent.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_Energy_dependent.TabIndex = 15
        Me.Pic_Energy_dependent.TabStop = False
        '
        'pnlMe
        '
        Me.pnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.pnlMe.Controls.Add(Me.cmdExit)
        Me.pnlMe.Controls.Add(Me.lbMe)
        Me.pnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMe.Location = New System.Drawing.Point(0, 0)
        Me.pnlMe.Name = "pnlMe"
        Me.pnlMe.Size = New System.Drawing.Size(796, 40)
        Me.pnlMe.TabIndex = 180
        '
        'lbMe
        '
        Me.lbMe.AutoSize = True
        Me.lbMe.BackColor = System.Drawing.Color.Transparent
        Me.lbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMe.ForeColor = System.Drawing.Color.White
        Me.lbMe.Location = New System.Drawing.Point(18, 12)
        Me.lbMe.Name = "lbMe"
        Me.lbMe.Size = New System.Drawing.Size(144, 17)
        Me.lbMe.TabIndex = 157
        Me.lbMe.Text = "Energy dependent dust"
        Me.lbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'result_Pmax
        '
        Me.result_Pmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.result_Pmax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.result_Pmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.result_Pmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.result_Pmax.ForeColor = System.Drawing.Color.Black
        Me.result_Pmax.Location = New System.Drawing.Point(330, 107)
        Me.result_Pmax.Name = "result_Pmax"
        Me.result_Pmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.result_Pmax.Size = New System.Drawing.Size(83, 23)
        Me.result_Pmax.TabIndex = 197
        Me.result_Pmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnl_gas2
        '
        Me.pnl_gas2.BackColor = System.Drawing.Color.White
        Me.pnl_gas2.Controls.Add(Me.pnl_gas2F)
        Me.pnl_gas2.Location = New System.Drawing.Point(132, 370)
        Me.pnl_gas2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnl_gas2.Name = "pnl_gas2"
        Me.pnl_gas2.Padding = New System.Windows.Forms.Padding(1)
        Me.pnl_gas2.Size = New System.Drawing.Size(545, 147)
        Me.pnl_gas2.TabIndex = 193
        '
        'pnl_gas2F
        '
        Me.pnl_gas2F.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.pnl_gas2F.Controls.Add(Me.Txt_IEE)
        Me.pnl_gas2F.Controls.Add(Me.LbIE)
        Me.pnl_gas2F.Controls.Add(Me.Txt_IEL)
        Me.pnl_gas2F.Controls.Add(Me.Txt_IEH)
        Me.pnl_gas2F.Controls.Add(Me.LbKmax)
        Me.pnl_gas2F.Controls.Add(Me.result_Kmax)
        Me.pnl_gas2F.Controls.Add(Me.Txt_KL)
        Me.pnl_gas2F.Controls.Add(Me.Txt_KH)
        Me.pnl_gas2F.Controls.Add(Me.LbPmax)
        Me.pnl_gas2F.Controls.Add(Me.result_Pmax)
        Me.pnl_gas2F.Controls.Add(Me.LbE)
        Me.pnl_gas2F.Controls.Add(Me.Txt_PL)
        Me.pnl_gas2F.Controls.Add(Me.Txt_PH)
        Me.pnl_gas2F.Controls.Add(Me.LbH)
        Me.pnl_gas2F.Controls.Add(Me.LbL)
        Me.pnl_gas2F.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_gas2F.Location = New System.Drawing.Point(1, 1)
        Me.pnl_gas2F.Name = "pnl_gas2F"
        Me.pnl_gas2F.Size = New System.Drawing.Size(543, 145)
        Me.pnl_gas2F.TabIndex = 0
        '
        'Txt_IEE
        '
        Me.Txt_IEE.AcceptsReturn = True
        Me.Txt_IEE.BackColor = System.Drawing.Color.White
        Me.Txt_IEE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_IEE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IEE.ForeColor = System.Drawing.Color.Black
        Me.Txt_IEE.Location = New System.Drawing.Point(220, 108)
        Me.Txt_IEE.MaxLength = 0
        Me.Txt_IEE.Name = "Txt_IEE"
        Me.Txt_IEE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IEE.Size = New System.Drawing.Size(83, 23)
        Me.Txt_IEE.TabIndex = 207
        Me.Txt_IEE.Text = "10000"
        Me.Txt_IEE.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbIE
        '
        Me.LbIE.BackColor = System.Drawing.Color.Transparent
        Me.LbIE.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbIE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIE.ForeColor = System.Drawing.Color.Black
        Me.LbIE.Location = New System.Drawing.Point(220, 11)
        Me.LbIE.Name = "LbIE"
        Me.LbIE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbIE.Size = New System.Drawing.Size(83, 23)
        Me.LbIE.TabIndex = 206
        Me.LbIE.Text = "[ J ]"
        Me.LbIE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_IEL
        '
        Me.Txt_IEL.AcceptsReturn = True
        Me.Txt_IEL.BackColor = System.Drawing.Color.White
        Me.Txt_IEL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_IEL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IEL.ForeColor = System.Drawing.Color.Black
        Me.Txt_IEL.Location = New System.Drawing.Point(220, 37)
        Me.Txt_IEL.MaxLength = 0
        Me.Txt_IEL.Name = "Txt_IEL"
        Me.Txt_IEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IEL.Size = New System.Drawing.Size(83, 23)
        Me.Txt_IEL.TabIndex = 203
        Me.Txt_IEL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_IEH
        '
        Me.Txt_IEH.AcceptsReturn = True
        Me.Txt_IEH.BackColor = System.Drawing.Color.White
        Me.Txt_IEH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_IEH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_IEH.ForeColor = System.Drawing.Color.Black
        Me.Txt_IEH.Location = New System.Drawing.Point(220, 72)
        Me.Txt_IEH.MaxLength = 0
        Me.Txt_IEH.Name = "Txt_IEH"
        Me.Txt_IEH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_IEH.Size = New System.Drawing.Size(83, 23)
        Me.Txt_IEH.TabIndex = 204
        Me.Txt_IEH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbKmax
        '
        Me.LbKmax.BackColor = System.Drawing.Color.Transparent
        Me.LbKmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbKmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbKmax.ForeColor = System.Drawing.Color.Black
        Me.LbKmax.Location = New System.Drawing.Point(421, 11)
        Me.LbKmax.Name = "LbKmax"
        Me.LbKmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbKmax.Size = New System.Drawing.Size(120, 23)
        Me.LbKmax.TabIndex = 202
        Me.LbKmax.Text = "Kmax [m.bar/s]"
        Me.LbKmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'result_Kmax
        '
        Me.result_Kmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(199, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.result_Kmax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.result_Kmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.result_Kmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.result_Kmax.ForeColor = System.Drawing.Color.Black
        Me.result_Kmax.Location = New System.Drawing.Point(440, 107)
        Me.result_Kmax.Name = "result_Kmax"
        Me.result_Kmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.result_Kmax.Size = New System.Drawing.Size(83, 23)
        Me.result_Kmax.TabIndex = 201
        Me.result_Kmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_KL
        '
        Me.Txt_KL.AcceptsReturn = True
        Me.Txt_KL.BackColor = System.Drawing.Color.White
        Me.Txt_KL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_KL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_KL.ForeColor = System.Drawing.Color.Black
        Me.Txt_KL.Location = New System.Drawing.Point(440, 37)
        Me.Txt_KL.MaxLength = 0
        Me.Txt_KL.Name = "Txt_KL"
        Me.Txt_KL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_KL.Size = New System.Drawing.Size(83, 23)
        Me.Txt_KL.TabIndex = 199
        Me.Txt_KL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_KH
        '
        Me.Txt_KH.AcceptsReturn = True
        Me.Txt_KH.BackColor = System.Drawing.Color.White
        Me.Txt_KH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_KH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_KH.ForeColor = System.Drawing.Color.Black
        Me.Txt_KH.Location = New System.Drawing.Point(440, 72)
        Me.Txt_KH.MaxLength = 0
        Me.Txt_KH.Name = "Txt_KH"
        Me.Txt_KH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_KH.Size = New System.Drawing.Size(83, 23)
        Me.Txt_KH.TabIndex = 200
        Me.Txt_KH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbPmax
        '
        Me.LbPmax.BackColor = System.Drawing.Color.Transparent
        Me.LbPmax.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPmax.ForeColor = System.Drawing.Color.Black
        Me.LbPmax.Location = New System.Drawing.Point(330, 11)
        Me.LbPmax.Name = "LbPmax"
        Me.LbPmax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPmax.Size = New System.Drawing.Size(83, 23)
        Me.LbPmax.TabIndex = 198
        Me.LbPmax.Text = "Pmax [bar]"
        Me.LbPmax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_PL
        '
        Me.Txt_PL.AcceptsReturn = True
        Me.Txt_PL.BackColor = System.Drawing.Color.White
        Me.Txt_PL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_PL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PL.ForeColor = System.Drawing.Color.Black
        Me.Txt_PL.Location = New System.Drawing.Point(330, 37)
        Me.Txt_PL.MaxLength = 0
        Me.Txt_PL.Name = "Txt_PL"
        Me.Txt_PL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_PL.Size = New System.Drawing.Size(83, 23)
        Me.Txt_PL.TabIndex = 6
        Me.Txt_PL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_PH
        '
        Me.Txt_PH.AcceptsReturn = True
        Me.Txt_PH.BackColor = System.Drawing.Color.White
        Me.Txt_PH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_PH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_PH.ForeColor = System.Drawing.Color.Black
        Me.Txt_PH.Location = New System.Drawing.Point(330, 72)
        Me.Txt_PH.MaxLength = 0
        Me.Txt_PH.Name = "Txt_PH"
        Me.Txt_PH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_PH.Size = New System.Drawing.Size(83, 23)
        Me.Txt_PH.TabIndex = 8
        Me.Txt_PH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbH
        '
        Me.LbH.BackColor = System.Drawing.Color.Transparent
        Me.LbH.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbH.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbH.ForeColor = System.Drawing.Color.Black
        Me.LbH.Location = New System.Drawing.Point(2, 73)
        Me.LbH.Name = "LbH"
        Me.LbH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbH.Size = New System.Drawing.Size(200, 23)
        Me.LbH.TabIndex = 42
        Me.LbH.Text = "IE  maximum, measured"
        Me.LbH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbL
        '
        Me.LbL.BackColor = System.Drawing.Color.Transparent
        Me.LbL.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbL.ForeColor = System.Drawing.Color.Black
        Me.LbL.Location = New System.Drawing.Point(2, 38)
        Me.LbL.Name = "LbL"
        Me.LbL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbL.Size = New System.Drawing.Size(200, 23)
        Me.LbL.TabIndex = 46
        Me.LbL.Text = "IE  minimum, measured"
        Me.LbL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'E_ESTIM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(796, 534)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.Pic_Energy_dependent)
        Me.Controls.Add(Me.pnl_gas2)
        Me.Controls.Add(Me.pnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(15, 88)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "E_ESTIM"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.Pic_Energy_dependent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMe.ResumeLayout(False)
        Me.pnlMe.PerformLayout()
        Me.pnl_gas2.ResumeLayout(False)
        Me.pnl_gas2F.ResumeLayout(False)
        Me.pnl_gas2F.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
	Friend WithEvents pnlMe As System.Windows.Forms.Panel
	Friend WithEvents lbMe As System.Windows.Forms.Label
    Public WithEvents cmdCalculate As System.Windows.Forms.Button
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents pnl_gas2 As System.Windows.Forms.Panel
    Friend WithEvents pnl_gas2F As System.Windows.Forms.Panel
    Public WithEvents Txt_PL As System.Windows.Forms.TextBox
    Public WithEvents Txt_PH As System.Windows.Forms.TextBox
    Public WithEvents LbH As System.Windows.Forms.Label
    Public WithEvents LbL As System.Windows.Forms.Label
    Public WithEvents result_Pmax As System.Windows.Forms.Label
    Public WithEvents LbPmax As System.Windows.Forms.Label
    Public WithEvents Txt_IEE As System.Windows.Forms.TextBox
    Public WithEvents LbIE As System.Windows.Forms.Label
    Public WithEvents Txt_IEL As System.Windows.Forms.TextBox
    Public WithEvents Txt_IEH As System.Windows.Forms.TextBox
    Public WithEvents LbKmax As System.Windows.Forms.Label
    Public WithEvents result_Kmax As System.Windows.Forms.Label
    Public WithEvents Txt_KL As System.Windows.Forms.TextBox
    Public WithEvents Txt_KH As System.Windows.Forms.TextBox
#End Region
End Class
