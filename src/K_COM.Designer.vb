<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_COM
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_COM))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComIcon = New System.Windows.Forms.PictureBox
        Me.Cmd_reset = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.Lb1_2 = New System.Windows.Forms.Label
        Me.Lb_failures = New System.Windows.Forms.Label
        Me.Lb1_0 = New System.Windows.Forms.Label
        Me.Lb1_1 = New System.Windows.Forms.Label
        Me.Lb_should = New System.Windows.Forms.Label
        Me.Lb_is = New System.Windows.Forms.Label
        Me.Lb_wfail = New System.Windows.Forms.Label
        Me.Lb1_9 = New System.Windows.Forms.Label
        Me.Lb_write = New System.Windows.Forms.Label
        Me.Lb1_13 = New System.Windows.Forms.Label
        Me.Line2 = New System.Windows.Forms.Label
        Me.Lb_rfail = New System.Windows.Forms.Label
        Me.Lb1_8 = New System.Windows.Forms.Label
        Me.Lb_read = New System.Windows.Forms.Label
        Me.Lb1_12 = New System.Windows.Forms.Label
        Me.Line3 = New System.Windows.Forms.Label
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.PnlResult = New System.Windows.Forms.Panel
        Me.PnlResult1 = New System.Windows.Forms.Panel
        Me.Lbti = New System.Windows.Forms.Label
        Me.LbTimeout = New System.Windows.Forms.Label
        Me.PnlWrite = New System.Windows.Forms.Panel
        Me.PnlWrite1 = New System.Windows.Forms.Panel
        Me.PnlRead = New System.Windows.Forms.Panel
        Me.PnlRead1 = New System.Windows.Forms.Panel
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlResult.SuspendLayout()
        Me.PnlResult1.SuspendLayout()
        Me.PnlWrite.SuspendLayout()
        Me.PnlWrite1.SuspendLayout()
        Me.PnlRead.SuspendLayout()
        Me.PnlRead1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComIcon
        '
        Me.ComIcon.BackColor = System.Drawing.Color.Transparent
        Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
        Me.ComIcon.Location = New System.Drawing.Point(10, 95)
        Me.ComIcon.Name = "ComIcon"
        Me.ComIcon.Size = New System.Drawing.Size(38, 15)
        Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ComIcon.TabIndex = 65
        Me.ComIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
        Me.ComIcon.Visible = False
        '
        'Cmd_reset
        '
        Me.Cmd_reset.BackColor = System.Drawing.Color.Transparent
        Me.Cmd_reset.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_reset.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_reset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Cmd_reset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Cmd_reset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_reset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cmd_reset.Image = CType(resources.GetObject("Cmd_reset.Image"), System.Drawing.Image)
        Me.Cmd_reset.Location = New System.Drawing.Point(8, 126)
        Me.Cmd_reset.Name = "Cmd_reset"
        Me.Cmd_reset.Size = New System.Drawing.Size(42, 42)
        Me.Cmd_reset.TabIndex = 0
        Me.Cmd_reset.TabStop = False
        Me.Cmd_reset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Cmd_reset, " reset counters ")
        Me.Cmd_reset.UseVisualStyleBackColor = False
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
        Me.CmdExit.TabIndex = 158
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
        'Lb1_2
        '
        Me.Lb1_2.AutoEllipsis = True
        Me.Lb1_2.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_2.ForeColor = System.Drawing.Color.Black
        Me.Lb1_2.Location = New System.Drawing.Point(199, 12)
        Me.Lb1_2.Name = "Lb1_2"
        Me.Lb1_2.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_2.TabIndex = 31
        Me.Lb1_2.Text = "failures"
        '
        'Lb_failures
        '
        Me.Lb_failures.BackColor = System.Drawing.Color.Transparent
        Me.Lb_failures.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_failures.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_failures.ForeColor = System.Drawing.Color.Black
        Me.Lb_failures.Location = New System.Drawing.Point(268, 12)
        Me.Lb_failures.Name = "Lb_failures"
        Me.Lb_failures.Size = New System.Drawing.Size(73, 17)
        Me.Lb_failures.TabIndex = 30
        Me.Lb_failures.Text = "0"
        Me.Lb_failures.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lb1_0
        '
        Me.Lb1_0.AutoEllipsis = True
        Me.Lb1_0.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_0.ForeColor = System.Drawing.Color.Black
        Me.Lb1_0.Location = New System.Drawing.Point(11, 12)
        Me.Lb1_0.Name = "Lb1_0"
        Me.Lb1_0.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_0.TabIndex = 29
        Me.Lb1_0.Text = "is"
        '
        'Lb1_1
        '
        Me.Lb1_1.AutoEllipsis = True
        Me.Lb1_1.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_1.ForeColor = System.Drawing.Color.Black
        Me.Lb1_1.Location = New System.Drawing.Point(11, 30)
        Me.Lb1_1.Name = "Lb1_1"
        Me.Lb1_1.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_1.TabIndex = 28
        Me.Lb1_1.Text = "should be"
        '
        'Lb_should
        '
        Me.Lb_should.BackColor = System.Drawing.Color.Transparent
        Me.Lb_should.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_should.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_should.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lb_should.Location = New System.Drawing.Point(80, 30)
        Me.Lb_should.Name = "Lb_should"
        Me.Lb_should.Size = New System.Drawing.Size(73, 17)
        Me.Lb_should.TabIndex = 27
        Me.Lb_should.Text = "0"
        Me.Lb_should.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lb_should.Visible = False
        '
        'Lb_is
        '
        Me.Lb_is.BackColor = System.Drawing.Color.Transparent
        Me.Lb_is.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_is.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_is.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lb_is.Location = New System.Drawing.Point(80, 12)
        Me.Lb_is.Name = "Lb_is"
        Me.Lb_is.Size = New System.Drawing.Size(73, 17)
        Me.Lb_is.TabIndex = 26
        Me.Lb_is.Text = "0"
        Me.Lb_is.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Lb_is.Visible = False
        '
        'Lb_wfail
        '
        Me.Lb_wfail.BackColor = System.Drawing.Color.Transparent
        Me.Lb_wfail.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_wfail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_wfail.ForeColor = System.Drawing.Color.Black
        Me.Lb_wfail.Location = New System.Drawing.Point(80, 44)
        Me.Lb_wfail.Name = "Lb_wfail"
        Me.Lb_wfail.Size = New System.Drawing.Size(73, 17)
        Me.Lb_wfail.TabIndex = 12
        Me.Lb_wfail.Text = "0"
        Me.Lb_wfail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lb1_9
        '
        Me.Lb1_9.AutoEllipsis = True
        Me.Lb1_9.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_9.ForeColor = System.Drawing.Color.Black
        Me.Lb1_9.Location = New System.Drawing.Point(11, 44)
        Me.Lb1_9.Name = "Lb1_9"
        Me.Lb1_9.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_9.TabIndex = 11
        Me.Lb1_9.Text = "repeated"
        '
        'Lb_write
        '
        Me.Lb_write.BackColor = System.Drawing.Color.Transparent
        Me.Lb_write.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_write.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_write.ForeColor = System.Drawing.Color.Black
        Me.Lb_write.Location = New System.Drawing.Point(80, 12)
        Me.Lb_write.Name = "Lb_write"
        Me.Lb_write.Size = New System.Drawing.Size(73, 17)
        Me.Lb_write.TabIndex = 10
        Me.Lb_write.Text = "0"
        Me.Lb_write.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lb1_13
        '
        Me.Lb1_13.AutoEllipsis = True
        Me.Lb1_13.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_13.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_13.ForeColor = System.Drawing.Color.Black
        Me.Lb1_13.Location = New System.Drawing.Point(11, 12)
        Me.Lb1_13.Name = "Lb1_13"
        Me.Lb1_13.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_13.TabIndex = 9
        Me.Lb1_13.Text = "Write:"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line2.Location = New System.Drawing.Point(11, 36)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(140, 1)
        Me.Line2.TabIndex = 13
        '
        'Lb_rfail
        '
        Me.Lb_rfail.BackColor = System.Drawing.Color.Transparent
        Me.Lb_rfail.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_rfail.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_rfail.ForeColor = System.Drawing.Color.Black
        Me.Lb_rfail.Location = New System.Drawing.Point(80, 44)
        Me.Lb_rfail.Name = "Lb_rfail"
        Me.Lb_rfail.Size = New System.Drawing.Size(73, 17)
        Me.Lb_rfail.TabIndex = 24
        Me.Lb_rfail.Text = "0"
        Me.Lb_rfail.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lb1_8
        '
        Me.Lb1_8.AutoEllipsis = True
        Me.Lb1_8.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_8.ForeColor = System.Drawing.Color.Black
        Me.Lb1_8.Location = New System.Drawing.Point(11, 44)
        Me.Lb1_8.Name = "Lb1_8"
        Me.Lb1_8.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_8.TabIndex = 23
        Me.Lb1_8.Text = "repeated"
        '
        'Lb_read
        '
        Me.Lb_read.BackColor = System.Drawing.Color.Transparent
        Me.Lb_read.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_read.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_read.ForeColor = System.Drawing.Color.Black
        Me.Lb_read.Location = New System.Drawing.Point(80, 12)
        Me.Lb_read.Name = "Lb_read"
        Me.Lb_read.Size = New System.Drawing.Size(73, 17)
        Me.Lb_read.TabIndex = 22
        Me.Lb_read.Text = "0"
        Me.Lb_read.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Lb1_12
        '
        Me.Lb1_12.AutoEllipsis = True
        Me.Lb1_12.BackColor = System.Drawing.Color.Transparent
        Me.Lb1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1_12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb1_12.ForeColor = System.Drawing.Color.Black
        Me.Lb1_12.Location = New System.Drawing.Point(11, 12)
        Me.Lb1_12.Name = "Lb1_12"
        Me.Lb1_12.Size = New System.Drawing.Size(63, 17)
        Me.Lb1_12.TabIndex = 21
        Me.Lb1_12.Text = "Read:"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line3.Location = New System.Drawing.Point(11, 36)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(140, 1)
        Me.Line3.TabIndex = 25
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(324, 34)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 32
        Me.Trigger.Visible = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(444, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(107, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Check:   Interface"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.ComIcon)
        Me.PnlCmd.Controls.Add(Me.Cmd_reset)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(386, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(58, 182)
        Me.PnlCmd.TabIndex = 182
        Me.PnlCmd.TabStop = True
        '
        'PnlResult
        '
        Me.PnlResult.BackColor = System.Drawing.Color.White
        Me.PnlResult.Controls.Add(Me.PnlResult1)
        Me.PnlResult.Location = New System.Drawing.Point(12, 150)
        Me.PnlResult.Name = "PnlResult"
        Me.PnlResult.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlResult.Size = New System.Drawing.Size(357, 58)
        Me.PnlResult.TabIndex = 183
        '
        'PnlResult1
        '
        Me.PnlResult1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlResult1.Controls.Add(Me.Lbti)
        Me.PnlResult1.Controls.Add(Me.LbTimeout)
        Me.PnlResult1.Controls.Add(Me.Lb1_2)
        Me.PnlResult1.Controls.Add(Me.Lb_is)
        Me.PnlResult1.Controls.Add(Me.Lb_failures)
        Me.PnlResult1.Controls.Add(Me.Lb_should)
        Me.PnlResult1.Controls.Add(Me.Lb1_0)
        Me.PnlResult1.Controls.Add(Me.Lb1_1)
        Me.PnlResult1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlResult1.Location = New System.Drawing.Point(1, 1)
        Me.PnlResult1.Name = "PnlResult1"
        Me.PnlResult1.Size = New System.Drawing.Size(355, 56)
        Me.PnlResult1.TabIndex = 173
        '
        'Lbti
        '
        Me.Lbti.AutoEllipsis = True
        Me.Lbti.BackColor = System.Drawing.Color.Transparent
        Me.Lbti.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbti.ForeColor = System.Drawing.Color.Black
        Me.Lbti.Location = New System.Drawing.Point(199, 30)
        Me.Lbti.Name = "Lbti"
        Me.Lbti.Size = New System.Drawing.Size(63, 17)
        Me.Lbti.TabIndex = 33
        Me.Lbti.Text = "timeout"
        '
        'LbTimeout
        '
        Me.LbTimeout.BackColor = System.Drawing.Color.Transparent
        Me.LbTimeout.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTimeout.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTimeout.ForeColor = System.Drawing.Color.Black
        Me.LbTimeout.Location = New System.Drawing.Point(268, 30)
        Me.LbTimeout.Name = "LbTimeout"
        Me.LbTimeout.Size = New System.Drawing.Size(73, 17)
        Me.LbTimeout.TabIndex = 32
        Me.LbTimeout.Text = "0"
        Me.LbTimeout.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PnlWrite
        '
        Me.PnlWrite.BackColor = System.Drawing.Color.White
        Me.PnlWrite.Controls.Add(Me.PnlWrite1)
        Me.PnlWrite.Location = New System.Drawing.Point(12, 60)
        Me.PnlWrite.Name = "PnlWrite"
        Me.PnlWrite.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlWrite.Size = New System.Drawing.Size(169, 74)
        Me.PnlWrite.TabIndex = 184
        '
        'PnlWrite1
        '
        Me.PnlWrite1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlWrite1.Controls.Add(Me.Lb_wfail)
        Me.PnlWrite1.Controls.Add(Me.Lb1_13)
        Me.PnlWrite1.Controls.Add(Me.Lb1_9)
        Me.PnlWrite1.Controls.Add(Me.Line2)
        Me.PnlWrite1.Controls.Add(Me.Lb_write)
        Me.PnlWrite1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlWrite1.Location = New System.Drawing.Point(1, 1)
        Me.PnlWrite1.Name = "PnlWrite1"
        Me.PnlWrite1.Size = New System.Drawing.Size(167, 72)
        Me.PnlWrite1.TabIndex = 173
        '
        'PnlRead
        '
        Me.PnlRead.BackColor = System.Drawing.Color.White
        Me.PnlRead.Controls.Add(Me.PnlRead1)
        Me.PnlRead.Location = New System.Drawing.Point(200, 60)
        Me.PnlRead.Name = "PnlRead"
        Me.PnlRead.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlRead.Size = New System.Drawing.Size(169, 74)
        Me.PnlRead.TabIndex = 185
        '
        'PnlRead1
        '
        Me.PnlRead1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlRead1.Controls.Add(Me.Lb_rfail)
        Me.PnlRead1.Controls.Add(Me.Lb1_12)
        Me.PnlRead1.Controls.Add(Me.Lb1_8)
        Me.PnlRead1.Controls.Add(Me.Line3)
        Me.PnlRead1.Controls.Add(Me.Lb_read)
        Me.PnlRead1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlRead1.Location = New System.Drawing.Point(1, 1)
        Me.PnlRead1.Name = "PnlRead1"
        Me.PnlRead1.Size = New System.Drawing.Size(167, 72)
        Me.PnlRead1.TabIndex = 173
        '
        'K_COM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(444, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlRead)
        Me.Controls.Add(Me.PnlWrite)
        Me.Controls.Add(Me.PnlResult)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.Trigger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(114, 189)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_COM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlCmd.PerformLayout()
        Me.PnlResult.ResumeLayout(False)
        Me.PnlResult1.ResumeLayout(False)
        Me.PnlWrite.ResumeLayout(False)
        Me.PnlWrite1.ResumeLayout(False)
        Me.PnlRead.ResumeLayout(False)
        Me.PnlRead1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Line2 As System.Windows.Forms.Label
    Public WithEvents Line3 As System.Windows.Forms.Label
    Public WithEvents Trigger As System.Windows.Forms.Label
    Public WithEvents Lb1_2 As System.Windows.Forms.Label
    Public WithEvents Lb_failures As System.Windows.Forms.Label
    Public WithEvents Lb1_0 As System.Windows.Forms.Label
    Public WithEvents Lb1_1 As System.Windows.Forms.Label
    Public WithEvents Lb_should As System.Windows.Forms.Label
    Public WithEvents Lb_is As System.Windows.Forms.Label
    Public WithEvents Lb_wfail As System.Windows.Forms.Label
    Public WithEvents Lb1_9 As System.Windows.Forms.Label
    Public WithEvents Lb_write As System.Windows.Forms.Label
    Public WithEvents Lb1_13 As System.Windows.Forms.Label
    Public WithEvents Lb_rfail As System.Windows.Forms.Label
    Public WithEvents Lb1_8 As System.Windows.Forms.Label
    Public WithEvents Lb_read As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Public WithEvents ComIcon As System.Windows.Forms.PictureBox
    Public WithEvents Cmd_reset As System.Windows.Forms.Button
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents PnlResult As System.Windows.Forms.Panel
    Friend WithEvents PnlResult1 As System.Windows.Forms.Panel
    Friend WithEvents PnlWrite As System.Windows.Forms.Panel
    Friend WithEvents PnlWrite1 As System.Windows.Forms.Panel
    Friend WithEvents PnlRead As System.Windows.Forms.Panel
    Friend WithEvents PnlRead1 As System.Windows.Forms.Panel
    Public WithEvents Lbti As System.Windows.Forms.Label
    Public WithEvents LbTimeout As System.Windows.Forms.Label
    Public WithEvents Lb1_12 As System.Windows.Forms.Label
#End Region
End Class
