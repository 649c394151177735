<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class K_NXS311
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
    Public WithEvents Lbvti As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_NXS311))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdDefaultSettings = New System.Windows.Forms.Button()
        Me.CmdOK = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.LbtiDefa = New System.Windows.Forms.Label()
        Me.Lbvti = New System.Windows.Forms.Label()
        Me.LbvTdiMax = New System.Windows.Forms.Label()
        Me.LbTdiMaxDefa = New System.Windows.Forms.Label()
        Me.PnlClean1 = New System.Windows.Forms.Panel()
        Me.PnlClean = New System.Windows.Forms.Panel()
        Me.LbClean = New System.Windows.Forms.Label()
        Me.Lbvtp = New System.Windows.Forms.Label()
        Me.LbtpDefa = New System.Windows.Forms.Label()
        Me.ChkPump = New System.Windows.Forms.CheckBox()
        Me.LbvTw = New System.Windows.Forms.Label()
        Me.LbTwDef = New System.Windows.Forms.Label()
        Me.ChkTempCtrl = New System.Windows.Forms.CheckBox()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.Trigger = New System.Windows.Forms.Label()
        Me.PnlAll1 = New System.Windows.Forms.Panel()
        Me.PnlAll = New System.Windows.Forms.Panel()
        Me.LbtdiDef = New System.Windows.Forms.Label()
        Me.LbPzDef = New System.Windows.Forms.Label()
        Me.LbPeDef = New System.Windows.Forms.Label()
        Me.LbPiDef = New System.Windows.Forms.Label()
        Me.LbtaDef = New System.Windows.Forms.Label()
        Me.LbtvDef = New System.Windows.Forms.Label()
        Me.LbtdDef = New System.Windows.Forms.Label()
        Me.LbPdDef = New System.Windows.Forms.Label()
        Me.LbPexDef = New System.Windows.Forms.Label()
        Me.Lbtdi = New System.Windows.Forms.Label()
        Me.LbPz = New System.Windows.Forms.Label()
        Me.LbPe = New System.Windows.Forms.Label()
        Me.LbPi = New System.Windows.Forms.Label()
        Me.Lbta = New System.Windows.Forms.Label()
        Me.Lbtv = New System.Windows.Forms.Label()
        Me.Lbtd = New System.Windows.Forms.Label()
        Me.LbPd = New System.Windows.Forms.Label()
        Me.LbPex = New System.Windows.Forms.Label()
        Me.PnlCtrl1 = New System.Windows.Forms.Panel()
        Me.PnlCtrl = New System.Windows.Forms.Panel()
        Me.LbCtrl = New System.Windows.Forms.Label()
        Me.PnlPress1 = New System.Windows.Forms.Panel()
        Me.PnlPress = New System.Windows.Forms.Panel()
        Me.LbPress = New System.Windows.Forms.Label()
        Me.LbvPi = New System.Windows.Forms.Label()
        Me.LbPzDefa = New System.Windows.Forms.Label()
        Me.LbvPe = New System.Windows.Forms.Label()
        Me.LbPiDefa = New System.Windows.Forms.Label()
        Me.LbPeDefa = New System.Windows.Forms.Label()
        Me.LbvPz = New System.Windows.Forms.Label()
        Me.PnlDef = New System.Windows.Forms.Panel()
        Me.LbCleaning = New System.Windows.Forms.Label()
        Me.LbInlet = New System.Windows.Forms.Label()
        Me.LbPover = New System.Windows.Forms.Label()
        Me.LbIgnition = New System.Windows.Forms.Label()
        Me.LbPabs = New System.Windows.Forms.Label()
        Me.PicDef = New System.Windows.Forms.PictureBox()
        Me.PnlClean1.SuspendLayout()
        Me.PnlClean.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlAll1.SuspendLayout()
        Me.PnlAll.SuspendLayout()
        Me.PnlCtrl1.SuspendLayout()
        Me.PnlCtrl.SuspendLayout()
        Me.PnlPress1.SuspendLayout()
        Me.PnlPress.SuspendLayout()
        Me.PnlDef.SuspendLayout()
        CType(Me.PicDef, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdOK.Location = New System.Drawing.Point(8, 44)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(42, 42)
        Me.CmdOK.TabIndex = 0
        Me.CmdOK.TabStop = False
        Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOK, " save settings and exit   ")
        Me.CmdOK.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(1110, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 159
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
        'LbtiDefa
        '
        Me.LbtiDefa.AutoEllipsis = True
        Me.LbtiDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbtiDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtiDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtiDefa.ForeColor = System.Drawing.Color.Black
        Me.LbtiDefa.Location = New System.Drawing.Point(3, 65)
        Me.LbtiDefa.Name = "LbtiDefa"
        Me.LbtiDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtiDefa.Size = New System.Drawing.Size(265, 22)
        Me.LbtiDefa.TabIndex = 18
        Me.LbtiDefa.Text = "ti = dust storage refill  [s]"
        Me.LbtiDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbvti
        '
        Me.Lbvti.BackColor = System.Drawing.Color.White
        Me.Lbvti.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbvti.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbvti.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbvti.ForeColor = System.Drawing.Color.Black
        Me.Lbvti.Location = New System.Drawing.Point(280, 65)
        Me.Lbvti.Name = "Lbvti"
        Me.Lbvti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbvti.Size = New System.Drawing.Size(75, 22)
        Me.Lbvti.TabIndex = 0
        Me.Lbvti.Text = "?"
        Me.Lbvti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbvTdiMax
        '
        Me.LbvTdiMax.BackColor = System.Drawing.Color.White
        Me.LbvTdiMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvTdiMax.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvTdiMax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvTdiMax.ForeColor = System.Drawing.Color.Black
        Me.LbvTdiMax.Location = New System.Drawing.Point(280, 35)
        Me.LbvTdiMax.Name = "LbvTdiMax"
        Me.LbvTdiMax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvTdiMax.Size = New System.Drawing.Size(75, 22)
        Me.LbvTdiMax.TabIndex = 0
        Me.LbvTdiMax.Text = "?"
        Me.LbvTdiMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbTdiMaxDefa
        '
        Me.LbTdiMaxDefa.AutoEllipsis = True
        Me.LbTdiMaxDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbTdiMaxDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTdiMaxDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTdiMaxDefa.ForeColor = System.Drawing.Color.Black
        Me.LbTdiMaxDefa.Location = New System.Drawing.Point(3, 35)
        Me.LbTdiMaxDefa.Name = "LbTdiMaxDefa"
        Me.LbTdiMaxDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbTdiMaxDefa.Size = New System.Drawing.Size(265, 22)
        Me.LbTdiMaxDefa.TabIndex = 18
        Me.LbTdiMaxDefa.Text = "tdi = maximum delay  [ms]"
        Me.LbTdiMaxDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlClean1
        '
        Me.PnlClean1.BackColor = System.Drawing.Color.White
        Me.PnlClean1.Controls.Add(Me.PnlClean)
        Me.PnlClean1.Location = New System.Drawing.Point(319, 526)
        Me.PnlClean1.Name = "PnlClean1"
        Me.PnlClean1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlClean1.Size = New System.Drawing.Size(376, 128)
        Me.PnlClean1.TabIndex = 3
        Me.PnlClean1.TabStop = True
        '
        'PnlClean
        '
        Me.PnlClean.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlClean.Controls.Add(Me.LbClean)
        Me.PnlClean.Controls.Add(Me.LbvTdiMax)
        Me.PnlClean.Controls.Add(Me.Lbvtp)
        Me.PnlClean.Controls.Add(Me.LbTdiMaxDefa)
        Me.PnlClean.Controls.Add(Me.Lbvti)
        Me.PnlClean.Controls.Add(Me.LbtpDefa)
        Me.PnlClean.Controls.Add(Me.LbtiDefa)
        Me.PnlClean.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlClean.Location = New System.Drawing.Point(1, 1)
        Me.PnlClean.Name = "PnlClean"
        Me.PnlClean.Size = New System.Drawing.Size(374, 126)
        Me.PnlClean.TabIndex = 0
        Me.PnlClean.TabStop = True
        '
        'LbClean
        '
        Me.LbClean.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbClean.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbClean.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbClean.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbClean.ForeColor = System.Drawing.Color.Black
        Me.LbClean.Location = New System.Drawing.Point(0, 0)
        Me.LbClean.Name = "LbClean"
        Me.LbClean.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbClean.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbClean.Size = New System.Drawing.Size(374, 25)
        Me.LbClean.TabIndex = 221
        Me.LbClean.Text = "parameters"
        Me.LbClean.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbvtp
        '
        Me.Lbvtp.BackColor = System.Drawing.Color.White
        Me.Lbvtp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbvtp.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbvtp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbvtp.ForeColor = System.Drawing.Color.Black
        Me.Lbvtp.Location = New System.Drawing.Point(280, 95)
        Me.Lbvtp.Name = "Lbvtp"
        Me.Lbvtp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbvtp.Size = New System.Drawing.Size(75, 22)
        Me.Lbvtp.TabIndex = 1
        Me.Lbvtp.Text = "?"
        Me.Lbvtp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbtpDefa
        '
        Me.LbtpDefa.AutoEllipsis = True
        Me.LbtpDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbtpDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtpDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtpDefa.ForeColor = System.Drawing.Color.Black
        Me.LbtpDefa.Location = New System.Drawing.Point(3, 95)
        Me.LbtpDefa.Name = "LbtpDefa"
        Me.LbtpDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtpDefa.Size = New System.Drawing.Size(265, 22)
        Me.LbtpDefa.TabIndex = 30
        Me.LbtpDefa.Text = "tp = purge right valve  [s]"
        Me.LbtpDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkPump
        '
        Me.ChkPump.AutoEllipsis = True
        Me.ChkPump.BackColor = System.Drawing.Color.Transparent
        Me.ChkPump.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPump.Location = New System.Drawing.Point(4, 95)
        Me.ChkPump.Name = "ChkPump"
        Me.ChkPump.Size = New System.Drawing.Size(210, 22)
        Me.ChkPump.TabIndex = 2
        Me.ChkPump.Text = "relay for vacuum pump    "
        Me.ChkPump.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPump.UseVisualStyleBackColor = False
        '
        'LbvTw
        '
        Me.LbvTw.BackColor = System.Drawing.Color.White
        Me.LbvTw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvTw.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvTw.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvTw.ForeColor = System.Drawing.Color.Black
        Me.LbvTw.Location = New System.Drawing.Point(200, 35)
        Me.LbvTw.Name = "LbvTw"
        Me.LbvTw.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvTw.Size = New System.Drawing.Size(75, 22)
        Me.LbvTw.TabIndex = 0
        Me.LbvTw.Text = "?"
        Me.LbvTw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbTwDef
        '
        Me.LbTwDef.AutoEllipsis = True
        Me.LbTwDef.BackColor = System.Drawing.Color.Transparent
        Me.LbTwDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbTwDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbTwDef.ForeColor = System.Drawing.Color.Black
        Me.LbTwDef.Location = New System.Drawing.Point(1, 35)
        Me.LbTwDef.Name = "LbTwDef"
        Me.LbTwDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbTwDef.Size = New System.Drawing.Size(185, 22)
        Me.LbTwDef.TabIndex = 210
        Me.LbTwDef.Text = "temperature setpoint  [°C]"
        Me.LbTwDef.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChkTempCtrl
        '
        Me.ChkTempCtrl.AutoEllipsis = True
        Me.ChkTempCtrl.BackColor = System.Drawing.Color.Transparent
        Me.ChkTempCtrl.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkTempCtrl.Location = New System.Drawing.Point(4, 65)
        Me.ChkTempCtrl.Name = "ChkTempCtrl"
        Me.ChkTempCtrl.Size = New System.Drawing.Size(210, 22)
        Me.ChkTempCtrl.TabIndex = 2
        Me.ChkTempCtrl.Text = "temperature automatic    "
        Me.ChkTempCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkTempCtrl.UseVisualStyleBackColor = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(1162, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(142, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Test settings (TELTEFEN311)"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.Trigger)
        Me.PnlCmd.Controls.Add(Me.CmdDefaultSettings)
        Me.PnlCmd.Controls.Add(Me.CmdOK)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(1104, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
        Me.PnlCmd.TabIndex = 2
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(22, 14)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 195
        Me.Trigger.Visible = False
        '
        'PnlAll1
        '
        Me.PnlAll1.BackColor = System.Drawing.Color.White
        Me.PnlAll1.Controls.Add(Me.PnlAll)
        Me.PnlAll1.Location = New System.Drawing.Point(22, 50)
        Me.PnlAll1.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlAll1.Name = "PnlAll1"
        Me.PnlAll1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlAll1.Size = New System.Drawing.Size(1057, 665)
        Me.PnlAll1.TabIndex = 0
        Me.PnlAll1.TabStop = True
        '
        'PnlAll
        '
        Me.PnlAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.PnlAll.Controls.Add(Me.LbtdiDef)
        Me.PnlAll.Controls.Add(Me.LbPzDef)
        Me.PnlAll.Controls.Add(Me.LbPeDef)
        Me.PnlAll.Controls.Add(Me.LbPiDef)
        Me.PnlAll.Controls.Add(Me.LbtaDef)
        Me.PnlAll.Controls.Add(Me.LbtvDef)
        Me.PnlAll.Controls.Add(Me.LbtdDef)
        Me.PnlAll.Controls.Add(Me.LbPdDef)
        Me.PnlAll.Controls.Add(Me.LbPexDef)
        Me.PnlAll.Controls.Add(Me.Lbtdi)
        Me.PnlAll.Controls.Add(Me.PnlClean1)
        Me.PnlAll.Controls.Add(Me.LbPz)
        Me.PnlAll.Controls.Add(Me.LbPe)
        Me.PnlAll.Controls.Add(Me.LbPi)
        Me.PnlAll.Controls.Add(Me.Lbta)
        Me.PnlAll.Controls.Add(Me.Lbtv)
        Me.PnlAll.Controls.Add(Me.Lbtd)
        Me.PnlAll.Controls.Add(Me.LbPd)
        Me.PnlAll.Controls.Add(Me.LbPex)
        Me.PnlAll.Controls.Add(Me.PnlCtrl1)
        Me.PnlAll.Controls.Add(Me.PnlPress1)
        Me.PnlAll.Controls.Add(Me.PnlDef)
        Me.PnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlAll.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlAll.Location = New System.Drawing.Point(1, 1)
        Me.PnlAll.Name = "PnlAll"
        Me.PnlAll.Size = New System.Drawing.Size(1055, 663)
        Me.PnlAll.TabIndex = 0
        Me.PnlAll.TabStop = True
        '
        'LbtdiDef
        '
        Me.LbtdiDef.AutoEllipsis = True
        Me.LbtdiDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtdiDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtdiDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtdiDef.ForeColor = System.Drawing.Color.Black
        Me.LbtdiDef.Location = New System.Drawing.Point(773, 315)
        Me.LbtdiDef.Name = "LbtdiDef"
        Me.LbtdiDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtdiDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtdiDef.TabIndex = 214
        Me.LbtdiDef.Text = "=  ignition delay of igniters"
        Me.LbtdiDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPzDef
        '
        Me.LbPzDef.AutoEllipsis = True
        Me.LbPzDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPzDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPzDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPzDef.ForeColor = System.Drawing.Color.Black
        Me.LbPzDef.Location = New System.Drawing.Point(773, 225)
        Me.LbPzDef.Name = "LbPzDef"
        Me.LbPzDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPzDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPzDef.TabIndex = 213
        Me.LbPzDef.Text = "=  pressure of dust dispersion [abs]"
        Me.LbPzDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPeDef
        '
        Me.LbPeDef.AutoEllipsis = True
        Me.LbPeDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPeDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPeDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPeDef.ForeColor = System.Drawing.Color.Black
        Me.LbPeDef.Location = New System.Drawing.Point(773, 195)
        Me.LbPeDef.Name = "LbPeDef"
        Me.LbPeDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPeDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPeDef.TabIndex = 212
        Me.LbPeDef.Text = "=  pressure after evacuation [abs]"
        Me.LbPeDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPiDef
        '
        Me.LbPiDef.AutoEllipsis = True
        Me.LbPiDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPiDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPiDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPiDef.ForeColor = System.Drawing.Color.Black
        Me.LbPiDef.Location = New System.Drawing.Point(773, 165)
        Me.LbPiDef.Name = "LbPiDef"
        Me.LbPiDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPiDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPiDef.TabIndex = 211
        Me.LbPiDef.Text = "=  initial pressure [abs]"
        Me.LbPiDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtaDef
        '
        Me.LbtaDef.AutoEllipsis = True
        Me.LbtaDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtaDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtaDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtaDef.ForeColor = System.Drawing.Color.Black
        Me.LbtaDef.Location = New System.Drawing.Point(773, 255)
        Me.LbtaDef.Name = "LbtaDef"
        Me.LbtaDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtaDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtaDef.TabIndex = 210
        Me.LbtaDef.Text = "=  power-on time of outlet valve"
        Me.LbtaDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtvDef
        '
        Me.LbtvDef.AutoEllipsis = True
        Me.LbtvDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtvDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtvDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtvDef.ForeColor = System.Drawing.Color.Black
        Me.LbtvDef.Location = New System.Drawing.Point(773, 345)
        Me.LbtvDef.Name = "LbtvDef"
        Me.LbtvDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtvDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtvDef.TabIndex = 209
        Me.LbtvDef.Text = "=  ignition delay time"
        Me.LbtvDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbtdDef
        '
        Me.LbtdDef.AutoEllipsis = True
        Me.LbtdDef.BackColor = System.Drawing.Color.Transparent
        Me.LbtdDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbtdDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbtdDef.ForeColor = System.Drawing.Color.Black
        Me.LbtdDef.Location = New System.Drawing.Point(773, 285)
        Me.LbtdDef.Name = "LbtdDef"
        Me.LbtdDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbtdDef.Size = New System.Drawing.Size(275, 22)
        Me.LbtdDef.TabIndex = 208
        Me.LbtdDef.Text = "=  time delay of the outlet valve"
        Me.LbtdDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPdDef
        '
        Me.LbPdDef.AutoEllipsis = True
        Me.LbPdDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPdDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPdDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPdDef.ForeColor = System.Drawing.Color.Black
        Me.LbPdDef.Location = New System.Drawing.Point(773, 135)
        Me.LbPdDef.Name = "LbPdDef"
        Me.LbPdDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPdDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPdDef.TabIndex = 207
        Me.LbPdDef.Text = "=  blow-in pressure difference"
        Me.LbPdDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbPexDef
        '
        Me.LbPexDef.AutoEllipsis = True
        Me.LbPexDef.BackColor = System.Drawing.Color.Transparent
        Me.LbPexDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPexDef.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPexDef.ForeColor = System.Drawing.Color.Black
        Me.LbPexDef.Location = New System.Drawing.Point(773, 105)
        Me.LbPexDef.Name = "LbPexDef"
        Me.LbPexDef.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPexDef.Size = New System.Drawing.Size(275, 22)
        Me.LbPexDef.TabIndex = 206
        Me.LbPexDef.Text = "=  explosion overpressure"
        Me.LbPexDef.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbtdi
        '
        Me.Lbtdi.AutoEllipsis = True
        Me.Lbtdi.BackColor = System.Drawing.Color.Transparent
        Me.Lbtdi.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtdi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtdi.ForeColor = System.Drawing.Color.Black
        Me.Lbtdi.Location = New System.Drawing.Point(706, 315)
        Me.Lbtdi.Name = "Lbtdi"
        Me.Lbtdi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtdi.Size = New System.Drawing.Size(61, 22)
        Me.Lbtdi.TabIndex = 205
        Me.Lbtdi.Text = "tdi"
        Me.Lbtdi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPz
        '
        Me.LbPz.AutoEllipsis = True
        Me.LbPz.BackColor = System.Drawing.Color.Transparent
        Me.LbPz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPz.ForeColor = System.Drawing.Color.Black
        Me.LbPz.Location = New System.Drawing.Point(706, 225)
        Me.LbPz.Name = "LbPz"
        Me.LbPz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPz.Size = New System.Drawing.Size(61, 22)
        Me.LbPz.TabIndex = 204
        Me.LbPz.Text = "Pz"
        Me.LbPz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPe
        '
        Me.LbPe.AutoEllipsis = True
        Me.LbPe.BackColor = System.Drawing.Color.Transparent
        Me.LbPe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPe.ForeColor = System.Drawing.Color.Black
        Me.LbPe.Location = New System.Drawing.Point(706, 195)
        Me.LbPe.Name = "LbPe"
        Me.LbPe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPe.Size = New System.Drawing.Size(61, 22)
        Me.LbPe.TabIndex = 203
        Me.LbPe.Text = "Pe"
        Me.LbPe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPi
        '
        Me.LbPi.AutoEllipsis = True
        Me.LbPi.BackColor = System.Drawing.Color.Transparent
        Me.LbPi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPi.ForeColor = System.Drawing.Color.Black
        Me.LbPi.Location = New System.Drawing.Point(706, 165)
        Me.LbPi.Name = "LbPi"
        Me.LbPi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPi.Size = New System.Drawing.Size(61, 22)
        Me.LbPi.TabIndex = 202
        Me.LbPi.Text = "Pi"
        Me.LbPi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbta
        '
        Me.Lbta.AutoEllipsis = True
        Me.Lbta.BackColor = System.Drawing.Color.Transparent
        Me.Lbta.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbta.ForeColor = System.Drawing.Color.Black
        Me.Lbta.Location = New System.Drawing.Point(706, 255)
        Me.Lbta.Name = "Lbta"
        Me.Lbta.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbta.Size = New System.Drawing.Size(61, 22)
        Me.Lbta.TabIndex = 201
        Me.Lbta.Text = "ta"
        Me.Lbta.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbtv
        '
        Me.Lbtv.AutoEllipsis = True
        Me.Lbtv.BackColor = System.Drawing.Color.Transparent
        Me.Lbtv.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtv.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtv.ForeColor = System.Drawing.Color.Black
        Me.Lbtv.Location = New System.Drawing.Point(706, 345)
        Me.Lbtv.Name = "Lbtv"
        Me.Lbtv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtv.Size = New System.Drawing.Size(61, 22)
        Me.Lbtv.TabIndex = 200
        Me.Lbtv.Text = "tv"
        Me.Lbtv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lbtd
        '
        Me.Lbtd.AutoEllipsis = True
        Me.Lbtd.BackColor = System.Drawing.Color.Transparent
        Me.Lbtd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbtd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbtd.ForeColor = System.Drawing.Color.Black
        Me.Lbtd.Location = New System.Drawing.Point(706, 285)
        Me.Lbtd.Name = "Lbtd"
        Me.Lbtd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbtd.Size = New System.Drawing.Size(61, 22)
        Me.Lbtd.TabIndex = 199
        Me.Lbtd.Text = "td"
        Me.Lbtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPd
        '
        Me.LbPd.AutoEllipsis = True
        Me.LbPd.BackColor = System.Drawing.Color.Transparent
        Me.LbPd.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPd.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPd.ForeColor = System.Drawing.Color.Black
        Me.LbPd.Location = New System.Drawing.Point(706, 135)
        Me.LbPd.Name = "LbPd"
        Me.LbPd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPd.Size = New System.Drawing.Size(61, 22)
        Me.LbPd.TabIndex = 198
        Me.LbPd.Text = "Pd"
        Me.LbPd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPex
        '
        Me.LbPex.AutoEllipsis = True
        Me.LbPex.BackColor = System.Drawing.Color.Transparent
        Me.LbPex.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPex.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPex.ForeColor = System.Drawing.Color.Black
        Me.LbPex.Location = New System.Drawing.Point(706, 105)
        Me.LbPex.Name = "LbPex"
        Me.LbPex.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPex.Size = New System.Drawing.Size(61, 22)
        Me.LbPex.TabIndex = 197
        Me.LbPex.Text = "Pex"
        Me.LbPex.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlCtrl1
        '
        Me.PnlCtrl1.BackColor = System.Drawing.Color.White
        Me.PnlCtrl1.Controls.Add(Me.PnlCtrl)
        Me.PnlCtrl1.Location = New System.Drawing.Point(10, 526)
        Me.PnlCtrl1.Name = "PnlCtrl1"
        Me.PnlCtrl1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCtrl1.Size = New System.Drawing.Size(296, 128)
        Me.PnlCtrl1.TabIndex = 1
        Me.PnlCtrl1.TabStop = True
        '
        'PnlCtrl
        '
        Me.PnlCtrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlCtrl.Controls.Add(Me.LbCtrl)
        Me.PnlCtrl.Controls.Add(Me.ChkTempCtrl)
        Me.PnlCtrl.Controls.Add(Me.LbvTw)
        Me.PnlCtrl.Controls.Add(Me.ChkPump)
        Me.PnlCtrl.Controls.Add(Me.LbTwDef)
        Me.PnlCtrl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCtrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlCtrl.Location = New System.Drawing.Point(1, 1)
        Me.PnlCtrl.Name = "PnlCtrl"
        Me.PnlCtrl.Size = New System.Drawing.Size(294, 126)
        Me.PnlCtrl.TabIndex = 0
        Me.PnlCtrl.TabStop = True
        '
        'LbCtrl
        '
        Me.LbCtrl.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbCtrl.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCtrl.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbCtrl.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCtrl.ForeColor = System.Drawing.Color.Black
        Me.LbCtrl.Location = New System.Drawing.Point(0, 0)
        Me.LbCtrl.Name = "LbCtrl"
        Me.LbCtrl.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbCtrl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCtrl.Size = New System.Drawing.Size(294, 25)
        Me.LbCtrl.TabIndex = 221
        Me.LbCtrl.Text = "control"
        Me.LbCtrl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlPress1
        '
        Me.PnlPress1.BackColor = System.Drawing.Color.White
        Me.PnlPress1.Controls.Add(Me.PnlPress)
        Me.PnlPress1.Location = New System.Drawing.Point(708, 526)
        Me.PnlPress1.Name = "PnlPress1"
        Me.PnlPress1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPress1.Size = New System.Drawing.Size(336, 128)
        Me.PnlPress1.TabIndex = 0
        Me.PnlPress1.TabStop = True
        '
        'PnlPress
        '
        Me.PnlPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.PnlPress.Controls.Add(Me.LbPress)
        Me.PnlPress.Controls.Add(Me.LbvPi)
        Me.PnlPress.Controls.Add(Me.LbPzDefa)
        Me.PnlPress.Controls.Add(Me.LbvPe)
        Me.PnlPress.Controls.Add(Me.LbPiDefa)
        Me.PnlPress.Controls.Add(Me.LbPeDefa)
        Me.PnlPress.Controls.Add(Me.LbvPz)
        Me.PnlPress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPress.Location = New System.Drawing.Point(1, 1)
        Me.PnlPress.Name = "PnlPress"
        Me.PnlPress.Size = New System.Drawing.Size(334, 126)
        Me.PnlPress.TabIndex = 220
        '
        'LbPress
        '
        Me.LbPress.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.LbPress.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPress.Dock = System.Windows.Forms.DockStyle.Top
        Me.LbPress.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPress.ForeColor = System.Drawing.Color.Black
        Me.LbPress.Location = New System.Drawing.Point(0, 0)
        Me.LbPress.Name = "LbPress"
        Me.LbPress.Padding = New System.Windows.Forms.Padding(12, 0, 0, 0)
        Me.LbPress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPress.Size = New System.Drawing.Size(334, 25)
        Me.LbPress.TabIndex = 221
        Me.LbPress.Text = "pressures"
        Me.LbPress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbvPi
        '
        Me.LbvPi.BackColor = System.Drawing.Color.White
        Me.LbvPi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvPi.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvPi.ForeColor = System.Drawing.Color.Black
        Me.LbvPi.Location = New System.Drawing.Point(240, 65)
        Me.LbvPi.Name = "LbvPi"
        Me.LbvPi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvPi.Size = New System.Drawing.Size(75, 22)
        Me.LbvPi.TabIndex = 0
        Me.LbvPi.Text = "?"
        Me.LbvPi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPzDefa
        '
        Me.LbPzDefa.AutoEllipsis = True
        Me.LbPzDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbPzDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPzDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPzDefa.ForeColor = System.Drawing.Color.Black
        Me.LbPzDefa.Location = New System.Drawing.Point(3, 95)
        Me.LbPzDefa.Name = "LbPzDefa"
        Me.LbPzDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPzDefa.Size = New System.Drawing.Size(225, 22)
        Me.LbPzDefa.TabIndex = 212
        Me.LbPzDefa.Text = "Pz = dust dispersion  [mbar,abs]"
        Me.LbPzDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbvPe
        '
        Me.LbvPe.BackColor = System.Drawing.Color.Gainsboro
        Me.LbvPe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvPe.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvPe.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvPe.ForeColor = System.Drawing.Color.Black
        Me.LbvPe.Location = New System.Drawing.Point(240, 35)
        Me.LbvPe.Name = "LbvPe"
        Me.LbvPe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvPe.Size = New System.Drawing.Size(75, 22)
        Me.LbvPe.TabIndex = 1
        Me.LbvPe.Text = "?"
        Me.LbvPe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPiDefa
        '
        Me.LbPiDefa.AutoEllipsis = True
        Me.LbPiDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbPiDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPiDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPiDefa.ForeColor = System.Drawing.Color.Black
        Me.LbPiDefa.Location = New System.Drawing.Point(3, 65)
        Me.LbPiDefa.Name = "LbPiDefa"
        Me.LbPiDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPiDefa.Size = New System.Drawing.Size(225, 22)
        Me.LbPiDefa.TabIndex = 203
        Me.LbPiDefa.Text = "Pi = initial  [mbar,abs]"
        Me.LbPiDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbPeDefa
        '
        Me.LbPeDefa.AutoEllipsis = True
        Me.LbPeDefa.BackColor = System.Drawing.Color.Transparent
        Me.LbPeDefa.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPeDefa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPeDefa.ForeColor = System.Drawing.Color.Black
        Me.LbPeDefa.Location = New System.Drawing.Point(3, 35)
        Me.LbPeDefa.Name = "LbPeDefa"
        Me.LbPeDefa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPeDefa.Size = New System.Drawing.Size(225, 22)
        Me.LbPeDefa.TabIndex = 202
        Me.LbPeDefa.Text = "Pe = ecacuation  [mbar,abs]"
        Me.LbPeDefa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbvPz
        '
        Me.LbvPz.BackColor = System.Drawing.Color.White
        Me.LbvPz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbvPz.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbvPz.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbvPz.ForeColor = System.Drawing.Color.Black
        Me.LbvPz.Location = New System.Drawing.Point(240, 95)
        Me.LbvPz.Name = "LbvPz"
        Me.LbvPz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbvPz.Size = New System.Drawing.Size(75, 22)
        Me.LbvPz.TabIndex = 217
        Me.LbvPz.Text = "?"
        Me.LbvPz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PnlDef
        '
        Me.PnlDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.PnlDef.Controls.Add(Me.LbCleaning)
        Me.PnlDef.Controls.Add(Me.LbInlet)
        Me.PnlDef.Controls.Add(Me.LbPover)
        Me.PnlDef.Controls.Add(Me.LbIgnition)
        Me.PnlDef.Controls.Add(Me.LbPabs)
        Me.PnlDef.Controls.Add(Me.PicDef)
        Me.PnlDef.Location = New System.Drawing.Point(0, 0)
        Me.PnlDef.Name = "PnlDef"
        Me.PnlDef.Size = New System.Drawing.Size(695, 514)
        Me.PnlDef.TabIndex = 195
        '
        'LbCleaning
        '
        Me.LbCleaning.BackColor = System.Drawing.Color.Transparent
        Me.LbCleaning.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCleaning.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCleaning.ForeColor = System.Drawing.Color.Black
        Me.LbCleaning.Location = New System.Drawing.Point(400, 343)
        Me.LbCleaning.Name = "LbCleaning"
        Me.LbCleaning.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCleaning.Size = New System.Drawing.Size(181, 22)
        Me.LbCleaning.TabIndex = 216
        Me.LbCleaning.Text = "cleaning"
        Me.LbCleaning.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbInlet
        '
        Me.LbInlet.BackColor = System.Drawing.Color.Transparent
        Me.LbInlet.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbInlet.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInlet.ForeColor = System.Drawing.Color.Black
        Me.LbInlet.Location = New System.Drawing.Point(87, 414)
        Me.LbInlet.Name = "LbInlet"
        Me.LbInlet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbInlet.Size = New System.Drawing.Size(200, 18)
        Me.LbInlet.TabIndex = 216
        Me.LbInlet.Text = "inlet valve"
        Me.LbInlet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPover
        '
        Me.LbPover.BackColor = System.Drawing.Color.Transparent
        Me.LbPover.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPover.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPover.ForeColor = System.Drawing.Color.Black
        Me.LbPover.Location = New System.Drawing.Point(429, 10)
        Me.LbPover.Name = "LbPover"
        Me.LbPover.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPover.Size = New System.Drawing.Size(153, 22)
        Me.LbPover.TabIndex = 216
        Me.LbPover.Text = "P overpressure"
        Me.LbPover.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbIgnition
        '
        Me.LbIgnition.BackColor = System.Drawing.Color.Transparent
        Me.LbIgnition.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbIgnition.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbIgnition.ForeColor = System.Drawing.Color.Red
        Me.LbIgnition.Location = New System.Drawing.Point(259, 14)
        Me.LbIgnition.Name = "LbIgnition"
        Me.LbIgnition.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbIgnition.Size = New System.Drawing.Size(126, 22)
        Me.LbIgnition.TabIndex = 216
        Me.LbIgnition.Text = "ignition"
        Me.LbIgnition.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbPabs
        '
        Me.LbPabs.BackColor = System.Drawing.Color.Transparent
        Me.LbPabs.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbPabs.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbPabs.ForeColor = System.Drawing.Color.Black
        Me.LbPabs.Location = New System.Drawing.Point(51, 10)
        Me.LbPabs.Name = "LbPabs"
        Me.LbPabs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbPabs.Size = New System.Drawing.Size(146, 22)
        Me.LbPabs.TabIndex = 215
        Me.LbPabs.Text = "P absolute"
        Me.LbPabs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PicDef
        '
        Me.PicDef.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicDef.Image = CType(resources.GetObject("PicDef.Image"), System.Drawing.Image)
        Me.PicDef.Location = New System.Drawing.Point(50, 10)
        Me.PicDef.Name = "PicDef"
        Me.PicDef.Size = New System.Drawing.Size(532, 494)
        Me.PicDef.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicDef.TabIndex = 22
        Me.PicDef.TabStop = False
        '
        'K_NXS311
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1162, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlAll1)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(11, 178)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_NXS311"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlClean1.ResumeLayout(False)
        Me.PnlClean.ResumeLayout(False)
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlAll1.ResumeLayout(False)
        Me.PnlAll.ResumeLayout(False)
        Me.PnlCtrl1.ResumeLayout(False)
        Me.PnlCtrl.ResumeLayout(False)
        Me.PnlPress1.ResumeLayout(False)
        Me.PnlPress.ResumeLayout(False)
        Me.PnlDef.ResumeLayout(False)
        CType(Me.PicDef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdDefaultSettings As System.Windows.Forms.Button
    Public WithEvents LbtiDefa As System.Windows.Forms.Label
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Public WithEvents LbtpDefa As System.Windows.Forms.Label
    Public WithEvents Lbvtp As System.Windows.Forms.Label
    Friend WithEvents ChkPump As System.Windows.Forms.CheckBox
    Public WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents PnlAll1 As System.Windows.Forms.Panel
    Friend WithEvents PnlAll As System.Windows.Forms.Panel
    Friend WithEvents PnlDef As System.Windows.Forms.Panel
    Public WithEvents PicDef As System.Windows.Forms.PictureBox
    Public WithEvents LbPiDefa As System.Windows.Forms.Label
    Public WithEvents LbPeDefa As System.Windows.Forms.Label
    Friend WithEvents ChkTempCtrl As System.Windows.Forms.CheckBox
    Public WithEvents LbTwDef As System.Windows.Forms.Label
    Public WithEvents LbvTw As System.Windows.Forms.Label
    Public WithEvents LbPzDefa As System.Windows.Forms.Label
    Public WithEvents LbvPz As System.Windows.Forms.Label
    Public WithEvents LbvPi As System.Windows.Forms.Label
    Public WithEvents LbvPe As System.Windows.Forms.Label
    Public WithEvents Trigger As System.Windows.Forms.Label
    Friend WithEvents PnlPress As System.Windows.Forms.Panel
    Public WithEvents LbPress As System.Windows.Forms.Label
    Friend WithEvents PnlPress1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCtrl1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCtrl As System.Windows.Forms.Panel
    Public WithEvents LbCtrl As System.Windows.Forms.Label
    Friend WithEvents PnlClean1 As System.Windows.Forms.Panel
    Friend WithEvents PnlClean As System.Windows.Forms.Panel
    Public WithEvents LbClean As System.Windows.Forms.Label
    Public WithEvents LbvTdiMax As System.Windows.Forms.Label
    Public WithEvents LbTdiMaxDefa As System.Windows.Forms.Label
    Public WithEvents Lbta As System.Windows.Forms.Label
    Public WithEvents Lbtv As System.Windows.Forms.Label
    Public WithEvents Lbtd As System.Windows.Forms.Label
    Public WithEvents LbPd As System.Windows.Forms.Label
    Public WithEvents LbPex As System.Windows.Forms.Label
    Public WithEvents LbPe As System.Windows.Forms.Label
    Public WithEvents LbPi As System.Windows.Forms.Label
    Public WithEvents Lbtdi As System.Windows.Forms.Label
    Public WithEvents LbPz As System.Windows.Forms.Label
    Public WithEvents LbtdiDef As System.Windows.Forms.Label
    Public WithEvents LbPzDef As System.Windows.Forms.Label
    Public WithEvents LbPeDef As System.Windows.Forms.Label
    Public WithEvents LbPiDef As System.Windows.Forms.Label
    Public WithEvents LbtaDef As System.Windows.Forms.Label
    Public WithEvents LbtvDef As System.Windows.Forms.Label
    Public WithEvents LbtdDef As System.Windows.Forms.Label
    Public WithEvents LbPdDef As System.Windows.Forms.Label
    Public WithEvents LbPexDef As System.Windows.Forms.Label
    Public WithEvents LbPabs As System.Windows.Forms.Label
    Public WithEvents LbInlet As System.Windows.Forms.Label
    Public WithEvents LbPover As System.Windows.Forms.Label
    Public WithEvents LbIgnition As System.Windows.Forms.Label
    Public WithEvents LbCleaning As System.Windows.Forms.Label
#End Region
End Class
