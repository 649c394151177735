<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_NXS1m3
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
	Public WithEvents CmdDefault As System.Windows.Forms.Button
	Friend WithEvents PnlSettings1 As System.Windows.Forms.Panel
	Friend WithEvents PnlTiming1 As System.Windows.Forms.Panel
	Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Friend WithEvents LbMe As System.Windows.Forms.Label
	Public WithEvents PnlCmd As System.Windows.Forms.Panel
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Public WithEvents LbCorrTu As System.Windows.Forms.Label
    Public WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents ChkPex_Tu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPex_Pu As System.Windows.Forms.CheckBox
    Friend WithEvents ChkdPdt_Pu As System.Windows.Forms.CheckBox
    Public WithEvents LbCorrPu As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_NXS1m3))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdDefault = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdOK = New System.Windows.Forms.Button
        Me.PnlSettings1 = New System.Windows.Forms.Panel
        Me.PnlTiming1 = New System.Windows.Forms.Panel
        Me.LbCorrPu = New System.Windows.Forms.Label
        Me.ChkdPdt_Pu = New System.Windows.Forms.CheckBox
        Me.ChkPex_Pu = New System.Windows.Forms.CheckBox
        Me.LbCorrTu = New System.Windows.Forms.Label
        Me.ChkPex_Tu = New System.Windows.Forms.CheckBox
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.PnlSettings1.SuspendLayout()
        Me.PnlTiming1.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdDefault
        '
        Me.CmdDefault.BackColor = System.Drawing.Color.Transparent
        Me.CmdDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDefault.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDefault.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdDefault.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDefault.Image = CType(resources.GetObject("CmdDefault.Image"), System.Drawing.Image)
        Me.CmdDefault.Location = New System.Drawing.Point(8, 126)
        Me.CmdDefault.Name = "CmdDefault"
        Me.CmdDefault.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefault.TabIndex = 1
        Me.CmdDefault.TabStop = False
        Me.CmdDefault.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdDefault, " default settings  ")
        Me.CmdDefault.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(392, 4)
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
        Me.CmdOK.Location = New System.Drawing.Point(8, 30)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(42, 42)
        Me.CmdOK.TabIndex = 0
        Me.CmdOK.TabStop = False
        Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOK, " save settings and exit   ")
        Me.CmdOK.UseVisualStyleBackColor = False
        '
        'PnlSettings1
        '
        Me.PnlSettings1.BackColor = System.Drawing.Color.White
        Me.PnlSettings1.Controls.Add(Me.PnlTiming1)
        Me.PnlSettings1.Location = New System.Drawing.Point(12, 50)
        Me.PnlSettings1.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlSettings1.Name = "PnlSettings1"
        Me.PnlSettings1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSettings1.Size = New System.Drawing.Size(360, 158)
        Me.PnlSettings1.TabIndex = 0
        '
        'PnlTiming1
        '
        Me.PnlTiming1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlTiming1.Controls.Add(Me.LbCorrPu)
        Me.PnlTiming1.Controls.Add(Me.ChkdPdt_Pu)
        Me.PnlTiming1.Controls.Add(Me.ChkPex_Pu)
        Me.PnlTiming1.Controls.Add(Me.LbCorrTu)
        Me.PnlTiming1.Controls.Add(Me.ChkPex_Tu)
        Me.PnlTiming1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTiming1.Location = New System.Drawing.Point(1, 1)
        Me.PnlTiming1.Name = "PnlTiming1"
        Me.PnlTiming1.Size = New System.Drawing.Size(358, 156)
        Me.PnlTiming1.TabIndex = 0
        '
        'LbCorrPu
        '
        Me.LbCorrPu.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCorrPu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCorrPu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrPu.ForeColor = System.Drawing.Color.Black
        Me.LbCorrPu.Location = New System.Drawing.Point(0, 60)
        Me.LbCorrPu.Name = "LbCorrPu"
        Me.LbCorrPu.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbCorrPu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCorrPu.Size = New System.Drawing.Size(358, 20)
        Me.LbCorrPu.TabIndex = 200
        Me.LbCorrPu.Text = "ambient pressure  'Pu'"
        Me.LbCorrPu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkdPdt_Pu
        '
        Me.ChkdPdt_Pu.AutoEllipsis = True
        Me.ChkdPdt_Pu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkdPdt_Pu.Location = New System.Drawing.Point(27, 120)
        Me.ChkdPdt_Pu.Name = "ChkdPdt_Pu"
        Me.ChkdPdt_Pu.Size = New System.Drawing.Size(328, 25)
        Me.ChkdPdt_Pu.TabIndex = 2
        Me.ChkdPdt_Pu.Text = "  dP/dt:  correction for influence of  'Pu'"
        Me.ChkdPdt_Pu.UseVisualStyleBackColor = True
        '
        'ChkPex_Pu
        '
        Me.ChkPex_Pu.AutoEllipsis = True
        Me.ChkPex_Pu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPex_Pu.Location = New System.Drawing.Point(27, 90)
        Me.ChkPex_Pu.Name = "ChkPex_Pu"
        Me.ChkPex_Pu.Size = New System.Drawing.Size(328, 25)
        Me.ChkPex_Pu.TabIndex = 1
        Me.ChkPex_Pu.Text = "  Pex:     correction for influence of  'Pu'"
        Me.ChkPex_Pu.UseVisualStyleBackColor = True
        '
        'LbCorrTu
        '
        Me.LbCorrTu.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCorrTu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCorrTu.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCorrTu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCorrTu.ForeColor = System.Drawing.Color.Black
        Me.LbCorrTu.Location = New System.Drawing.Point(0, 0)
        Me.LbCorrTu.Name = "LbCorrTu"
        Me.LbCorrTu.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbCorrTu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCorrTu.Size = New System.Drawing.Size(358, 20)
        Me.LbCorrTu.TabIndex = 27
        Me.LbCorrTu.Text = "vessel temperature  'Tu'"
        Me.LbCorrTu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkPex_Tu
        '
        Me.ChkPex_Tu.AutoEllipsis = True
        Me.ChkPex_Tu.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPex_Tu.Location = New System.Drawing.Point(27, 30)
        Me.ChkPex_Tu.Name = "ChkPex_Tu"
        Me.ChkPex_Tu.Size = New System.Drawing.Size(328, 25)
        Me.ChkPex_Tu.TabIndex = 0
        Me.ChkPex_Tu.Text = "  Pex:     correction for influence of  'Tu'"
        Me.ChkPex_Tu.UseVisualStyleBackColor = True
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(444, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(121, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Test settings  (1m3)"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdOK)
        Me.PnlCmd.Controls.Add(Me.CmdDefault)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(386, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 180)
        Me.PnlCmd.TabIndex = 1
        '
        'K_NXS1m3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(444, 220)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.PnlSettings1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 178)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_NXS1m3"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlSettings1.ResumeLayout(False)
        Me.PnlTiming1.ResumeLayout(False)
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
