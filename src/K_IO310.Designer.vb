<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class K_IO310
#Region "Wind-Form-Code"
	Inherits System.Windows.Forms.Form
	'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents Trigger As System.Windows.Forms.Label
    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_IO310))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComIcon = New System.Windows.Forms.PictureBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.Trigger = New System.Windows.Forms.Label()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.Chk_EV = New System.Windows.Forms.CheckBox()
        Me.Chk_MZ = New System.Windows.Forms.CheckBox()
        Me.Chk_AV = New System.Windows.Forms.CheckBox()
        Me.Chk_ZG = New System.Windows.Forms.CheckBox()
        Me.I_SES = New System.Windows.Forms.Label()
        Me.FB_igniters = New System.Windows.Forms.Label()
        Me.FB_supply = New System.Windows.Forms.Label()
        Me.I_BU3 = New System.Windows.Forms.Label()
        Me.I_BU1 = New System.Windows.Forms.Label()
        Me.I_BU2 = New System.Windows.Forms.Label()
        Me.FB_SES_310 = New System.Windows.Forms.Label()
        Me.I_SES_R = New System.Windows.Forms.Label()
        Me.Pnl_IO = New System.Windows.Forms.Panel()
        Me.LbNote = New System.Windows.Forms.Label()
        Me.Pic_right_closed = New System.Windows.Forms.PictureBox()
        Me.Pic_left_closed = New System.Windows.Forms.PictureBox()
        Me.Pic_right_open = New System.Windows.Forms.PictureBox()
        Me.Pic_left_open = New System.Windows.Forms.PictureBox()
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.Pnl_IO.SuspendLayout()
        CType(Me.Pic_right_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_open, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComIcon
        '
        Me.ComIcon.BackColor = System.Drawing.Color.Transparent
        Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
        Me.ComIcon.Location = New System.Drawing.Point(8, 557)
        Me.ComIcon.Name = "ComIcon"
        Me.ComIcon.Size = New System.Drawing.Size(38, 15)
        Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ComIcon.TabIndex = 141
        Me.ComIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
        Me.ComIcon.Visible = False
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
        Me.CmdExit.Location = New System.Drawing.Point(1101, 5)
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
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(10, 32)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trigger.Size = New System.Drawing.Size(15, 15)
        Me.Trigger.TabIndex = 14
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
        Me.PnlMe.Size = New System.Drawing.Size(1152, 40)
        Me.PnlMe.TabIndex = 168
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(92, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Check  IO-Port"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.ComIcon)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(1094, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(58, 639)
        Me.PnlCmd.TabIndex = 196
        '
        'Chk_EV
        '
        Me.Chk_EV.AutoEllipsis = True
        Me.Chk_EV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_EV.FlatAppearance.BorderSize = 0
        Me.Chk_EV.Location = New System.Drawing.Point(329, 226)
        Me.Chk_EV.Name = "Chk_EV"
        Me.Chk_EV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_EV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_EV.TabIndex = 199
        Me.Chk_EV.Text = "  O_EV"
        Me.Chk_EV.UseVisualStyleBackColor = False
        '
        'Chk_MZ
        '
        Me.Chk_MZ.AutoEllipsis = True
        Me.Chk_MZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_MZ.Location = New System.Drawing.Point(138, 226)
        Me.Chk_MZ.Name = "Chk_MZ"
        Me.Chk_MZ.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_MZ.Size = New System.Drawing.Size(90, 20)
        Me.Chk_MZ.TabIndex = 199
        Me.Chk_MZ.Text = "  O_MZ"
        Me.Chk_MZ.UseVisualStyleBackColor = False
        '
        'Chk_AV
        '
        Me.Chk_AV.AutoEllipsis = True
        Me.Chk_AV.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_AV.Location = New System.Drawing.Point(329, 196)
        Me.Chk_AV.Name = "Chk_AV"
        Me.Chk_AV.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_AV.Size = New System.Drawing.Size(90, 20)
        Me.Chk_AV.TabIndex = 198
        Me.Chk_AV.Text = "  O_AV"
        Me.Chk_AV.UseVisualStyleBackColor = False
        '
        'Chk_ZG
        '
        Me.Chk_ZG.AutoEllipsis = True
        Me.Chk_ZG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Chk_ZG.Location = New System.Drawing.Point(138, 196)
        Me.Chk_ZG.Name = "Chk_ZG"
        Me.Chk_ZG.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Chk_ZG.Size = New System.Drawing.Size(90, 20)
        Me.Chk_ZG.TabIndex = 198
        Me.Chk_ZG.Text = "  O_ZG"
        Me.Chk_ZG.UseVisualStyleBackColor = False
        '
        'I_SES
        '
        Me.I_SES.AutoEllipsis = True
        Me.I_SES.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES.ForeColor = System.Drawing.Color.Black
        Me.I_SES.Location = New System.Drawing.Point(231, 315)
        Me.I_SES.Name = "I_SES"
        Me.I_SES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES.Size = New System.Drawing.Size(90, 20)
        Me.I_SES.TabIndex = 237
        Me.I_SES.Text = "safety switch"
        Me.I_SES.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FB_igniters
        '
        Me.FB_igniters.AutoEllipsis = True
        Me.FB_igniters.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FB_igniters.Cursor = System.Windows.Forms.Cursors.Default
        Me.FB_igniters.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB_igniters.ForeColor = System.Drawing.Color.Black
        Me.FB_igniters.Location = New System.Drawing.Point(10, 349)
        Me.FB_igniters.Name = "FB_igniters"
        Me.FB_igniters.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FB_igniters.Size = New System.Drawing.Size(110, 20)
        Me.FB_igniters.TabIndex = 231
        Me.FB_igniters.Text = "FB igniters"
        Me.FB_igniters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FB_supply
        '
        Me.FB_supply.AutoEllipsis = True
        Me.FB_supply.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FB_supply.Cursor = System.Windows.Forms.Cursors.Default
        Me.FB_supply.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB_supply.ForeColor = System.Drawing.Color.Black
        Me.FB_supply.Location = New System.Drawing.Point(492, 103)
        Me.FB_supply.Name = "FB_supply"
        Me.FB_supply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FB_supply.Size = New System.Drawing.Size(90, 20)
        Me.FB_supply.TabIndex = 230
        Me.FB_supply.Text = "FB-supply"
        Me.FB_supply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_BU3
        '
        Me.I_BU3.AutoEllipsis = True
        Me.I_BU3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU3.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU3.ForeColor = System.Drawing.Color.Black
        Me.I_BU3.Location = New System.Drawing.Point(948, 115)
        Me.I_BU3.Name = "I_BU3"
        Me.I_BU3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU3.Size = New System.Drawing.Size(90, 20)
        Me.I_BU3.TabIndex = 234
        Me.I_BU3.Text = "I_BU3"
        Me.I_BU3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_BU1
        '
        Me.I_BU1.AutoEllipsis = True
        Me.I_BU1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU1.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU1.ForeColor = System.Drawing.Color.Black
        Me.I_BU1.Location = New System.Drawing.Point(948, 175)
        Me.I_BU1.Name = "I_BU1"
        Me.I_BU1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU1.Size = New System.Drawing.Size(90, 20)
        Me.I_BU1.TabIndex = 235
        Me.I_BU1.Text = "I_BU1"
        Me.I_BU1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_BU2
        '
        Me.I_BU2.AutoEllipsis = True
        Me.I_BU2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_BU2.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_BU2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_BU2.ForeColor = System.Drawing.Color.Black
        Me.I_BU2.Location = New System.Drawing.Point(948, 145)
        Me.I_BU2.Name = "I_BU2"
        Me.I_BU2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_BU2.Size = New System.Drawing.Size(90, 20)
        Me.I_BU2.TabIndex = 236
        Me.I_BU2.Text = "I_BU2"
        Me.I_BU2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FB_SES_310
        '
        Me.FB_SES_310.AutoEllipsis = True
        Me.FB_SES_310.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FB_SES_310.Cursor = System.Windows.Forms.Cursors.Default
        Me.FB_SES_310.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB_SES_310.ForeColor = System.Drawing.Color.Black
        Me.FB_SES_310.Location = New System.Drawing.Point(138, 166)
        Me.FB_SES_310.Name = "FB_SES_310"
        Me.FB_SES_310.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FB_SES_310.Size = New System.Drawing.Size(90, 20)
        Me.FB_SES_310.TabIndex = 248
        Me.FB_SES_310.Text = "safety switch"
        Me.FB_SES_310.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'I_SES_R
        '
        Me.I_SES_R.AutoEllipsis = True
        Me.I_SES_R.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.I_SES_R.Cursor = System.Windows.Forms.Cursors.Default
        Me.I_SES_R.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_SES_R.ForeColor = System.Drawing.Color.Black
        Me.I_SES_R.Location = New System.Drawing.Point(948, 85)
        Me.I_SES_R.Name = "I_SES_R"
        Me.I_SES_R.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.I_SES_R.Size = New System.Drawing.Size(90, 20)
        Me.I_SES_R.TabIndex = 256
        Me.I_SES_R.Text = "safety switch"
        Me.I_SES_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_IO
        '
        Me.Pnl_IO.BackgroundImage = CType(resources.GetObject("Pnl_IO.BackgroundImage"), System.Drawing.Image)
        Me.Pnl_IO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pnl_IO.Controls.Add(Me.LbNote)
        Me.Pnl_IO.Controls.Add(Me.Pic_right_closed)
        Me.Pnl_IO.Controls.Add(Me.Pic_left_closed)
        Me.Pnl_IO.Controls.Add(Me.Pic_right_open)
        Me.Pnl_IO.Controls.Add(Me.Pic_left_open)
        Me.Pnl_IO.Controls.Add(Me.I_SES_R)
        Me.Pnl_IO.Controls.Add(Me.Chk_MZ)
        Me.Pnl_IO.Controls.Add(Me.Chk_EV)
        Me.Pnl_IO.Controls.Add(Me.FB_SES_310)
        Me.Pnl_IO.Controls.Add(Me.I_BU1)
        Me.Pnl_IO.Controls.Add(Me.Chk_AV)
        Me.Pnl_IO.Controls.Add(Me.I_BU2)
        Me.Pnl_IO.Controls.Add(Me.Chk_ZG)
        Me.Pnl_IO.Controls.Add(Me.I_BU3)
        Me.Pnl_IO.Controls.Add(Me.FB_supply)
        Me.Pnl_IO.Controls.Add(Me.I_SES)
        Me.Pnl_IO.Controls.Add(Me.FB_igniters)
        Me.Pnl_IO.Location = New System.Drawing.Point(0, 40)
        Me.Pnl_IO.Name = "Pnl_IO"
        Me.Pnl_IO.Size = New System.Drawing.Size(1093, 600)
        Me.Pnl_IO.TabIndex = 257
        '
        'LbNote
        '
        Me.LbNote.BackColor = System.Drawing.Color.Transparent
        Me.LbNote.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbNote.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbNote.ForeColor = System.Drawing.Color.Black
        Me.LbNote.Location = New System.Drawing.Point(171, 260)
        Me.LbNote.Name = "LbNote"
        Me.LbNote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbNote.Size = New System.Drawing.Size(378, 46)
        Me.LbNote.TabIndex = 260
        Me.LbNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pic_right_closed
        '
        Me.Pic_right_closed.Image = CType(resources.GetObject("Pic_right_closed.Image"), System.Drawing.Image)
        Me.Pic_right_closed.Location = New System.Drawing.Point(380, 418)
        Me.Pic_right_closed.Name = "Pic_right_closed"
        Me.Pic_right_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_closed.TabIndex = 267
        Me.Pic_right_closed.TabStop = False
        Me.Pic_right_closed.Visible = False
        '
        'Pic_left_closed
        '
        Me.Pic_left_closed.Image = CType(resources.GetObject("Pic_left_closed.Image"), System.Drawing.Image)
        Me.Pic_left_closed.Location = New System.Drawing.Point(102, 418)
        Me.Pic_left_closed.Name = "Pic_left_closed"
        Me.Pic_left_closed.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_closed.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_closed.TabIndex = 266
        Me.Pic_left_closed.TabStop = False
        Me.Pic_left_closed.Visible = False
        '
        'Pic_right_open
        '
        Me.Pic_right_open.Image = CType(resources.GetObject("Pic_right_open.Image"), System.Drawing.Image)
        Me.Pic_right_open.Location = New System.Drawing.Point(380, 418)
        Me.Pic_right_open.Name = "Pic_right_open"
        Me.Pic_right_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_right_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_open.TabIndex = 265
        Me.Pic_right_open.TabStop = False
        Me.Pic_right_open.Visible = False
        '
        'Pic_left_open
        '
        Me.Pic_left_open.Image = CType(resources.GetObject("Pic_left_open.Image"), System.Drawing.Image)
        Me.Pic_left_open.Location = New System.Drawing.Point(102, 418)
        Me.Pic_left_open.Name = "Pic_left_open"
        Me.Pic_left_open.Size = New System.Drawing.Size(72, 30)
        Me.Pic_left_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_open.TabIndex = 264
        Me.Pic_left_open.TabStop = False
        Me.Pic_left_open.Visible = False
        '
        'K_IO310
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1152, 679)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pnl_IO)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.Trigger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(66, 118)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_IO310"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(false)
        Me.PnlMe.PerformLayout
        Me.PnlCmd.ResumeLayout(false)
        Me.PnlCmd.PerformLayout
        Me.Pnl_IO.ResumeLayout(false)
        CType(Me.Pic_right_closed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pic_left_closed,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pic_right_open,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Pic_left_open,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
	Friend WithEvents PnlMe As System.Windows.Forms.Panel
	Public WithEvents CmdExit As System.Windows.Forms.Button
	Friend WithEvents LbMe As System.Windows.Forms.Label
	Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Public WithEvents ComIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Chk_EV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_MZ As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_AV As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_ZG As System.Windows.Forms.CheckBox
    Public WithEvents I_SES As System.Windows.Forms.Label
    Public WithEvents FB_igniters As System.Windows.Forms.Label
    Public WithEvents FB_supply As System.Windows.Forms.Label
    Public WithEvents I_BU3 As System.Windows.Forms.Label
    Public WithEvents I_BU1 As System.Windows.Forms.Label
    Public WithEvents I_BU2 As System.Windows.Forms.Label
    Public WithEvents FB_SES_310 As System.Windows.Forms.Label
    Public WithEvents I_SES_R As System.Windows.Forms.Label
    Friend WithEvents Pnl_IO As System.Windows.Forms.Panel
    Friend WithEvents Pic_right_closed As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_closed As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_open As System.Windows.Forms.PictureBox
    Public WithEvents LbNote As System.Windows.Forms.Label
#End Region

End Class
