Partial Class K_NEXT
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_NEXT))
        Me.PnlInfo = New System.Windows.Forms.Panel()
        Me.Txt_InertOxy = New System.Windows.Forms.TextBox()
        Me.Lb_InertOxy = New System.Windows.Forms.Label()
        Me.ChkAuto = New System.Windows.Forms.CheckBox()
        Me.PnlPssFrame = New System.Windows.Forms.Panel()
        Me.PnlPssValue = New System.Windows.Forms.Panel()
        Me.ChkClean = New System.Windows.Forms.CheckBox()
        Me.Lb_Msg = New System.Windows.Forms.Label()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.Trigger = New System.Windows.Forms.Label()
        Me.Lbn_Xpar = New System.Windows.Forms.Label()
        Me.CboSeries = New System.Windows.Forms.ComboBox()
        Me.Lbn_series = New System.Windows.Forms.Label()
        Me.Lbn_g20 = New System.Windows.Forms.Label()
        Me.Cbogm3 = New System.Windows.Forms.ComboBox()
        Me.Lbn_conc = New System.Windows.Forms.Label()
        Me.Lbn_Tv = New System.Windows.Forms.Label()
        Me.CboChem = New System.Windows.Forms.ComboBox()
        Me.Lbn_IE = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlSettings = New System.Windows.Forms.Panel()
        Me.CboWire = New System.Windows.Forms.ComboBox()
        Me.IE_none = New System.Windows.Forms.Label()
        Me.IE_Perm = New System.Windows.Forms.Label()
        Me.CboCond = New System.Windows.Forms.ComboBox()
        Me.CboSource = New System.Windows.Forms.ComboBox()
        Me.Lbn_ignition = New System.Windows.Forms.Label()
        Me.Txt_Vol = New System.Windows.Forms.TextBox()
        Me.Txt_XPar = New System.Windows.Forms.TextBox()
        Me.Lb_g20 = New System.Windows.Forms.Label()
        Me.Txt_tv = New System.Windows.Forms.TextBox()
        Me.PnlSphere = New System.Windows.Forms.Panel()
        Me.PnlFlow311 = New System.Windows.Forms.Panel()
        Me.PnlCAG = New System.Windows.Forms.Panel()
        Me.CmdStart = New System.Windows.Forms.Button()
        Me.Chk_Simulate = New System.Windows.Forms.CheckBox()
        Me.LbStatus = New System.Windows.Forms.Label()
        Me.LbVmon = New System.Windows.Forms.Label()
        Me.LbVctrl = New System.Windows.Forms.Label()
        Me.LbStatus1 = New System.Windows.Forms.Label()
        Me.LbVmon1 = New System.Windows.Forms.Label()
        Me.LbVctrl1 = New System.Windows.Forms.Label()
        Me.Lb_charged = New System.Windows.Forms.Label()
        Me.PnlFlow311_dispersion = New System.Windows.Forms.Panel()
        Me.LPZ_setpoint = New System.Windows.Forms.Label()
        Me.LPZ_actual = New System.Windows.Forms.Label()
        Me.Pic_PZ = New System.Windows.Forms.PictureBox()
        Me.Lbu_Pz = New System.Windows.Forms.Label()
        Me.LPZ_function = New System.Windows.Forms.Label()
        Me.Pic_PV = New System.Windows.Forms.PictureBox()
        Me.Pic_SES_OK = New System.Windows.Forms.PictureBox()
        Me.Pic_SES_open = New System.Windows.Forms.PictureBox()
        Me.Pic_right_open_close = New System.Windows.Forms.PictureBox()
        Me.Pic_right_closed_open = New System.Windows.Forms.PictureBox()
        Me.Pic_right_open_OK = New System.Windows.Forms.PictureBox()
        Me.Pic_left_open_close = New System.Windows.Forms.PictureBox()
        Me.Pic_left_closed_open = New System.Windows.Forms.PictureBox()
        Me.Pic_left_open_OK = New System.Windows.Forms.PictureBox()
        Me.Pic_right_closed_OK = New System.Windows.Forms.PictureBox()
        Me.Pic_left_closed_OK = New System.Windows.Forms.PictureBox()
        Me.Pic_igniters_OK = New System.Windows.Forms.PictureBox()
        Me.PicNoOutletValve = New System.Windows.Forms.PictureBox()
        Me.Pic_igniters_fail = New System.Windows.Forms.PictureBox()
        Me.LPV_function = New System.Windows.Forms.Label()
        Me.Lbu_Pv = New System.Windows.Forms.Label()
        Me.LPV_actual = New System.Windows.Forms.Label()
        Me.LPV_setpoint = New System.Windows.Forms.Label()
        Me.Pnl1m3 = New System.Windows.Forms.Panel()
        Me.Lb1m3_PuH = New System.Windows.Forms.Label()
        Me.Lb1m3_SES = New System.Windows.Forms.Label()
        Me.Lb1m3_TuH = New System.Windows.Forms.Label()
        Me.Pic1m3_igniters_OK = New System.Windows.Forms.PictureBox()
        Me.Pic1m3_igniters_fail = New System.Windows.Forms.PictureBox()
        Me.Pic1m3_SES_OK = New System.Windows.Forms.PictureBox()
        Me.Pic1m3_SES_fail = New System.Windows.Forms.PictureBox()
        Me.PnlFlow310 = New System.Windows.Forms.Panel()
        Me.Pic310_SES_OK = New System.Windows.Forms.PictureBox()
        Me.Pic310_right_open_close = New System.Windows.Forms.PictureBox()
        Me.Pic310_right_closed_open = New System.Windows.Forms.PictureBox()
        Me.Pic310_right_closed_OK = New System.Windows.Forms.PictureBox()
        Me.Pic310_left_open_close = New System.Windows.Forms.PictureBox()
        Me.Pic310_left_closed_open = New System.Windows.Forms.PictureBox()
        Me.Pic310_left_closed_OK = New System.Windows.Forms.PictureBox()
        Me.LbDis1 = New System.Windows.Forms.Label()
        Me.LbVac1 = New System.Windows.Forms.Label()
        Me.Pic310_SES_open = New System.Windows.Forms.PictureBox()
        Me.Pic310_right_open_OK = New System.Windows.Forms.PictureBox()
        Me.Pic310_left_open_OK = New System.Windows.Forms.PictureBox()
        Me.Pic310_igniters_OK = New System.Windows.Forms.PictureBox()
        Me.Pic310_igniters_fail = New System.Windows.Forms.PictureBox()
        Me.PnlRemote = New System.Windows.Forms.Panel()
        Me.BuSES = New System.Windows.Forms.Button()
        Me.ImageList_Buttons = New System.Windows.Forms.ImageList(Me.components)
        Me.Bu3 = New System.Windows.Forms.Button()
        Me.Bu2 = New System.Windows.Forms.Button()
        Me.Bu1 = New System.Windows.Forms.Button()
        Me.PnlAmplifier = New System.Windows.Forms.Panel()
        Me.ImageList_Arrows = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlInfo.SuspendLayout()
        Me.PnlPssFrame.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        Me.PnlSettings.SuspendLayout()
        Me.PnlSphere.SuspendLayout()
        Me.PnlFlow311.SuspendLayout()
        Me.PnlCAG.SuspendLayout()
        Me.PnlFlow311_dispersion.SuspendLayout()
        CType(Me.Pic_PZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_PV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SES_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_SES_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_open_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_closed_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_open_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_open_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_closed_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_open_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_right_closed_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_left_closed_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_igniters_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicNoOutletValve, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_igniters_fail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl1m3.SuspendLayout()
        CType(Me.Pic1m3_igniters_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1m3_igniters_fail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1m3_SES_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic1m3_SES_fail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlFlow310.SuspendLayout()
        CType(Me.Pic310_SES_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_right_open_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_right_closed_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_right_closed_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_left_open_close, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_left_closed_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_left_closed_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_SES_open, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_right_open_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_left_open_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_igniters_OK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic310_igniters_fail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlRemote.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlInfo
        '
        Me.PnlInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.PnlInfo.Controls.Add(Me.Txt_InertOxy)
        Me.PnlInfo.Controls.Add(Me.Lb_InertOxy)
        Me.PnlInfo.Controls.Add(Me.ChkAuto)
        Me.PnlInfo.Controls.Add(Me.PnlPssFrame)
        Me.PnlInfo.Controls.Add(Me.ChkClean)
        Me.PnlInfo.Controls.Add(Me.Lb_Msg)
        Me.PnlInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlInfo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlInfo.ForeColor = System.Drawing.Color.Black
        Me.PnlInfo.Location = New System.Drawing.Point(0, 588)
        Me.PnlInfo.Name = "PnlInfo"
        Me.PnlInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlInfo.Size = New System.Drawing.Size(698, 140)
        Me.PnlInfo.TabIndex = 4
        Me.PnlInfo.TabStop = True
        '
        'Txt_InertOxy
        '
        Me.Txt_InertOxy.BackColor = System.Drawing.Color.White
        Me.Txt_InertOxy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_InertOxy.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_InertOxy.ForeColor = System.Drawing.Color.Black
        Me.Txt_InertOxy.Location = New System.Drawing.Point(362, 98)
        Me.Txt_InertOxy.Name = "Txt_InertOxy"
        Me.Txt_InertOxy.Size = New System.Drawing.Size(93, 29)
        Me.Txt_InertOxy.TabIndex = 93
        Me.Txt_InertOxy.TabStop = False
        Me.Txt_InertOxy.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_InertOxy.Visible = False
        '
        'Lb_InertOxy
        '
        Me.Lb_InertOxy.AutoEllipsis = True
        Me.Lb_InertOxy.BackColor = System.Drawing.Color.Transparent
        Me.Lb_InertOxy.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_InertOxy.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_InertOxy.ForeColor = System.Drawing.Color.Black
        Me.Lb_InertOxy.Location = New System.Drawing.Point(22, 98)
        Me.Lb_InertOxy.Name = "Lb_InertOxy"
        Me.Lb_InertOxy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_InertOxy.Size = New System.Drawing.Size(334, 29)
        Me.Lb_InertOxy.TabIndex = 94
        Me.Lb_InertOxy.Text = "inert gas oxygen [%]"
        Me.Lb_InertOxy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_InertOxy.Visible = False
        '
        'ChkAuto
        '
        Me.ChkAuto.AutoEllipsis = True
        Me.ChkAuto.BackColor = System.Drawing.Color.Transparent
        Me.ChkAuto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkAuto.Enabled = False
        Me.ChkAuto.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAuto.ForeColor = System.Drawing.Color.Black
        Me.ChkAuto.Location = New System.Drawing.Point(346, 65)
        Me.ChkAuto.Name = "ChkAuto"
        Me.ChkAuto.Size = New System.Drawing.Size(327, 25)
        Me.ChkAuto.TabIndex = 92
        Me.ChkAuto.TabStop = False
        Me.ChkAuto.Text = "automatic preparation"
        Me.ChkAuto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkAuto.UseVisualStyleBackColor = False
        '
        'PnlPssFrame
        '
        Me.PnlPssFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlPssFrame.Controls.Add(Me.PnlPssValue)
        Me.PnlPssFrame.Location = New System.Drawing.Point(22, 43)
        Me.PnlPssFrame.Name = "PnlPssFrame"
        Me.PnlPssFrame.Size = New System.Drawing.Size(652, 18)
        Me.PnlPssFrame.TabIndex = 25
        Me.PnlPssFrame.Visible = False
        '
        'PnlPssValue
        '
        Me.PnlPssValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.PnlPssValue.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlPssValue.Location = New System.Drawing.Point(0, 0)
        Me.PnlPssValue.Name = "PnlPssValue"
        Me.PnlPssValue.Size = New System.Drawing.Size(10, 18)
        Me.PnlPssValue.TabIndex = 26
        '
        'ChkClean
        '
        Me.ChkClean.AutoEllipsis = True
        Me.ChkClean.BackColor = System.Drawing.Color.Transparent
        Me.ChkClean.Enabled = False
        Me.ChkClean.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkClean.ForeColor = System.Drawing.Color.Black
        Me.ChkClean.Location = New System.Drawing.Point(22, 65)
        Me.ChkClean.Name = "ChkClean"
        Me.ChkClean.Size = New System.Drawing.Size(292, 25)
        Me.ChkClean.TabIndex = 91
        Me.ChkClean.TabStop = False
        Me.ChkClean.Text = "automatic cleaning"
        Me.ChkClean.UseVisualStyleBackColor = False
        '
        'Lb_Msg
        '
        Me.Lb_Msg.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Lb_Msg.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Msg.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Msg.ForeColor = System.Drawing.Color.Black
        Me.Lb_Msg.Location = New System.Drawing.Point(21, 15)
        Me.Lb_Msg.Name = "Lb_Msg"
        Me.Lb_Msg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Msg.Size = New System.Drawing.Size(652, 23)
        Me.Lb_Msg.TabIndex = 5
        Me.Lb_Msg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_Msg.Visible = False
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
        Me.Trigger.Location = New System.Drawing.Point(579, 13)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trigger.Size = New System.Drawing.Size(15, 15)
        Me.Trigger.TabIndex = 1
        Me.Trigger.Visible = False
        '
        'Lbn_Xpar
        '
        Me.Lbn_Xpar.AutoEllipsis = True
        Me.Lbn_Xpar.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_Xpar.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_Xpar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_Xpar.ForeColor = System.Drawing.Color.Black
        Me.Lbn_Xpar.Location = New System.Drawing.Point(352, 20)
        Me.Lbn_Xpar.Name = "Lbn_Xpar"
        Me.Lbn_Xpar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_Xpar.Size = New System.Drawing.Size(93, 20)
        Me.Lbn_Xpar.TabIndex = 10
        Me.Lbn_Xpar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboSeries
        '
        Me.CboSeries.BackColor = System.Drawing.Color.White
        Me.CboSeries.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSeries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSeries.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSeries.ForeColor = System.Drawing.Color.Black
        Me.CboSeries.Location = New System.Drawing.Point(21, 46)
        Me.CboSeries.Name = "CboSeries"
        Me.CboSeries.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSeries.Size = New System.Drawing.Size(79, 29)
        Me.CboSeries.TabIndex = 0
        '
        'Lbn_series
        '
        Me.Lbn_series.AutoEllipsis = True
        Me.Lbn_series.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_series.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_series.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_series.ForeColor = System.Drawing.Color.Black
        Me.Lbn_series.Location = New System.Drawing.Point(21, 20)
        Me.Lbn_series.Name = "Lbn_series"
        Me.Lbn_series.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_series.Size = New System.Drawing.Size(79, 20)
        Me.Lbn_series.TabIndex = 7
        Me.Lbn_series.Text = "series"
        Me.Lbn_series.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbn_g20
        '
        Me.Lbn_g20.AutoEllipsis = True
        Me.Lbn_g20.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_g20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_g20.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_g20.ForeColor = System.Drawing.Color.Black
        Me.Lbn_g20.Location = New System.Drawing.Point(237, 20)
        Me.Lbn_g20.Name = "Lbn_g20"
        Me.Lbn_g20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_g20.Size = New System.Drawing.Size(93, 20)
        Me.Lbn_g20.TabIndex = 9
        Me.Lbn_g20.Text = "[g/20 l]"
        Me.Lbn_g20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cbogm3
        '
        Me.Cbogm3.BackColor = System.Drawing.Color.White
        Me.Cbogm3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cbogm3.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cbogm3.ForeColor = System.Drawing.Color.Black
        Me.Cbogm3.Location = New System.Drawing.Point(122, 46)
        Me.Cbogm3.Name = "Cbogm3"
        Me.Cbogm3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cbogm3.Size = New System.Drawing.Size(93, 29)
        Me.Cbogm3.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.Cbogm3, " concentration normalized to 1m3-vessel  ")
        '
        'Lbn_conc
        '
        Me.Lbn_conc.AutoEllipsis = True
        Me.Lbn_conc.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_conc.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_conc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_conc.ForeColor = System.Drawing.Color.Black
        Me.Lbn_conc.Location = New System.Drawing.Point(122, 20)
        Me.Lbn_conc.Name = "Lbn_conc"
        Me.Lbn_conc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_conc.Size = New System.Drawing.Size(93, 20)
        Me.Lbn_conc.TabIndex = 8
        Me.Lbn_conc.Text = "[g/m3]"
        Me.Lbn_conc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbn_Tv
        '
        Me.Lbn_Tv.AutoEllipsis = True
        Me.Lbn_Tv.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_Tv.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_Tv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_Tv.ForeColor = System.Drawing.Color.Black
        Me.Lbn_Tv.Location = New System.Drawing.Point(467, 20)
        Me.Lbn_Tv.Name = "Lbn_Tv"
        Me.Lbn_Tv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_Tv.Size = New System.Drawing.Size(93, 20)
        Me.Lbn_Tv.TabIndex = 11
        Me.Lbn_Tv.Text = "tv [ms]"
        Me.Lbn_Tv.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CboChem
        '
        Me.CboChem.BackColor = System.Drawing.Color.White
        Me.CboChem.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboChem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboChem.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboChem.ForeColor = System.Drawing.Color.Black
        Me.CboChem.Location = New System.Drawing.Point(582, 46)
        Me.CboChem.Name = "CboChem"
        Me.CboChem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboChem.Size = New System.Drawing.Size(93, 29)
        Me.CboChem.TabIndex = 6
        Me.CboChem.Visible = False
        '
        'Lbn_IE
        '
        Me.Lbn_IE.AutoEllipsis = True
        Me.Lbn_IE.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_IE.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_IE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_IE.ForeColor = System.Drawing.Color.Black
        Me.Lbn_IE.Location = New System.Drawing.Point(582, 20)
        Me.Lbn_IE.Name = "Lbn_IE"
        Me.Lbn_IE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_IE.Size = New System.Drawing.Size(93, 20)
        Me.Lbn_IE.TabIndex = 12
        Me.Lbn_IE.Text = "IE [J]"
        Me.Lbn_IE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.CmdExit.Location = New System.Drawing.Point(644, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 0
        Me.CmdExit.TabStop = False
        Me.CmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Controls.Add(Me.Trigger)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(698, 40)
        Me.PnlMe.TabIndex = 0
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 8)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(71, 21)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Next test"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSettings
        '
        Me.PnlSettings.Controls.Add(Me.CboWire)
        Me.PnlSettings.Controls.Add(Me.IE_none)
        Me.PnlSettings.Controls.Add(Me.IE_Perm)
        Me.PnlSettings.Controls.Add(Me.CboCond)
        Me.PnlSettings.Controls.Add(Me.CboSource)
        Me.PnlSettings.Controls.Add(Me.Lbn_ignition)
        Me.PnlSettings.Controls.Add(Me.Txt_Vol)
        Me.PnlSettings.Controls.Add(Me.Txt_XPar)
        Me.PnlSettings.Controls.Add(Me.Lb_g20)
        Me.PnlSettings.Controls.Add(Me.Txt_tv)
        Me.PnlSettings.Controls.Add(Me.Lbn_Xpar)
        Me.PnlSettings.Controls.Add(Me.Cbogm3)
        Me.PnlSettings.Controls.Add(Me.Lbn_conc)
        Me.PnlSettings.Controls.Add(Me.Lbn_g20)
        Me.PnlSettings.Controls.Add(Me.CboChem)
        Me.PnlSettings.Controls.Add(Me.Lbn_series)
        Me.PnlSettings.Controls.Add(Me.Lbn_IE)
        Me.PnlSettings.Controls.Add(Me.CboSeries)
        Me.PnlSettings.Controls.Add(Me.Lbn_Tv)
        Me.PnlSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSettings.Location = New System.Drawing.Point(0, 40)
        Me.PnlSettings.Name = "PnlSettings"
        Me.PnlSettings.Size = New System.Drawing.Size(698, 145)
        Me.PnlSettings.TabIndex = 2
        Me.PnlSettings.TabStop = True
        '
        'CboWire
        '
        Me.CboWire.BackColor = System.Drawing.Color.White
        Me.CboWire.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboWire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboWire.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboWire.ForeColor = System.Drawing.Color.Black
        Me.CboWire.Location = New System.Drawing.Point(582, 46)
        Me.CboWire.Name = "CboWire"
        Me.CboWire.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboWire.Size = New System.Drawing.Size(93, 29)
        Me.CboWire.TabIndex = 18
        Me.CboWire.Visible = False
        '
        'IE_none
        '
        Me.IE_none.AutoEllipsis = True
        Me.IE_none.BackColor = System.Drawing.Color.Gainsboro
        Me.IE_none.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IE_none.Cursor = System.Windows.Forms.Cursors.Default
        Me.IE_none.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IE_none.ForeColor = System.Drawing.Color.Black
        Me.IE_none.Location = New System.Drawing.Point(582, 46)
        Me.IE_none.Name = "IE_none"
        Me.IE_none.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IE_none.Size = New System.Drawing.Size(93, 29)
        Me.IE_none.TabIndex = 21
        Me.IE_none.Text = "0"
        Me.IE_none.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IE_none.Visible = False
        '
        'IE_Perm
        '
        Me.IE_Perm.AutoEllipsis = True
        Me.IE_Perm.BackColor = System.Drawing.Color.Gainsboro
        Me.IE_Perm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IE_Perm.Cursor = System.Windows.Forms.Cursors.Default
        Me.IE_Perm.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IE_Perm.ForeColor = System.Drawing.Color.Black
        Me.IE_Perm.Location = New System.Drawing.Point(582, 46)
        Me.IE_Perm.Name = "IE_Perm"
        Me.IE_Perm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IE_Perm.Size = New System.Drawing.Size(93, 29)
        Me.IE_Perm.TabIndex = 20
        Me.IE_Perm.Text = "10"
        Me.IE_Perm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.IE_Perm.Visible = False
        '
        'CboCond
        '
        Me.CboCond.BackColor = System.Drawing.Color.White
        Me.CboCond.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCond.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboCond.ForeColor = System.Drawing.Color.Black
        Me.CboCond.Location = New System.Drawing.Point(582, 46)
        Me.CboCond.Name = "CboCond"
        Me.CboCond.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboCond.Size = New System.Drawing.Size(93, 29)
        Me.CboCond.TabIndex = 19
        Me.CboCond.Visible = False
        '
        'CboSource
        '
        Me.CboSource.BackColor = System.Drawing.Color.White
        Me.CboSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.CboSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboSource.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSource.ForeColor = System.Drawing.Color.Black
        Me.CboSource.Location = New System.Drawing.Point(467, 95)
        Me.CboSource.Name = "CboSource"
        Me.CboSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CboSource.Size = New System.Drawing.Size(208, 23)
        Me.CboSource.TabIndex = 17
        '
        'Lbn_ignition
        '
        Me.Lbn_ignition.AutoEllipsis = True
        Me.Lbn_ignition.BackColor = System.Drawing.Color.Transparent
        Me.Lbn_ignition.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbn_ignition.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbn_ignition.ForeColor = System.Drawing.Color.Black
        Me.Lbn_ignition.Location = New System.Drawing.Point(237, 95)
        Me.Lbn_ignition.Name = "Lbn_ignition"
        Me.Lbn_ignition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbn_ignition.Size = New System.Drawing.Size(219, 23)
        Me.Lbn_ignition.TabIndex = 16
        Me.Lbn_ignition.Text = "ignition source"
        Me.Lbn_ignition.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Txt_Vol
        '
        Me.Txt_Vol.BackColor = System.Drawing.Color.White
        Me.Txt_Vol.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_Vol.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Vol.ForeColor = System.Drawing.Color.Black
        Me.Txt_Vol.Location = New System.Drawing.Point(122, 46)
        Me.Txt_Vol.Name = "Txt_Vol"
        Me.Txt_Vol.Size = New System.Drawing.Size(93, 29)
        Me.Txt_Vol.TabIndex = 15
        Me.Txt_Vol.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Vol.Visible = False
        '
        'Txt_XPar
        '
        Me.Txt_XPar.BackColor = System.Drawing.Color.White
        Me.Txt_XPar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_XPar.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_XPar.ForeColor = System.Drawing.Color.Black
        Me.Txt_XPar.Location = New System.Drawing.Point(352, 46)
        Me.Txt_XPar.Name = "Txt_XPar"
        Me.Txt_XPar.Size = New System.Drawing.Size(93, 29)
        Me.Txt_XPar.TabIndex = 14
        Me.Txt_XPar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_XPar.Visible = False
        '
        'Lb_g20
        '
        Me.Lb_g20.BackColor = System.Drawing.Color.Gainsboro
        Me.Lb_g20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lb_g20.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_g20.ForeColor = System.Drawing.Color.Black
        Me.Lb_g20.Location = New System.Drawing.Point(237, 46)
        Me.Lb_g20.Name = "Lb_g20"
        Me.Lb_g20.Size = New System.Drawing.Size(93, 29)
        Me.Lb_g20.TabIndex = 13
        Me.Lb_g20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Txt_tv
        '
        Me.Txt_tv.BackColor = System.Drawing.Color.White
        Me.Txt_tv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txt_tv.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_tv.ForeColor = System.Drawing.Color.Black
        Me.Txt_tv.Location = New System.Drawing.Point(467, 46)
        Me.Txt_tv.Name = "Txt_tv"
        Me.Txt_tv.Size = New System.Drawing.Size(93, 29)
        Me.Txt_tv.TabIndex = 5
        Me.Txt_tv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_tv.Visible = False
        '
        'PnlSphere
        '
        Me.PnlSphere.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlSphere.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlSphere.Controls.Add(Me.PnlFlow311)
        Me.PnlSphere.Controls.Add(Me.Pnl1m3)
        Me.PnlSphere.Controls.Add(Me.PnlFlow310)
        Me.PnlSphere.Controls.Add(Me.PnlRemote)
        Me.PnlSphere.Controls.Add(Me.PnlAmplifier)
        Me.PnlSphere.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSphere.Location = New System.Drawing.Point(0, 185)
        Me.PnlSphere.Name = "PnlSphere"
        Me.PnlSphere.Size = New System.Drawing.Size(698, 403)
        Me.PnlSphere.TabIndex = 172
        '
        'PnlFlow311
        '
        Me.PnlFlow311.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlFlow311.BackgroundImage = CType(resources.GetObject("PnlFlow311.BackgroundImage"), System.Drawing.Image)
        Me.PnlFlow311.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlFlow311.Controls.Add(Me.PnlCAG)
        Me.PnlFlow311.Controls.Add(Me.Lb_charged)
        Me.PnlFlow311.Controls.Add(Me.PnlFlow311_dispersion)
        Me.PnlFlow311.Controls.Add(Me.Pic_PV)
        Me.PnlFlow311.Controls.Add(Me.Pic_SES_OK)
        Me.PnlFlow311.Controls.Add(Me.Pic_SES_open)
        Me.PnlFlow311.Controls.Add(Me.Pic_right_open_close)
        Me.PnlFlow311.Controls.Add(Me.Pic_right_closed_open)
        Me.PnlFlow311.Controls.Add(Me.Pic_right_open_OK)
        Me.PnlFlow311.Controls.Add(Me.Pic_left_open_close)
        Me.PnlFlow311.Controls.Add(Me.Pic_left_closed_open)
        Me.PnlFlow311.Controls.Add(Me.Pic_left_open_OK)
        Me.PnlFlow311.Controls.Add(Me.Pic_right_closed_OK)
        Me.PnlFlow311.Controls.Add(Me.Pic_left_closed_OK)
        Me.PnlFlow311.Controls.Add(Me.Pic_igniters_OK)
        Me.PnlFlow311.Controls.Add(Me.PicNoOutletValve)
        Me.PnlFlow311.Controls.Add(Me.Pic_igniters_fail)
        Me.PnlFlow311.Controls.Add(Me.LPV_function)
        Me.PnlFlow311.Controls.Add(Me.Lbu_Pv)
        Me.PnlFlow311.Controls.Add(Me.LPV_actual)
        Me.PnlFlow311.Controls.Add(Me.LPV_setpoint)
        Me.PnlFlow311.Location = New System.Drawing.Point(0, 0)
        Me.PnlFlow311.Name = "PnlFlow311"
        Me.PnlFlow311.Size = New System.Drawing.Size(595, 400)
        Me.PnlFlow311.TabIndex = 5
        Me.PnlFlow311.Visible = False
        '
        'PnlCAG
        '
        Me.PnlCAG.BackColor = System.Drawing.Color.Transparent
        Me.PnlCAG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PnlCAG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlCAG.Controls.Add(Me.CmdStart)
        Me.PnlCAG.Controls.Add(Me.Chk_Simulate)
        Me.PnlCAG.Controls.Add(Me.LbStatus)
        Me.PnlCAG.Controls.Add(Me.LbVmon)
        Me.PnlCAG.Controls.Add(Me.LbVctrl)
        Me.PnlCAG.Controls.Add(Me.LbStatus1)
        Me.PnlCAG.Controls.Add(Me.LbVmon1)
        Me.PnlCAG.Controls.Add(Me.LbVctrl1)
        Me.PnlCAG.Location = New System.Drawing.Point(274, 6)
        Me.PnlCAG.Name = "PnlCAG"
        Me.PnlCAG.Size = New System.Drawing.Size(316, 90)
        Me.PnlCAG.TabIndex = 92
        Me.PnlCAG.TabStop = True
        Me.PnlCAG.Visible = False
        '
        'CmdStart
        '
        Me.CmdStart.BackColor = System.Drawing.Color.Transparent
        Me.CmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdStart.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdStart.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdStart.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdStart.Image = CType(resources.GetObject("CmdStart.Image"), System.Drawing.Image)
        Me.CmdStart.Location = New System.Drawing.Point(186, 10)
        Me.CmdStart.Name = "CmdStart"
        Me.CmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdStart.Size = New System.Drawing.Size(40, 40)
        Me.CmdStart.TabIndex = 8
        Me.CmdStart.UseVisualStyleBackColor = False
        Me.CmdStart.Visible = False
        '
        'Chk_Simulate
        '
        Me.Chk_Simulate.Location = New System.Drawing.Point(186, 60)
        Me.Chk_Simulate.Name = "Chk_Simulate"
        Me.Chk_Simulate.Size = New System.Drawing.Size(124, 20)
        Me.Chk_Simulate.TabIndex = 6
        Me.Chk_Simulate.Text = "  EXIS simulated"
        Me.Chk_Simulate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.Chk_Simulate.UseVisualStyleBackColor = True
        '
        'LbStatus
        '
        Me.LbStatus.BackColor = System.Drawing.Color.Gainsboro
        Me.LbStatus.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LbStatus.Location = New System.Drawing.Point(91, 60)
        Me.LbStatus.Name = "LbStatus"
        Me.LbStatus.Size = New System.Drawing.Size(69, 20)
        Me.LbStatus.TabIndex = 5
        Me.LbStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbVmon
        '
        Me.LbVmon.BackColor = System.Drawing.Color.Gainsboro
        Me.LbVmon.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LbVmon.Location = New System.Drawing.Point(91, 35)
        Me.LbVmon.Name = "LbVmon"
        Me.LbVmon.Size = New System.Drawing.Size(69, 20)
        Me.LbVmon.TabIndex = 4
        Me.LbVmon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbVctrl
        '
        Me.LbVctrl.BackColor = System.Drawing.Color.Gainsboro
        Me.LbVctrl.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.LbVctrl.Location = New System.Drawing.Point(91, 10)
        Me.LbVctrl.Name = "LbVctrl"
        Me.LbVctrl.Size = New System.Drawing.Size(69, 20)
        Me.LbVctrl.TabIndex = 3
        Me.LbVctrl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbStatus1
        '
        Me.LbStatus1.Location = New System.Drawing.Point(3, 60)
        Me.LbStatus1.Name = "LbStatus1"
        Me.LbStatus1.Size = New System.Drawing.Size(82, 20)
        Me.LbStatus1.TabIndex = 2
        Me.LbStatus1.Text = "status:"
        Me.LbStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbVmon1
        '
        Me.LbVmon1.Location = New System.Drawing.Point(3, 35)
        Me.LbVmon1.Name = "LbVmon1"
        Me.LbVmon1.Size = New System.Drawing.Size(82, 20)
        Me.LbVmon1.TabIndex = 1
        Me.LbVmon1.Text = "current  [V]"
        Me.LbVmon1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbVctrl1
        '
        Me.LbVctrl1.Location = New System.Drawing.Point(3, 10)
        Me.LbVctrl1.Name = "LbVctrl1"
        Me.LbVctrl1.Size = New System.Drawing.Size(82, 20)
        Me.LbVctrl1.TabIndex = 0
        Me.LbVctrl1.Text = "setpoint [V]"
        Me.LbVctrl1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_charged
        '
        Me.Lb_charged.BackColor = System.Drawing.Color.Transparent
        Me.Lb_charged.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_charged.ForeColor = System.Drawing.Color.Black
        Me.Lb_charged.Location = New System.Drawing.Point(144, 188)
        Me.Lb_charged.Name = "Lb_charged"
        Me.Lb_charged.Size = New System.Drawing.Size(72, 29)
        Me.Lb_charged.TabIndex = 91
        Me.Lb_charged.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_charged.Visible = False
        '
        'PnlFlow311_dispersion
        '
        Me.PnlFlow311_dispersion.BackgroundImage = CType(resources.GetObject("PnlFlow311_dispersion.BackgroundImage"), System.Drawing.Image)
        Me.PnlFlow311_dispersion.Controls.Add(Me.LPZ_setpoint)
        Me.PnlFlow311_dispersion.Controls.Add(Me.LPZ_actual)
        Me.PnlFlow311_dispersion.Controls.Add(Me.Pic_PZ)
        Me.PnlFlow311_dispersion.Controls.Add(Me.Lbu_Pz)
        Me.PnlFlow311_dispersion.Controls.Add(Me.LPZ_function)
        Me.PnlFlow311_dispersion.Location = New System.Drawing.Point(278, 240)
        Me.PnlFlow311_dispersion.Name = "PnlFlow311_dispersion"
        Me.PnlFlow311_dispersion.Size = New System.Drawing.Size(317, 160)
        Me.PnlFlow311_dispersion.TabIndex = 90
        '
        'LPZ_setpoint
        '
        Me.LPZ_setpoint.BackColor = System.Drawing.Color.Gainsboro
        Me.LPZ_setpoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPZ_setpoint.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPZ_setpoint.ForeColor = System.Drawing.Color.Black
        Me.LPZ_setpoint.Location = New System.Drawing.Point(85, 8)
        Me.LPZ_setpoint.Name = "LPZ_setpoint"
        Me.LPZ_setpoint.Size = New System.Drawing.Size(95, 44)
        Me.LPZ_setpoint.TabIndex = 10
        Me.LPZ_setpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPZ_actual
        '
        Me.LPZ_actual.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPZ_actual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPZ_actual.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPZ_actual.ForeColor = System.Drawing.Color.Black
        Me.LPZ_actual.Location = New System.Drawing.Point(85, 58)
        Me.LPZ_actual.Name = "LPZ_actual"
        Me.LPZ_actual.Size = New System.Drawing.Size(95, 44)
        Me.LPZ_actual.TabIndex = 11
        Me.LPZ_actual.Text = "20.01"
        Me.LPZ_actual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic_PZ
        '
        Me.Pic_PZ.Location = New System.Drawing.Point(203, 38)
        Me.Pic_PZ.Name = "Pic_PZ"
        Me.Pic_PZ.Size = New System.Drawing.Size(33, 33)
        Me.Pic_PZ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_PZ.TabIndex = 72
        Me.Pic_PZ.TabStop = False
        Me.Pic_PZ.Visible = False
        '
        'Lbu_Pz
        '
        Me.Lbu_Pz.AutoEllipsis = True
        Me.Lbu_Pz.BackColor = System.Drawing.Color.Transparent
        Me.Lbu_Pz.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbu_Pz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbu_Pz.ForeColor = System.Drawing.Color.Black
        Me.Lbu_Pz.Location = New System.Drawing.Point(187, 82)
        Me.Lbu_Pz.Name = "Lbu_Pz"
        Me.Lbu_Pz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbu_Pz.Size = New System.Drawing.Size(84, 20)
        Me.Lbu_Pz.TabIndex = 16
        Me.Lbu_Pz.Text = "[ bar, abs ]"
        Me.Lbu_Pz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LPZ_function
        '
        Me.LPZ_function.BackColor = System.Drawing.Color.Transparent
        Me.LPZ_function.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPZ_function.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPZ_function.ForeColor = System.Drawing.Color.Black
        Me.LPZ_function.Location = New System.Drawing.Point(202, 8)
        Me.LPZ_function.Name = "LPZ_function"
        Me.LPZ_function.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPZ_function.Size = New System.Drawing.Size(93, 21)
        Me.LPZ_function.TabIndex = 22
        Me.LPZ_function.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pic_PV
        '
        Me.Pic_PV.Location = New System.Drawing.Point(480, 160)
        Me.Pic_PV.Name = "Pic_PV"
        Me.Pic_PV.Size = New System.Drawing.Size(33, 33)
        Me.Pic_PV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_PV.TabIndex = 71
        Me.Pic_PV.TabStop = False
        Me.Pic_PV.Visible = False
        '
        'Pic_SES_OK
        '
        Me.Pic_SES_OK.Image = CType(resources.GetObject("Pic_SES_OK.Image"), System.Drawing.Image)
        Me.Pic_SES_OK.Location = New System.Drawing.Point(144, 44)
        Me.Pic_SES_OK.Name = "Pic_SES_OK"
        Me.Pic_SES_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic_SES_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_SES_OK.TabIndex = 89
        Me.Pic_SES_OK.TabStop = False
        Me.Pic_SES_OK.Visible = False
        '
        'Pic_SES_open
        '
        Me.Pic_SES_open.Image = CType(resources.GetObject("Pic_SES_open.Image"), System.Drawing.Image)
        Me.Pic_SES_open.Location = New System.Drawing.Point(144, 44)
        Me.Pic_SES_open.Name = "Pic_SES_open"
        Me.Pic_SES_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic_SES_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_SES_open.TabIndex = 88
        Me.Pic_SES_open.TabStop = False
        Me.Pic_SES_open.Visible = False
        '
        'Pic_right_open_close
        '
        Me.Pic_right_open_close.Image = CType(resources.GetObject("Pic_right_open_close.Image"), System.Drawing.Image)
        Me.Pic_right_open_close.Location = New System.Drawing.Point(274, 120)
        Me.Pic_right_open_close.Name = "Pic_right_open_close"
        Me.Pic_right_open_close.Size = New System.Drawing.Size(72, 72)
        Me.Pic_right_open_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_open_close.TabIndex = 78
        Me.Pic_right_open_close.TabStop = False
        Me.Pic_right_open_close.Visible = False
        '
        'Pic_right_closed_open
        '
        Me.Pic_right_closed_open.Image = CType(resources.GetObject("Pic_right_closed_open.Image"), System.Drawing.Image)
        Me.Pic_right_closed_open.Location = New System.Drawing.Point(274, 120)
        Me.Pic_right_closed_open.Name = "Pic_right_closed_open"
        Me.Pic_right_closed_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic_right_closed_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_closed_open.TabIndex = 77
        Me.Pic_right_closed_open.TabStop = False
        Me.Pic_right_closed_open.Visible = False
        '
        'Pic_right_open_OK
        '
        Me.Pic_right_open_OK.Image = CType(resources.GetObject("Pic_right_open_OK.Image"), System.Drawing.Image)
        Me.Pic_right_open_OK.Location = New System.Drawing.Point(274, 120)
        Me.Pic_right_open_OK.Name = "Pic_right_open_OK"
        Me.Pic_right_open_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic_right_open_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_open_OK.TabIndex = 44
        Me.Pic_right_open_OK.TabStop = False
        Me.Pic_right_open_OK.Visible = False
        '
        'Pic_left_open_close
        '
        Me.Pic_left_open_close.Image = CType(resources.GetObject("Pic_left_open_close.Image"), System.Drawing.Image)
        Me.Pic_left_open_close.Location = New System.Drawing.Point(9, 120)
        Me.Pic_left_open_close.Name = "Pic_left_open_close"
        Me.Pic_left_open_close.Size = New System.Drawing.Size(72, 72)
        Me.Pic_left_open_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_open_close.TabIndex = 76
        Me.Pic_left_open_close.TabStop = False
        Me.Pic_left_open_close.Visible = False
        '
        'Pic_left_closed_open
        '
        Me.Pic_left_closed_open.Image = CType(resources.GetObject("Pic_left_closed_open.Image"), System.Drawing.Image)
        Me.Pic_left_closed_open.Location = New System.Drawing.Point(9, 120)
        Me.Pic_left_closed_open.Name = "Pic_left_closed_open"
        Me.Pic_left_closed_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic_left_closed_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_closed_open.TabIndex = 75
        Me.Pic_left_closed_open.TabStop = False
        Me.Pic_left_closed_open.Visible = False
        '
        'Pic_left_open_OK
        '
        Me.Pic_left_open_OK.Image = CType(resources.GetObject("Pic_left_open_OK.Image"), System.Drawing.Image)
        Me.Pic_left_open_OK.Location = New System.Drawing.Point(9, 120)
        Me.Pic_left_open_OK.Name = "Pic_left_open_OK"
        Me.Pic_left_open_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic_left_open_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_open_OK.TabIndex = 42
        Me.Pic_left_open_OK.TabStop = False
        Me.Pic_left_open_OK.Visible = False
        '
        'Pic_right_closed_OK
        '
        Me.Pic_right_closed_OK.Image = CType(resources.GetObject("Pic_right_closed_OK.Image"), System.Drawing.Image)
        Me.Pic_right_closed_OK.Location = New System.Drawing.Point(274, 120)
        Me.Pic_right_closed_OK.Name = "Pic_right_closed_OK"
        Me.Pic_right_closed_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic_right_closed_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_right_closed_OK.TabIndex = 45
        Me.Pic_right_closed_OK.TabStop = False
        '
        'Pic_left_closed_OK
        '
        Me.Pic_left_closed_OK.Image = CType(resources.GetObject("Pic_left_closed_OK.Image"), System.Drawing.Image)
        Me.Pic_left_closed_OK.Location = New System.Drawing.Point(9, 120)
        Me.Pic_left_closed_OK.Name = "Pic_left_closed_OK"
        Me.Pic_left_closed_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic_left_closed_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_left_closed_OK.TabIndex = 43
        Me.Pic_left_closed_OK.TabStop = False
        Me.Pic_left_closed_OK.Visible = False
        '
        'Pic_igniters_OK
        '
        Me.Pic_igniters_OK.Image = CType(resources.GetObject("Pic_igniters_OK.Image"), System.Drawing.Image)
        Me.Pic_igniters_OK.Location = New System.Drawing.Point(163, 186)
        Me.Pic_igniters_OK.Name = "Pic_igniters_OK"
        Me.Pic_igniters_OK.Size = New System.Drawing.Size(32, 32)
        Me.Pic_igniters_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_igniters_OK.TabIndex = 47
        Me.Pic_igniters_OK.TabStop = False
        Me.Pic_igniters_OK.Visible = False
        '
        'PicNoOutletValve
        '
        Me.PicNoOutletValve.Image = CType(resources.GetObject("PicNoOutletValve.Image"), System.Drawing.Image)
        Me.PicNoOutletValve.Location = New System.Drawing.Point(159, 292)
        Me.PicNoOutletValve.Name = "PicNoOutletValve"
        Me.PicNoOutletValve.Size = New System.Drawing.Size(41, 41)
        Me.PicNoOutletValve.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicNoOutletValve.TabIndex = 37
        Me.PicNoOutletValve.TabStop = False
        Me.PicNoOutletValve.Visible = False
        '
        'Pic_igniters_fail
        '
        Me.Pic_igniters_fail.Image = CType(resources.GetObject("Pic_igniters_fail.Image"), System.Drawing.Image)
        Me.Pic_igniters_fail.Location = New System.Drawing.Point(163, 186)
        Me.Pic_igniters_fail.Name = "Pic_igniters_fail"
        Me.Pic_igniters_fail.Size = New System.Drawing.Size(32, 32)
        Me.Pic_igniters_fail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic_igniters_fail.TabIndex = 33
        Me.Pic_igniters_fail.TabStop = False
        Me.Pic_igniters_fail.Visible = False
        '
        'LPV_function
        '
        Me.LPV_function.BackColor = System.Drawing.Color.Transparent
        Me.LPV_function.Cursor = System.Windows.Forms.Cursors.Default
        Me.LPV_function.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPV_function.ForeColor = System.Drawing.Color.Black
        Me.LPV_function.Location = New System.Drawing.Point(480, 129)
        Me.LPV_function.Name = "LPV_function"
        Me.LPV_function.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LPV_function.Size = New System.Drawing.Size(110, 21)
        Me.LPV_function.TabIndex = 23
        Me.LPV_function.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbu_Pv
        '
        Me.Lbu_Pv.AutoEllipsis = True
        Me.Lbu_Pv.BackColor = System.Drawing.Color.Transparent
        Me.Lbu_Pv.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbu_Pv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbu_Pv.ForeColor = System.Drawing.Color.Black
        Me.Lbu_Pv.Location = New System.Drawing.Point(464, 204)
        Me.Lbu_Pv.Name = "Lbu_Pv"
        Me.Lbu_Pv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbu_Pv.Size = New System.Drawing.Size(95, 20)
        Me.Lbu_Pv.TabIndex = 21
        Me.Lbu_Pv.Text = "[ mbar, abs ]"
        Me.Lbu_Pv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LPV_actual
        '
        Me.LPV_actual.BackColor = System.Drawing.Color.LemonChiffon
        Me.LPV_actual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPV_actual.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPV_actual.ForeColor = System.Drawing.Color.Black
        Me.LPV_actual.Location = New System.Drawing.Point(362, 180)
        Me.LPV_actual.Name = "LPV_actual"
        Me.LPV_actual.Size = New System.Drawing.Size(95, 44)
        Me.LPV_actual.TabIndex = 9
        Me.LPV_actual.Text = "1013"
        Me.LPV_actual.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LPV_setpoint
        '
        Me.LPV_setpoint.BackColor = System.Drawing.Color.Gainsboro
        Me.LPV_setpoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LPV_setpoint.Font = New System.Drawing.Font("Segoe UI", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LPV_setpoint.ForeColor = System.Drawing.Color.Black
        Me.LPV_setpoint.Location = New System.Drawing.Point(362, 129)
        Me.LPV_setpoint.Name = "LPV_setpoint"
        Me.LPV_setpoint.Size = New System.Drawing.Size(95, 44)
        Me.LPV_setpoint.TabIndex = 8
        Me.LPV_setpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl1m3
        '
        Me.Pnl1m3.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.Pnl1m3.BackgroundImage = CType(resources.GetObject("Pnl1m3.BackgroundImage"), System.Drawing.Image)
        Me.Pnl1m3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Pnl1m3.Controls.Add(Me.Lb1m3_PuH)
        Me.Pnl1m3.Controls.Add(Me.Lb1m3_SES)
        Me.Pnl1m3.Controls.Add(Me.Lb1m3_TuH)
        Me.Pnl1m3.Controls.Add(Me.Pic1m3_igniters_OK)
        Me.Pnl1m3.Controls.Add(Me.Pic1m3_igniters_fail)
        Me.Pnl1m3.Controls.Add(Me.Pic1m3_SES_OK)
        Me.Pnl1m3.Controls.Add(Me.Pic1m3_SES_fail)
        Me.Pnl1m3.Location = New System.Drawing.Point(0, 0)
        Me.Pnl1m3.Name = "Pnl1m3"
        Me.Pnl1m3.Size = New System.Drawing.Size(595, 400)
        Me.Pnl1m3.TabIndex = 8
        Me.Pnl1m3.Visible = False
        '
        'Lb1m3_PuH
        '
        Me.Lb1m3_PuH.BackColor = System.Drawing.Color.Transparent
        Me.Lb1m3_PuH.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1m3_PuH.ForeColor = System.Drawing.Color.Black
        Me.Lb1m3_PuH.Location = New System.Drawing.Point(428, 243)
        Me.Lb1m3_PuH.Name = "Lb1m3_PuH"
        Me.Lb1m3_PuH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb1m3_PuH.Size = New System.Drawing.Size(129, 20)
        Me.Lb1m3_PuH.TabIndex = 81
        Me.Lb1m3_PuH.Text = "ambient pressure Pu"
        Me.Lb1m3_PuH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lb1m3_SES
        '
        Me.Lb1m3_SES.BackColor = System.Drawing.Color.Transparent
        Me.Lb1m3_SES.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1m3_SES.ForeColor = System.Drawing.Color.Black
        Me.Lb1m3_SES.Location = New System.Drawing.Point(36, 237)
        Me.Lb1m3_SES.Name = "Lb1m3_SES"
        Me.Lb1m3_SES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb1m3_SES.Size = New System.Drawing.Size(129, 20)
        Me.Lb1m3_SES.TabIndex = 80
        Me.Lb1m3_SES.Text = "safety switch"
        Me.Lb1m3_SES.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb1m3_TuH
        '
        Me.Lb1m3_TuH.BackColor = System.Drawing.Color.Transparent
        Me.Lb1m3_TuH.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb1m3_TuH.ForeColor = System.Drawing.Color.Black
        Me.Lb1m3_TuH.Location = New System.Drawing.Point(75, 103)
        Me.Lb1m3_TuH.Name = "Lb1m3_TuH"
        Me.Lb1m3_TuH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb1m3_TuH.Size = New System.Drawing.Size(129, 20)
        Me.Lb1m3_TuH.TabIndex = 78
        Me.Lb1m3_TuH.Text = "temperature Tu"
        Me.Lb1m3_TuH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pic1m3_igniters_OK
        '
        Me.Pic1m3_igniters_OK.Image = CType(resources.GetObject("Pic1m3_igniters_OK.Image"), System.Drawing.Image)
        Me.Pic1m3_igniters_OK.Location = New System.Drawing.Point(282, 161)
        Me.Pic1m3_igniters_OK.Name = "Pic1m3_igniters_OK"
        Me.Pic1m3_igniters_OK.Size = New System.Drawing.Size(32, 32)
        Me.Pic1m3_igniters_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1m3_igniters_OK.TabIndex = 74
        Me.Pic1m3_igniters_OK.TabStop = False
        Me.Pic1m3_igniters_OK.Visible = False
        '
        'Pic1m3_igniters_fail
        '
        Me.Pic1m3_igniters_fail.Image = CType(resources.GetObject("Pic1m3_igniters_fail.Image"), System.Drawing.Image)
        Me.Pic1m3_igniters_fail.Location = New System.Drawing.Point(282, 161)
        Me.Pic1m3_igniters_fail.Name = "Pic1m3_igniters_fail"
        Me.Pic1m3_igniters_fail.Size = New System.Drawing.Size(32, 32)
        Me.Pic1m3_igniters_fail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1m3_igniters_fail.TabIndex = 73
        Me.Pic1m3_igniters_fail.TabStop = False
        Me.Pic1m3_igniters_fail.Visible = False
        '
        'Pic1m3_SES_OK
        '
        Me.Pic1m3_SES_OK.Image = CType(resources.GetObject("Pic1m3_SES_OK.Image"), System.Drawing.Image)
        Me.Pic1m3_SES_OK.Location = New System.Drawing.Point(117, 161)
        Me.Pic1m3_SES_OK.Name = "Pic1m3_SES_OK"
        Me.Pic1m3_SES_OK.Size = New System.Drawing.Size(32, 32)
        Me.Pic1m3_SES_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1m3_SES_OK.TabIndex = 72
        Me.Pic1m3_SES_OK.TabStop = False
        Me.Pic1m3_SES_OK.Visible = False
        '
        'Pic1m3_SES_fail
        '
        Me.Pic1m3_SES_fail.Image = CType(resources.GetObject("Pic1m3_SES_fail.Image"), System.Drawing.Image)
        Me.Pic1m3_SES_fail.Location = New System.Drawing.Point(117, 161)
        Me.Pic1m3_SES_fail.Name = "Pic1m3_SES_fail"
        Me.Pic1m3_SES_fail.Size = New System.Drawing.Size(32, 32)
        Me.Pic1m3_SES_fail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic1m3_SES_fail.TabIndex = 71
        Me.Pic1m3_SES_fail.TabStop = False
        '
        'PnlFlow310
        '
        Me.PnlFlow310.AutoSize = True
        Me.PnlFlow310.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlFlow310.BackgroundImage = CType(resources.GetObject("PnlFlow310.BackgroundImage"), System.Drawing.Image)
        Me.PnlFlow310.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlFlow310.Controls.Add(Me.Pic310_SES_OK)
        Me.PnlFlow310.Controls.Add(Me.Pic310_right_open_close)
        Me.PnlFlow310.Controls.Add(Me.Pic310_right_closed_open)
        Me.PnlFlow310.Controls.Add(Me.Pic310_right_closed_OK)
        Me.PnlFlow310.Controls.Add(Me.Pic310_left_open_close)
        Me.PnlFlow310.Controls.Add(Me.Pic310_left_closed_open)
        Me.PnlFlow310.Controls.Add(Me.Pic310_left_closed_OK)
        Me.PnlFlow310.Controls.Add(Me.LbDis1)
        Me.PnlFlow310.Controls.Add(Me.LbVac1)
        Me.PnlFlow310.Controls.Add(Me.Pic310_SES_open)
        Me.PnlFlow310.Controls.Add(Me.Pic310_right_open_OK)
        Me.PnlFlow310.Controls.Add(Me.Pic310_left_open_OK)
        Me.PnlFlow310.Controls.Add(Me.Pic310_igniters_OK)
        Me.PnlFlow310.Controls.Add(Me.Pic310_igniters_fail)
        Me.PnlFlow310.Location = New System.Drawing.Point(0, 0)
        Me.PnlFlow310.Name = "PnlFlow310"
        Me.PnlFlow310.Size = New System.Drawing.Size(595, 400)
        Me.PnlFlow310.TabIndex = 6
        Me.PnlFlow310.Visible = False
        '
        'Pic310_SES_OK
        '
        Me.Pic310_SES_OK.Image = CType(resources.GetObject("Pic310_SES_OK.Image"), System.Drawing.Image)
        Me.Pic310_SES_OK.Location = New System.Drawing.Point(150, 47)
        Me.Pic310_SES_OK.Name = "Pic310_SES_OK"
        Me.Pic310_SES_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_SES_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_SES_OK.TabIndex = 87
        Me.Pic310_SES_OK.TabStop = False
        Me.Pic310_SES_OK.Visible = False
        '
        'Pic310_right_open_close
        '
        Me.Pic310_right_open_close.Image = CType(resources.GetObject("Pic310_right_open_close.Image"), System.Drawing.Image)
        Me.Pic310_right_open_close.Location = New System.Drawing.Point(287, 122)
        Me.Pic310_right_open_close.Name = "Pic310_right_open_close"
        Me.Pic310_right_open_close.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_right_open_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_right_open_close.TabIndex = 86
        Me.Pic310_right_open_close.TabStop = False
        '
        'Pic310_right_closed_open
        '
        Me.Pic310_right_closed_open.Image = CType(resources.GetObject("Pic310_right_closed_open.Image"), System.Drawing.Image)
        Me.Pic310_right_closed_open.Location = New System.Drawing.Point(287, 122)
        Me.Pic310_right_closed_open.Name = "Pic310_right_closed_open"
        Me.Pic310_right_closed_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_right_closed_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_right_closed_open.TabIndex = 85
        Me.Pic310_right_closed_open.TabStop = False
        '
        'Pic310_right_closed_OK
        '
        Me.Pic310_right_closed_OK.Image = CType(resources.GetObject("Pic310_right_closed_OK.Image"), System.Drawing.Image)
        Me.Pic310_right_closed_OK.Location = New System.Drawing.Point(287, 122)
        Me.Pic310_right_closed_OK.Name = "Pic310_right_closed_OK"
        Me.Pic310_right_closed_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_right_closed_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_right_closed_OK.TabIndex = 67
        Me.Pic310_right_closed_OK.TabStop = False
        '
        'Pic310_left_open_close
        '
        Me.Pic310_left_open_close.Image = CType(resources.GetObject("Pic310_left_open_close.Image"), System.Drawing.Image)
        Me.Pic310_left_open_close.Location = New System.Drawing.Point(11, 122)
        Me.Pic310_left_open_close.Name = "Pic310_left_open_close"
        Me.Pic310_left_open_close.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_left_open_close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_left_open_close.TabIndex = 84
        Me.Pic310_left_open_close.TabStop = False
        Me.Pic310_left_open_close.Visible = False
        '
        'Pic310_left_closed_open
        '
        Me.Pic310_left_closed_open.Image = CType(resources.GetObject("Pic310_left_closed_open.Image"), System.Drawing.Image)
        Me.Pic310_left_closed_open.Location = New System.Drawing.Point(11, 122)
        Me.Pic310_left_closed_open.Name = "Pic310_left_closed_open"
        Me.Pic310_left_closed_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_left_closed_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_left_closed_open.TabIndex = 83
        Me.Pic310_left_closed_open.TabStop = False
        Me.Pic310_left_closed_open.Visible = False
        '
        'Pic310_left_closed_OK
        '
        Me.Pic310_left_closed_OK.Image = CType(resources.GetObject("Pic310_left_closed_OK.Image"), System.Drawing.Image)
        Me.Pic310_left_closed_OK.Location = New System.Drawing.Point(11, 122)
        Me.Pic310_left_closed_OK.Name = "Pic310_left_closed_OK"
        Me.Pic310_left_closed_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_left_closed_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_left_closed_OK.TabIndex = 65
        Me.Pic310_left_closed_OK.TabStop = False
        Me.Pic310_left_closed_OK.Visible = False
        '
        'LbDis1
        '
        Me.LbDis1.BackColor = System.Drawing.Color.Transparent
        Me.LbDis1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDis1.ForeColor = System.Drawing.Color.Black
        Me.LbDis1.Location = New System.Drawing.Point(490, 286)
        Me.LbDis1.Name = "LbDis1"
        Me.LbDis1.Size = New System.Drawing.Size(100, 30)
        Me.LbDis1.TabIndex = 78
        Me.LbDis1.Text = "air (dispersion)"
        Me.LbDis1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbVac1
        '
        Me.LbVac1.BackColor = System.Drawing.Color.Transparent
        Me.LbVac1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbVac1.ForeColor = System.Drawing.Color.Black
        Me.LbVac1.Location = New System.Drawing.Point(490, 188)
        Me.LbVac1.Name = "LbVac1"
        Me.LbVac1.Size = New System.Drawing.Size(100, 30)
        Me.LbVac1.TabIndex = 77
        Me.LbVac1.Text = "vacuum"
        Me.LbVac1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pic310_SES_open
        '
        Me.Pic310_SES_open.Image = CType(resources.GetObject("Pic310_SES_open.Image"), System.Drawing.Image)
        Me.Pic310_SES_open.Location = New System.Drawing.Point(150, 47)
        Me.Pic310_SES_open.Name = "Pic310_SES_open"
        Me.Pic310_SES_open.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_SES_open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_SES_open.TabIndex = 71
        Me.Pic310_SES_open.TabStop = False
        Me.Pic310_SES_open.Visible = False
        '
        'Pic310_right_open_OK
        '
        Me.Pic310_right_open_OK.Image = CType(resources.GetObject("Pic310_right_open_OK.Image"), System.Drawing.Image)
        Me.Pic310_right_open_OK.Location = New System.Drawing.Point(287, 122)
        Me.Pic310_right_open_OK.Name = "Pic310_right_open_OK"
        Me.Pic310_right_open_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_right_open_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_right_open_OK.TabIndex = 66
        Me.Pic310_right_open_OK.TabStop = False
        Me.Pic310_right_open_OK.Visible = False
        '
        'Pic310_left_open_OK
        '
        Me.Pic310_left_open_OK.Image = CType(resources.GetObject("Pic310_left_open_OK.Image"), System.Drawing.Image)
        Me.Pic310_left_open_OK.Location = New System.Drawing.Point(11, 122)
        Me.Pic310_left_open_OK.Name = "Pic310_left_open_OK"
        Me.Pic310_left_open_OK.Size = New System.Drawing.Size(72, 72)
        Me.Pic310_left_open_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_left_open_OK.TabIndex = 64
        Me.Pic310_left_open_OK.TabStop = False
        Me.Pic310_left_open_OK.Visible = False
        '
        'Pic310_igniters_OK
        '
        Me.Pic310_igniters_OK.Image = CType(resources.GetObject("Pic310_igniters_OK.Image"), System.Drawing.Image)
        Me.Pic310_igniters_OK.Location = New System.Drawing.Point(169, 191)
        Me.Pic310_igniters_OK.Name = "Pic310_igniters_OK"
        Me.Pic310_igniters_OK.Size = New System.Drawing.Size(32, 32)
        Me.Pic310_igniters_OK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_igniters_OK.TabIndex = 69
        Me.Pic310_igniters_OK.TabStop = False
        Me.Pic310_igniters_OK.Visible = False
        '
        'Pic310_igniters_fail
        '
        Me.Pic310_igniters_fail.Image = CType(resources.GetObject("Pic310_igniters_fail.Image"), System.Drawing.Image)
        Me.Pic310_igniters_fail.Location = New System.Drawing.Point(169, 191)
        Me.Pic310_igniters_fail.Name = "Pic310_igniters_fail"
        Me.Pic310_igniters_fail.Size = New System.Drawing.Size(32, 32)
        Me.Pic310_igniters_fail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Pic310_igniters_fail.TabIndex = 59
        Me.Pic310_igniters_fail.TabStop = False
        Me.Pic310_igniters_fail.Visible = False
        '
        'PnlRemote
        '
        Me.PnlRemote.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlRemote.BackgroundImage = CType(resources.GetObject("PnlRemote.BackgroundImage"), System.Drawing.Image)
        Me.PnlRemote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlRemote.Controls.Add(Me.BuSES)
        Me.PnlRemote.Controls.Add(Me.Bu3)
        Me.PnlRemote.Controls.Add(Me.Bu2)
        Me.PnlRemote.Controls.Add(Me.Bu1)
        Me.PnlRemote.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlRemote.Location = New System.Drawing.Point(595, 0)
        Me.PnlRemote.Name = "PnlRemote"
        Me.PnlRemote.Size = New System.Drawing.Size(103, 403)
        Me.PnlRemote.TabIndex = 3
        '
        'BuSES
        '
        Me.BuSES.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.BuSES.FlatAppearance.BorderSize = 0
        Me.BuSES.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BuSES.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuSES.ForeColor = System.Drawing.Color.White
        Me.BuSES.ImageIndex = 4
        Me.BuSES.ImageList = Me.ImageList_Buttons
        Me.BuSES.Location = New System.Drawing.Point(15, 73)
        Me.BuSES.Name = "BuSES"
        Me.BuSES.Size = New System.Drawing.Size(59, 59)
        Me.BuSES.TabIndex = 10
        Me.BuSES.TabStop = False
        Me.BuSES.Text = " Stop"
        Me.BuSES.UseVisualStyleBackColor = False
        '
        'ImageList_Buttons
        '
        Me.ImageList_Buttons.ImageStream = CType(resources.GetObject("ImageList_Buttons.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Buttons.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Buttons.Images.SetKeyName(0, "Remote_button_inaktiv.png")
        Me.ImageList_Buttons.Images.SetKeyName(1, "Remote_button_grau.png")
        Me.ImageList_Buttons.Images.SetKeyName(2, "Remote_button_Next.png")
        Me.ImageList_Buttons.Images.SetKeyName(3, "Remote_button_OK.png")
        Me.ImageList_Buttons.Images.SetKeyName(4, "Remote_button_rot.png")
        '
        'Bu3
        '
        Me.Bu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Bu3.FlatAppearance.BorderSize = 0
        Me.Bu3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu3.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu3.ForeColor = System.Drawing.Color.Black
        Me.Bu3.ImageIndex = 0
        Me.Bu3.ImageList = Me.ImageList_Buttons
        Me.Bu3.Location = New System.Drawing.Point(15, 148)
        Me.Bu3.Name = "Bu3"
        Me.Bu3.Size = New System.Drawing.Size(59, 59)
        Me.Bu3.TabIndex = 11
        Me.Bu3.TabStop = False
        Me.Bu3.UseVisualStyleBackColor = False
        '
        'Bu2
        '
        Me.Bu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Bu2.FlatAppearance.BorderSize = 0
        Me.Bu2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu2.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu2.ForeColor = System.Drawing.Color.Black
        Me.Bu2.ImageIndex = 0
        Me.Bu2.ImageList = Me.ImageList_Buttons
        Me.Bu2.Location = New System.Drawing.Point(15, 223)
        Me.Bu2.Name = "Bu2"
        Me.Bu2.Size = New System.Drawing.Size(59, 59)
        Me.Bu2.TabIndex = 12
        Me.Bu2.TabStop = False
        Me.Bu2.UseVisualStyleBackColor = False
        '
        'Bu1
        '
        Me.Bu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.Bu1.FlatAppearance.BorderSize = 0
        Me.Bu1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu1.ForeColor = System.Drawing.Color.Black
        Me.Bu1.ImageIndex = 0
        Me.Bu1.ImageList = Me.ImageList_Buttons
        Me.Bu1.Location = New System.Drawing.Point(15, 298)
        Me.Bu1.Name = "Bu1"
        Me.Bu1.Size = New System.Drawing.Size(59, 59)
        Me.Bu1.TabIndex = 13
        Me.Bu1.TabStop = False
        Me.Bu1.UseVisualStyleBackColor = False
        '
        'PnlAmplifier
        '
        Me.PnlAmplifier.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(251, Byte), Integer))
        Me.PnlAmplifier.BackgroundImage = CType(resources.GetObject("PnlAmplifier.BackgroundImage"), System.Drawing.Image)
        Me.PnlAmplifier.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlAmplifier.Location = New System.Drawing.Point(0, 0)
        Me.PnlAmplifier.Name = "PnlAmplifier"
        Me.PnlAmplifier.Size = New System.Drawing.Size(595, 400)
        Me.PnlAmplifier.TabIndex = 7
        Me.PnlAmplifier.Visible = False
        '
        'ImageList_Arrows
        '
        Me.ImageList_Arrows.ImageStream = CType(resources.GetObject("ImageList_Arrows.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Arrows.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Arrows.Images.SetKeyName(0, "arrow_OK.png")
        Me.ImageList_Arrows.Images.SetKeyName(1, "arrow_VAC.png")
        Me.ImageList_Arrows.Images.SetKeyName(2, "arrow_AIR.png")
        Me.ImageList_Arrows.Images.SetKeyName(3, "arrow_FUEL.png")
        Me.ImageList_Arrows.Images.SetKeyName(4, "arrow_IGAS.png")
        '
        'K_NEXT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(698, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlSphere)
        Me.Controls.Add(Me.PnlSettings)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.PnlInfo)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_NEXT"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlInfo.ResumeLayout(False)
        Me.PnlInfo.PerformLayout()
        Me.PnlPssFrame.ResumeLayout(False)
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlSettings.ResumeLayout(False)
        Me.PnlSettings.PerformLayout()
        Me.PnlSphere.ResumeLayout(False)
        Me.PnlSphere.PerformLayout()
        Me.PnlFlow311.ResumeLayout(False)
        Me.PnlCAG.ResumeLayout(False)
        Me.PnlFlow311_dispersion.ResumeLayout(False)
        CType(Me.Pic_PZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_PV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SES_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_SES_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_open_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_closed_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_open_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_open_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_closed_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_open_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_right_closed_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_left_closed_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_igniters_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicNoOutletValve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_igniters_fail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl1m3.ResumeLayout(False)
        CType(Me.Pic1m3_igniters_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1m3_igniters_fail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1m3_SES_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic1m3_SES_fail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlFlow310.ResumeLayout(False)
        CType(Me.Pic310_SES_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_right_open_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_right_closed_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_right_closed_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_left_open_close, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_left_closed_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_left_closed_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_SES_open, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_right_open_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_left_open_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_igniters_OK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic310_igniters_fail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlRemote.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ChkAuto As System.Windows.Forms.CheckBox
    Friend WithEvents PnlPssFrame As System.Windows.Forms.Panel
    Friend WithEvents PnlPssValue As System.Windows.Forms.Panel
    Friend WithEvents ChkClean As System.Windows.Forms.CheckBox
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents PnlSettings As System.Windows.Forms.Panel
    Friend WithEvents Txt_Vol As System.Windows.Forms.TextBox
    Friend WithEvents Txt_XPar As System.Windows.Forms.TextBox
    Public WithEvents Lb_g20 As System.Windows.Forms.Label
    Public WithEvents Lb_InertOxy As System.Windows.Forms.Label
    Public WithEvents Txt_tv As System.Windows.Forms.TextBox
    Public WithEvents Txt_InertOxy As System.Windows.Forms.TextBox
    Friend WithEvents PnlSphere As System.Windows.Forms.Panel
    Friend WithEvents PnlFlow311 As System.Windows.Forms.Panel
    Friend WithEvents PnlCAG As System.Windows.Forms.Panel
    Friend WithEvents Chk_Simulate As System.Windows.Forms.CheckBox
    Friend WithEvents LbStatus As System.Windows.Forms.Label
    Friend WithEvents LbVmon As System.Windows.Forms.Label
    Friend WithEvents LbVctrl As System.Windows.Forms.Label
    Friend WithEvents LbStatus1 As System.Windows.Forms.Label
    Friend WithEvents LbVmon1 As System.Windows.Forms.Label
    Friend WithEvents LbVctrl1 As System.Windows.Forms.Label
    Friend WithEvents Lb_charged As System.Windows.Forms.Label
    Friend WithEvents PnlFlow311_dispersion As System.Windows.Forms.Panel
    Friend WithEvents LPZ_setpoint As System.Windows.Forms.Label
    Friend WithEvents LPZ_actual As System.Windows.Forms.Label
    Friend WithEvents Pic_PZ As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_PV As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_SES_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_SES_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_open_close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_closed_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_open_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_open_close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_closed_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_open_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_right_closed_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_left_closed_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_igniters_OK As System.Windows.Forms.PictureBox
    Friend WithEvents PicNoOutletValve As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_igniters_fail As System.Windows.Forms.PictureBox
    Friend WithEvents LPV_actual As System.Windows.Forms.Label
    Friend WithEvents LPV_setpoint As System.Windows.Forms.Label
    Friend WithEvents Pnl1m3 As System.Windows.Forms.Panel
    Friend WithEvents Pic1m3_igniters_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1m3_igniters_fail As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1m3_SES_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic1m3_SES_fail As System.Windows.Forms.PictureBox
    Friend WithEvents PnlFlow310 As System.Windows.Forms.Panel
    Friend WithEvents Pic310_SES_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_right_open_close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_right_closed_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_right_closed_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_left_open_close As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_left_closed_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_left_closed_OK As System.Windows.Forms.PictureBox
    Friend WithEvents LbDis1 As System.Windows.Forms.Label
    Friend WithEvents LbVac1 As System.Windows.Forms.Label
    Friend WithEvents Pic310_SES_open As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_right_open_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_left_open_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_igniters_OK As System.Windows.Forms.PictureBox
    Friend WithEvents Pic310_igniters_fail As System.Windows.Forms.PictureBox
    Friend WithEvents PnlRemote As System.Windows.Forms.Panel
    Friend WithEvents BuSES As System.Windows.Forms.Button
    Friend WithEvents ImageList_Buttons As System.Windows.Forms.ImageList
    Friend WithEvents Bu3 As System.Windows.Forms.Button
    Friend WithEvents Bu2 As System.Windows.Forms.Button
    Friend WithEvents Bu1 As System.Windows.Forms.Button
    Friend WithEvents PnlAmplifier As System.Windows.Forms.Panel
    Friend WithEvents ImageList_Arrows As System.Windows.Forms.ImageList
End Class
