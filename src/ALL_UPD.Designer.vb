Partial Class ALL_UPD
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Opt_Internet As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Drive As System.Windows.Forms.RadioButton
    Friend WithEvents Lb_Internet As System.Windows.Forms.Label
    Friend WithEvents Lb_Drive As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents Lb_Info As System.Windows.Forms.Label
    Public WithEvents CmdCancel As System.Windows.Forms.Button
    Public WithEvents CmdStart As System.Windows.Forms.Button
    Public WithEvents CmdDrive As System.Windows.Forms.Button
	Public WithEvents Timer_Update As System.Windows.Forms.Timer
	'Note: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(ALL_UPD))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.CmdCancel = New System.Windows.Forms.Button
        Me.CmdStart = New System.Windows.Forms.Button
        Me.CmdDrive = New System.Windows.Forms.Button
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.Opt_Internet = New System.Windows.Forms.RadioButton
        Me.Opt_Drive = New System.Windows.Forms.RadioButton
        Me.Lb_Internet = New System.Windows.Forms.Label
        Me.Lb_Drive = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.Lb_Info = New System.Windows.Forms.Label
        Me.Timer_Update = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMe.SuspendLayout()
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
        Me.CmdExit.Image = CType(resources.GetObject("CmdExit.Image"), System.Drawing.Image)
        Me.CmdExit.Location = New System.Drawing.Point(438, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 154
        Me.CmdExit.TabStop = False
        Me.CmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'CmdCancel
        '
        Me.CmdCancel.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCancel.Image = CType(resources.GetObject("CmdCancel.Image"), System.Drawing.Image)
        Me.CmdCancel.Location = New System.Drawing.Point(430, 69)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCancel.Size = New System.Drawing.Size(42, 42)
        Me.CmdCancel.TabIndex = 172
        Me.CmdCancel.TabStop = False
        Me.CmdCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdCancel.UseVisualStyleBackColor = False
        '
        'CmdStart
        '
        Me.CmdStart.BackColor = System.Drawing.Color.Transparent
        Me.CmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStart.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdStart.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStart.Image = CType(resources.GetObject("CmdStart.Image"), System.Drawing.Image)
        Me.CmdStart.Location = New System.Drawing.Point(430, 69)
        Me.CmdStart.Name = "CmdStart"
        Me.CmdStart.Size = New System.Drawing.Size(42, 42)
        Me.CmdStart.TabIndex = 173
        Me.CmdStart.TabStop = False
        Me.CmdStart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdStart.UseVisualStyleBackColor = False
        Me.CmdStart.Visible = False
        '
        'CmdDrive
        '
        Me.CmdDrive.BackColor = System.Drawing.Color.Transparent
        Me.CmdDrive.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDrive.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDrive.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdDrive.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdDrive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDrive.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDrive.Image = CType(resources.GetObject("CmdDrive.Image"), System.Drawing.Image)
        Me.CmdDrive.Location = New System.Drawing.Point(378, 69)
        Me.CmdDrive.Name = "CmdDrive"
        Me.CmdDrive.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDrive.Size = New System.Drawing.Size(42, 42)
        Me.CmdDrive.TabIndex = 174
        Me.CmdDrive.UseVisualStyleBackColor = False
        '
        'Opt_Internet
        '
        Me.Opt_Internet.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Opt_Internet.Checked = True
        Me.Opt_Internet.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Internet.Location = New System.Drawing.Point(27, 57)
        Me.Opt_Internet.Name = "Opt_Internet"
        Me.Opt_Internet.Size = New System.Drawing.Size(110, 26)
        Me.Opt_Internet.TabIndex = 39
        Me.Opt_Internet.TabStop = True
        Me.Opt_Internet.Text = "Internet:"
        Me.Opt_Internet.UseVisualStyleBackColor = False
        '
        'Opt_Drive
        '
        Me.Opt_Drive.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.Opt_Drive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opt_Drive.Location = New System.Drawing.Point(27, 85)
        Me.Opt_Drive.Name = "Opt_Drive"
        Me.Opt_Drive.Size = New System.Drawing.Size(110, 26)
        Me.Opt_Drive.TabIndex = 40
        Me.Opt_Drive.Text = "Drive:"
        Me.Opt_Drive.UseVisualStyleBackColor = False
        '
        'Lb_Internet
        '
        Me.Lb_Internet.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lb_Internet.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Internet.Location = New System.Drawing.Point(137, 57)
        Me.Lb_Internet.Name = "Lb_Internet"
        Me.Lb_Internet.Size = New System.Drawing.Size(221, 26)
        Me.Lb_Internet.TabIndex = 41
        Me.Lb_Internet.Text = "updates.example"
        Me.Lb_Internet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb_Drive
        '
        Me.Lb_Drive.AutoEllipsis = True
        Me.Lb_Drive.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Lb_Drive.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Drive.Location = New System.Drawing.Point(137, 85)
        Me.Lb_Drive.Name = "Lb_Drive"
        Me.Lb_Drive.Size = New System.Drawing.Size(221, 26)
        Me.Lb_Drive.TabIndex = 42
        Me.Lb_Drive.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(490, 40)
        Me.PnlMe.TabIndex = 167
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(51, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Update"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_Info
        '
        Me.Lb_Info.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Info.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Info.Location = New System.Drawing.Point(27, 116)
        Me.Lb_Info.Name = "Lb_Info"
        Me.Lb_Info.Size = New System.Drawing.Size(331, 24)
        Me.Lb_Info.TabIndex = 171
        Me.Lb_Info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_Info.Visible = False
        '
        'Timer_Update
        '
        Me.Timer_Update.Interval = 50
        '
        'ALL_UPD
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(490, 154)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdDrive)
        Me.Controls.Add(Me.CmdStart)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.Lb_Drive)
        Me.Controls.Add(Me.Opt_Drive)
        Me.Controls.Add(Me.Lb_Internet)
        Me.Controls.Add(Me.Opt_Internet)
        Me.Controls.Add(Me.Lb_Info)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(104, 190)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ALL_UPD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
#End Region 

End Class
