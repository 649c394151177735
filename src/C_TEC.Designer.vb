Partial Class C_TEC
  Inherits System.Windows.Forms.Form
  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer. 
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(C_TEC))
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
    Me.CmdExit = New System.Windows.Forms.Button
    Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
    Me.ComIcon = New System.Windows.Forms.PictureBox
    Me.CmdStart = New System.Windows.Forms.Button
    Me.CmdStop = New System.Windows.Forms.Button
    Me.CmdRefresh = New System.Windows.Forms.Button
    Me.CmdClear = New System.Windows.Forms.Button
    Me.PnlMe = New System.Windows.Forms.Panel
    Me.LbMe = New System.Windows.Forms.Label
    Me.PnlCmd = New System.Windows.Forms.Panel
    Me.PnlISDU = New System.Windows.Forms.Panel
    Me.ChkWrite = New System.Windows.Forms.CheckBox
    Me.LbBytes = New System.Windows.Forms.Label
    Me.TxtIndex = New System.Windows.Forms.TextBox
    Me.CboBytes = New System.Windows.Forms.ComboBox
    Me.LbIndex = New System.Windows.Forms.Label
    Me.TxtSubindex = New System.Windows.Forms.TextBox
    Me.LbData = New System.Windows.Forms.Label
    Me.LbSubindex = New System.Windows.Forms.Label
    Me.TxtData = New System.Windows.Forms.TextBox
    Me.CboPort = New System.Windows.Forms.ComboBox
    Me.CboMaster = New System.Windows.Forms.ComboBox
    Me.CmdOK = New System.Windows.Forms.Button
    Me.Trigger = New System.Windows.Forms.Label
    Me.FgReq = New System.Windows.Forms.DataGridView
    Me.Col_index = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_3 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_4 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_5 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_6 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_7 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_8 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_9 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_10 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_11 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_12 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_13 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_14 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.Col_15 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.FgResp = New System.Windows.Forms.DataGridView
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.PnlCmd2 = New System.Windows.Forms.Panel
    Me.CboSetup = New System.Windows.Forms.ComboBox
    Me.ChkPXB = New System.Windows.Forms.CheckBox
    Me.ChkPXA = New System.Windows.Forms.CheckBox
    Me.ChkLVB = New System.Windows.Forms.CheckBox
    Me.ChkLVA = New System.Windows.Forms.CheckBox
    Me.OptChar = New System.Windows.Forms.RadioButton
    Me.OptHex = New System.Windows.Forms.RadioButton
    Me.OptDec = New System.Windows.Forms.RadioButton
    Me.FgCNTSTA = New System.Windows.Forms.DataGridView
    Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
    Me.PnlTopCmds = New System.Windows.Forms.Panel
    Me.TabMaster = New System.Windows.Forms.Button
    Me.TabLVA = New System.Windows.Forms.Button
    Me.TabLVB = New System.Windows.Forms.Button
    Me.TabPXA = New System.Windows.Forms.Button
    Me.TabPXB = New System.Windows.Forms.Button
    CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlMe.SuspendLayout()
    Me.PnlCmd.SuspendLayout()
    Me.PnlISDU.SuspendLayout()
    CType(Me.FgReq, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FgResp, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlCmd2.SuspendLayout()
    CType(Me.FgCNTSTA, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.PnlTopCmds.SuspendLayout()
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
    Me.CmdExit.Location = New System.Drawing.Point(1109, 3)
    Me.CmdExit.Name = "CmdExit"
    Me.CmdExit.Size = New System.Drawing.Size(48, 32)
    Me.CmdExit.TabIndex = 162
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
    'ComIcon
    '
    Me.ComIcon.BackColor = System.Drawing.Color.Transparent
    Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
    Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
    Me.ComIcon.Location = New System.Drawing.Point(1112, 27)
    Me.ComIcon.Name = "ComIcon"
    Me.ComIcon.Size = New System.Drawing.Size(38, 15)
    Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.ComIcon.TabIndex = 141
    Me.ComIcon.TabStop = False
    Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
    Me.ComIcon.Visible = False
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
    Me.CmdStart.Location = New System.Drawing.Point(1108, 8)
    Me.CmdStart.Name = "CmdStart"
    Me.CmdStart.Size = New System.Drawing.Size(42, 42)
    Me.CmdStart.TabIndex = 177
    Me.CmdStart.TabStop = False
    Me.CmdStart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.ToolTip1.SetToolTip(Me.CmdStart, " start ")
    Me.CmdStart.UseVisualStyleBackColor = False
    '
    'CmdStop
    '
    Me.CmdStop.BackColor = System.Drawing.Color.Transparent
    Me.CmdStop.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdStop.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.CmdStop.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
    Me.CmdStop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
    Me.CmdStop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
    Me.CmdStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CmdStop.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdStop.Image = CType(resources.GetObject("CmdStop.Image"), System.Drawing.Image)
    Me.CmdStop.Location = New System.Drawing.Point(1108, 8)
    Me.CmdStop.Name = "CmdStop"
    Me.CmdStop.Size = New System.Drawing.Size(42, 42)
    Me.CmdStop.TabIndex = 178
    Me.CmdStop.TabStop = False
    Me.CmdStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.ToolTip1.SetToolTip(Me.CmdStop, " stop ")
    Me.CmdStop.UseVisualStyleBackColor = False
    Me.CmdStop.Visible = False
    '
    'CmdRefresh
    '
    Me.CmdRefresh.BackColor = System.Drawing.Color.Transparent
    Me.CmdRefresh.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdRefresh.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.CmdRefresh.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
    Me.CmdRefresh.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
    Me.CmdRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
    Me.CmdRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CmdRefresh.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdRefresh.Image = CType(resources.GetObject("CmdRefresh.Image"), System.Drawing.Image)
    Me.CmdRefresh.Location = New System.Drawing.Point(395, 8)
    Me.CmdRefresh.Name = "CmdRefresh"
    Me.CmdRefresh.Size = New System.Drawing.Size(42, 42)
    Me.CmdRefresh.TabIndex = 142
    Me.CmdRefresh.TabStop = False
    Me.CmdRefresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.CmdRefresh.UseVisualStyleBackColor = False
    '
    'CmdClear
    '
    Me.CmdClear.BackColor = System.Drawing.Color.Transparent
    Me.CmdClear.Cursor = System.Windows.Forms.Cursors.Default
    Me.CmdClear.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.CmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.CmdClear.ForeColor = System.Drawing.SystemColors.ControlText
    Me.CmdClear.Image = CType(resources.GetObject("CmdClear.Image"), System.Drawing.Image)
    Me.CmdClear.Location = New System.Drawing.Point(318, 8)
    Me.CmdClear.Name = "CmdClear"
    Me.CmdClear.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.CmdClear.Size = New System.Drawing.Size(42, 42)
    Me.CmdClear.TabIndex = 143
    Me.CmdClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.CmdClear.UseVisualStyleBackColor = False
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
    Me.PnlMe.TabIndex = 168
    '
    'LbMe
    '
    Me.LbMe.AutoSize = True
    Me.LbMe.BackColor = System.Drawing.Color.Transparent
    Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
    Me.LbMe.ForeColor = System.Drawing.Color.White
    Me.LbMe.Location = New System.Drawing.Point(17, 12)
    Me.LbMe.Name = "LbMe"
    Me.LbMe.Size = New System.Drawing.Size(144, 17)
    Me.LbMe.TabIndex = 157
    Me.LbMe.Text = "TEConcept  IO-Link  API"
    Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'PnlCmd
    '
    Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.PnlCmd.Controls.Add(Me.PnlISDU)
    Me.PnlCmd.Controls.Add(Me.CboPort)
    Me.PnlCmd.Controls.Add(Me.CboMaster)
    Me.PnlCmd.Controls.Add(Me.CmdOK)
    Me.PnlCmd.Controls.Add(Me.ComIcon)
    Me.PnlCmd.Controls.Add(Me.CmdRefresh)
    Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
    Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnlCmd.ForeColor = System.Drawing.Color.Black
    Me.PnlCmd.Location = New System.Drawing.Point(0, 98)
    Me.PnlCmd.Name = "PnlCmd"
    Me.PnlCmd.Size = New System.Drawing.Size(1162, 58)
    Me.PnlCmd.TabIndex = 196
    '
    'PnlISDU
    '
    Me.PnlISDU.BackColor = System.Drawing.Color.Transparent
    Me.PnlISDU.Controls.Add(Me.ChkWrite)
    Me.PnlISDU.Controls.Add(Me.LbBytes)
    Me.PnlISDU.Controls.Add(Me.TxtIndex)
    Me.PnlISDU.Controls.Add(Me.CboBytes)
    Me.PnlISDU.Controls.Add(Me.LbIndex)
    Me.PnlISDU.Controls.Add(Me.TxtSubindex)
    Me.PnlISDU.Controls.Add(Me.LbData)
    Me.PnlISDU.Controls.Add(Me.LbSubindex)
    Me.PnlISDU.Controls.Add(Me.TxtData)
    Me.PnlISDU.Location = New System.Drawing.Point(492, 0)
    Me.PnlISDU.Name = "PnlISDU"
    Me.PnlISDU.Size = New System.Drawing.Size(412, 58)
    Me.PnlISDU.TabIndex = 214
    '
    'ChkWrite
    '
    Me.ChkWrite.BackColor = System.Drawing.Color.Transparent
    Me.ChkWrite.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ChkWrite.ForeColor = System.Drawing.Color.Black
    Me.ChkWrite.Location = New System.Drawing.Point(5, 27)
    Me.ChkWrite.Name = "ChkWrite"
    Me.ChkWrite.Size = New System.Drawing.Size(70, 23)
    Me.ChkWrite.TabIndex = 207
    Me.ChkWrite.Text = "write"
    Me.ChkWrite.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.ChkWrite.UseVisualStyleBackColor = False
    '
    'LbBytes
    '
    Me.LbBytes.BackColor = System.Drawing.Color.Transparent
    Me.LbBytes.ForeColor = System.Drawing.Color.Black
    Me.LbBytes.Location = New System.Drawing.Point(237, 8)
    Me.LbBytes.Name = "LbBytes"
    Me.LbBytes.Size = New System.Drawing.Size(70, 17)
    Me.LbBytes.TabIndex = 213
    Me.LbBytes.Text = "bytes"
    Me.LbBytes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TxtIndex
    '
    Me.TxtIndex.Location = New System.Drawing.Point(85, 27)
    Me.TxtIndex.Name = "TxtIndex"
    Me.TxtIndex.Size = New System.Drawing.Size(70, 23)
    Me.TxtIndex.TabIndex = 205
    Me.TxtIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'CboBytes
    '
    Me.CboBytes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboBytes.FormattingEnabled = True
    Me.CboBytes.Location = New System.Drawing.Point(237, 27)
    Me.CboBytes.Name = "CboBytes"
    Me.CboBytes.Size = New System.Drawing.Size(70, 23)
    Me.CboBytes.TabIndex = 212
    '
    'LbIndex
    '
    Me.LbIndex.BackColor = System.Drawing.Color.Transparent
    Me.LbIndex.ForeColor = System.Drawing.Color.Black
    Me.LbIndex.Location = New System.Drawing.Point(85, 8)
    Me.LbIndex.Name = "LbIndex"
    Me.LbIndex.Size = New System.Drawing.Size(70, 17)
    Me.LbIndex.TabIndex = 206
    Me.LbIndex.Text = "index"
    Me.LbIndex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TxtSubindex
    '
    Me.TxtSubindex.Location = New System.Drawing.Point(161, 27)
    Me.TxtSubindex.Name = "TxtSubindex"
    Me.TxtSubindex.Size = New System.Drawing.Size(70, 23)
    Me.TxtSubindex.TabIndex = 208
    Me.TxtSubindex.Text = "0"
    Me.TxtSubindex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'LbData
    '
    Me.LbData.BackColor = System.Drawing.Color.Transparent
    Me.LbData.ForeColor = System.Drawing.Color.Black
    Me.LbData.Location = New System.Drawing.Point(313, 8)
    Me.LbData.Name = "LbData"
    Me.LbData.Size = New System.Drawing.Size(70, 17)
    Me.LbData.TabIndex = 211
    Me.LbData.Text = "data"
    Me.LbData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'LbSubindex
    '
    Me.LbSubindex.BackColor = System.Drawing.Color.Transparent
    Me.LbSubindex.ForeColor = System.Drawing.Color.Black
    Me.LbSubindex.Location = New System.Drawing.Point(161, 8)
    Me.LbSubindex.Name = "LbSubindex"
    Me.LbSubindex.Size = New System.Drawing.Size(70, 17)
    Me.LbSubindex.TabIndex = 209
    Me.LbSubindex.Text = "subindex"
    Me.LbSubindex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'TxtData
    '
    Me.TxtData.Location = New System.Drawing.Point(313, 27)
    Me.TxtData.Name = "TxtData"
    Me.TxtData.Size = New System.Drawing.Size(70, 23)
    Me.TxtData.TabIndex = 210
    Me.TxtData.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'CboPort
    '
    Me.CboPort.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboPort.FormattingEnabled = True
    Me.CboPort.Location = New System.Drawing.Point(15, 17)
    Me.CboPort.Name = "CboPort"
    Me.CboPort.Size = New System.Drawing.Size(298, 25)
    Me.CboPort.TabIndex = 201
    Me.CboPort.Visible = False
    '
    'CboMaster
    '
    Me.CboMaster.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboMaster.FormattingEnabled = True
    Me.CboMaster.Location = New System.Drawing.Point(15, 17)
    Me.CboMaster.Name = "CboMaster"
    Me.CboMaster.Size = New System.Drawing.Size(298, 25)
    Me.CboMaster.TabIndex = 204
    Me.CboMaster.Visible = False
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
    Me.CmdOK.Location = New System.Drawing.Point(318, 8)
    Me.CmdOK.Name = "CmdOK"
    Me.CmdOK.Size = New System.Drawing.Size(42, 42)
    Me.CmdOK.TabIndex = 203
    Me.CmdOK.TabStop = False
    Me.CmdOK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
    Me.CmdOK.UseVisualStyleBackColor = False
    '
    'Trigger
    '
    Me.Trigger.BackColor = System.Drawing.Color.Yellow
    Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
    Me.Trigger.ForeColor = System.Drawing.Color.Black
    Me.Trigger.Location = New System.Drawing.Point(12, 43)
    Me.Trigger.Name = "Trigger"
    Me.Trigger.Size = New System.Drawing.Size(13, 13)
    Me.Trigger.TabIndex = 197
    Me.Trigger.Visible = False
    '
    'FgReq
    '
    Me.FgReq.AllowUserToAddRows = False
    Me.FgReq.AllowUserToDeleteRows = False
    Me.FgReq.AllowUserToResizeColumns = False
    Me.FgReq.AllowUserToResizeRows = False
    Me.FgReq.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.FgReq.BorderStyle = System.Windows.Forms.BorderStyle.None
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle7.BackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
    Me.FgReq.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
    Me.FgReq.ColumnHeadersHeight = 25
    Me.FgReq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.FgReq.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_index, Me.Col_0, Me.Col_1, Me.Col_2, Me.Col_3, Me.Col_4, Me.Col_5, Me.Col_6, Me.Col_7, Me.Col_8, Me.Col_9, Me.Col_10, Me.Col_11, Me.Col_12, Me.Col_13, Me.Col_14, Me.Col_15})
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle16.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.FgReq.DefaultCellStyle = DataGridViewCellStyle16
    Me.FgReq.Dock = System.Windows.Forms.DockStyle.Top
    Me.FgReq.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
    Me.FgReq.EnableHeadersVisualStyles = False
    Me.FgReq.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.FgReq.Location = New System.Drawing.Point(0, 156)
    Me.FgReq.MultiSelect = False
    Me.FgReq.Name = "FgReq"
    Me.FgReq.RowHeadersVisible = False
    Me.FgReq.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.FgReq.RowsDefaultCellStyle = DataGridViewCellStyle17
    Me.FgReq.RowTemplate.Height = 20
    Me.FgReq.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.FgReq.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    Me.FgReq.ShowCellErrors = False
    Me.FgReq.ShowCellToolTips = False
    Me.FgReq.ShowEditingIcon = False
    Me.FgReq.ShowRowErrors = False
    Me.FgReq.Size = New System.Drawing.Size(1162, 122)
    Me.FgReq.TabIndex = 199
    Me.FgReq.TabStop = False
    Me.FgReq.Visible = False
    '
    'Col_index
    '
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.ControlText
    Me.Col_index.DefaultCellStyle = DataGridViewCellStyle14
    Me.Col_index.Frozen = True
    Me.Col_index.HeaderText = "request"
    Me.Col_index.Name = "Col_index"
    Me.Col_index.ReadOnly = True
    Me.Col_index.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_index.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_index.Width = 80
    '
    'Col_0
    '
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
    Me.Col_0.DefaultCellStyle = DataGridViewCellStyle15
    Me.Col_0.Frozen = True
    Me.Col_0.HeaderText = "FID"
    Me.Col_0.Name = "Col_0"
    Me.Col_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_0.Width = 40
    '
    'Col_1
    '
    DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
    Me.Col_1.DefaultCellStyle = DataGridViewCellStyle18
    Me.Col_1.Frozen = True
    Me.Col_1.HeaderText = "len"
    Me.Col_1.Name = "Col_1"
    Me.Col_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_1.Width = 40
    '
    'Col_2
    '
    Me.Col_2.Frozen = True
    Me.Col_2.HeaderText = "LVB 1"
    Me.Col_2.Name = "Col_2"
    Me.Col_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_2.Width = 40
    '
    'Col_3
    '
    Me.Col_3.Frozen = True
    Me.Col_3.HeaderText = "LVB 0"
    Me.Col_3.Name = "Col_3"
    Me.Col_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_3.Width = 40
    '
    'Col_4
    '
    Me.Col_4.Frozen = True
    Me.Col_4.HeaderText = "PA 1"
    Me.Col_4.Name = "Col_4"
    Me.Col_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_4.Width = 40
    '
    'Col_5
    '
    Me.Col_5.Frozen = True
    Me.Col_5.HeaderText = "PA 0"
    Me.Col_5.Name = "Col_5"
    Me.Col_5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_5.Width = 40
    '
    'Col_6
    '
    Me.Col_6.Frozen = True
    Me.Col_6.HeaderText = "LVB 1"
    Me.Col_6.Name = "Col_6"
    Me.Col_6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_6.Width = 40
    '
    'Col_7
    '
    Me.Col_7.Frozen = True
    Me.Col_7.HeaderText = "LVB 0"
    Me.Col_7.Name = "Col_7"
    Me.Col_7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_7.Width = 40
    '
    'Col_8
    '
    Me.Col_8.Frozen = True
    Me.Col_8.HeaderText = "PB 1"
    Me.Col_8.Name = "Col_8"
    Me.Col_8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_8.Width = 40
    '
    'Col_9
    '
    Me.Col_9.Frozen = True
    Me.Col_9.HeaderText = "PB 0"
    Me.Col_9.Name = "Col_9"
    Me.Col_9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_9.Width = 40
    '
    'Col_10
    '
    Me.Col_10.Frozen = True
    Me.Col_10.HeaderText = "out A"
    Me.Col_10.Name = "Col_10"
    Me.Col_10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_10.Width = 40
    '
    'Col_11
    '
    Me.Col_11.Frozen = True
    Me.Col_11.HeaderText = "out B"
    Me.Col_11.Name = "Col_11"
    Me.Col_11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_11.Width = 40
    '
    'Col_12
    '
    Me.Col_12.Frozen = True
    Me.Col_12.HeaderText = "12"
    Me.Col_12.Name = "Col_12"
    Me.Col_12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_12.Width = 40
    '
    'Col_13
    '
    Me.Col_13.Frozen = True
    Me.Col_13.HeaderText = "13"
    Me.Col_13.Name = "Col_13"
    Me.Col_13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_13.Width = 40
    '
    'Col_14
    '
    Me.Col_14.Frozen = True
    Me.Col_14.HeaderText = "14"
    Me.Col_14.Name = "Col_14"
    Me.Col_14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_14.Width = 40
    '
    'Col_15
    '
    Me.Col_15.Frozen = True
    Me.Col_15.HeaderText = "15"
    Me.Col_15.Name = "Col_15"
    Me.Col_15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Col_15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Col_15.Width = 40
    '
    'FgResp
    '
    Me.FgResp.AllowUserToAddRows = False
    Me.FgResp.AllowUserToDeleteRows = False
    Me.FgResp.AllowUserToResizeColumns = False
    Me.FgResp.AllowUserToResizeRows = False
    Me.FgResp.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.FgResp.BorderStyle = System.Windows.Forms.BorderStyle.None
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
    Me.FgResp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
    Me.FgResp.ColumnHeadersHeight = 25
    Me.FgResp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.FgResp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.FgResp.DefaultCellStyle = DataGridViewCellStyle10
    Me.FgResp.Dock = System.Windows.Forms.DockStyle.Top
    Me.FgResp.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
    Me.FgResp.EnableHeadersVisualStyles = False
    Me.FgResp.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.FgResp.Location = New System.Drawing.Point(0, 336)
    Me.FgResp.MultiSelect = False
    Me.FgResp.Name = "FgResp"
    Me.FgResp.RowHeadersVisible = False
    Me.FgResp.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.FgResp.RowsDefaultCellStyle = DataGridViewCellStyle12
    Me.FgResp.RowTemplate.Height = 20
    Me.FgResp.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.FgResp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    Me.FgResp.ShowCellErrors = False
    Me.FgResp.ShowCellToolTips = False
    Me.FgResp.ShowEditingIcon = False
    Me.FgResp.ShowRowErrors = False
    Me.FgResp.Size = New System.Drawing.Size(1162, 122)
    Me.FgResp.TabIndex = 200
    Me.FgResp.TabStop = False
    Me.FgResp.Visible = False
    '
    'DataGridViewTextBoxColumn1
    '
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.ControlText
    Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle13
    Me.DataGridViewTextBoxColumn1.Frozen = True
    Me.DataGridViewTextBoxColumn1.HeaderText = "response"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.ReadOnly = True
    Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn1.Width = 80
    '
    'DataGridViewTextBoxColumn2
    '
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
    Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle11
    Me.DataGridViewTextBoxColumn2.Frozen = True
    Me.DataGridViewTextBoxColumn2.HeaderText = "FID"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn2.Width = 40
    '
    'DataGridViewTextBoxColumn3
    '
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
    Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
    Me.DataGridViewTextBoxColumn3.Frozen = True
    Me.DataGridViewTextBoxColumn3.HeaderText = "len"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn3.Width = 40
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.Frozen = True
    Me.DataGridViewTextBoxColumn4.HeaderText = "LVB 1"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn4.Width = 40
    '
    'DataGridViewTextBoxColumn5
    '
    Me.DataGridViewTextBoxColumn5.Frozen = True
    Me.DataGridViewTextBoxColumn5.HeaderText = "LVB 0"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn5.Width = 40
    '
    'DataGridViewTextBoxColumn6
    '
    Me.DataGridViewTextBoxColumn6.Frozen = True
    Me.DataGridViewTextBoxColumn6.HeaderText = "PA 1"
    Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
    Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn6.Width = 40
    '
    'DataGridViewTextBoxColumn7
    '
    Me.DataGridViewTextBoxColumn7.Frozen = True
    Me.DataGridViewTextBoxColumn7.HeaderText = "PA 0"
    Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
    Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn7.Width = 40
    '
    'DataGridViewTextBoxColumn8
    '
    Me.DataGridViewTextBoxColumn8.Frozen = True
    Me.DataGridViewTextBoxColumn8.HeaderText = "LVA 1"
    Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
    Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn8.Width = 40
    '
    'DataGridViewTextBoxColumn9
    '
    Me.DataGridViewTextBoxColumn9.Frozen = True
    Me.DataGridViewTextBoxColumn9.HeaderText = "LVA 0"
    Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
    Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn9.Width = 40
    '
    'DataGridViewTextBoxColumn10
    '
    Me.DataGridViewTextBoxColumn10.Frozen = True
    Me.DataGridViewTextBoxColumn10.HeaderText = "PB 1"
    Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
    Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn10.Width = 40
    '
    'DataGridViewTextBoxColumn11
    '
    Me.DataGridViewTextBoxColumn11.Frozen = True
    Me.DataGridViewTextBoxColumn11.HeaderText = "PB 0"
    Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
    Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn11.Width = 40
    '
    'DataGridViewTextBoxColumn12
    '
    Me.DataGridViewTextBoxColumn12.Frozen = True
    Me.DataGridViewTextBoxColumn12.HeaderText = "out A"
    Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
    Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn12.Width = 40
    '
    'DataGridViewTextBoxColumn13
    '
    Me.DataGridViewTextBoxColumn13.Frozen = True
    Me.DataGridViewTextBoxColumn13.HeaderText = "out B"
    Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
    Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn13.Width = 40
    '
    'DataGridViewTextBoxColumn14
    '
    Me.DataGridViewTextBoxColumn14.Frozen = True
    Me.DataGridViewTextBoxColumn14.HeaderText = "12"
    Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
    Me.DataGridViewTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn14.Width = 40
    '
    'DataGridViewTextBoxColumn15
    '
    Me.DataGridViewTextBoxColumn15.Frozen = True
    Me.DataGridViewTextBoxColumn15.HeaderText = "13"
    Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
    Me.DataGridViewTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn15.Width = 40
    '
    'DataGridViewTextBoxColumn16
    '
    Me.DataGridViewTextBoxColumn16.Frozen = True
    Me.DataGridViewTextBoxColumn16.HeaderText = "14"
    Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
    Me.DataGridViewTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn16.Width = 40
    '
    'DataGridViewTextBoxColumn17
    '
    Me.DataGridViewTextBoxColumn17.Frozen = True
    Me.DataGridViewTextBoxColumn17.HeaderText = "15"
    Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
    Me.DataGridViewTextBoxColumn17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn17.Width = 40
    '
    'PnlCmd2
    '
    Me.PnlCmd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.PnlCmd2.Controls.Add(Me.CboSetup)
    Me.PnlCmd2.Controls.Add(Me.ChkPXB)
    Me.PnlCmd2.Controls.Add(Me.ChkPXA)
    Me.PnlCmd2.Controls.Add(Me.ChkLVB)
    Me.PnlCmd2.Controls.Add(Me.ChkLVA)
    Me.PnlCmd2.Controls.Add(Me.CmdStop)
    Me.PnlCmd2.Controls.Add(Me.CmdStart)
    Me.PnlCmd2.Controls.Add(Me.OptChar)
    Me.PnlCmd2.Controls.Add(Me.OptHex)
    Me.PnlCmd2.Controls.Add(Me.OptDec)
    Me.PnlCmd2.Controls.Add(Me.CmdClear)
    Me.PnlCmd2.Cursor = System.Windows.Forms.Cursors.Default
    Me.PnlCmd2.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnlCmd2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.PnlCmd2.Location = New System.Drawing.Point(0, 278)
    Me.PnlCmd2.Name = "PnlCmd2"
    Me.PnlCmd2.Size = New System.Drawing.Size(1162, 58)
    Me.PnlCmd2.TabIndex = 201
    '
    'CboSetup
    '
    Me.CboSetup.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CboSetup.FormattingEnabled = True
    Me.CboSetup.Location = New System.Drawing.Point(850, 17)
    Me.CboSetup.Name = "CboSetup"
    Me.CboSetup.Size = New System.Drawing.Size(236, 25)
    Me.CboSetup.TabIndex = 217
    Me.CboSetup.Visible = False
    '
    'ChkPXB
    '
    Me.ChkPXB.BackColor = System.Drawing.Color.Transparent
    Me.ChkPXB.ForeColor = System.Drawing.Color.Black
    Me.ChkPXB.Location = New System.Drawing.Point(164, 8)
    Me.ChkPXB.Name = "ChkPXB"
    Me.ChkPXB.Size = New System.Drawing.Size(70, 42)
    Me.ChkPXB.TabIndex = 216
    Me.ChkPXB.Text = "PX B"
    Me.ChkPXB.UseVisualStyleBackColor = False
    '
    'ChkPXA
    '
    Me.ChkPXA.BackColor = System.Drawing.Color.Transparent
    Me.ChkPXA.ForeColor = System.Drawing.Color.Black
    Me.ChkPXA.Location = New System.Drawing.Point(240, 8)
    Me.ChkPXA.Name = "ChkPXA"
    Me.ChkPXA.Size = New System.Drawing.Size(70, 42)
    Me.ChkPXA.TabIndex = 215
    Me.ChkPXA.Text = "PX A"
    Me.ChkPXA.UseVisualStyleBackColor = False
    '
    'ChkLVB
    '
    Me.ChkLVB.BackColor = System.Drawing.Color.Transparent
    Me.ChkLVB.ForeColor = System.Drawing.Color.Black
    Me.ChkLVB.Location = New System.Drawing.Point(15, 8)
    Me.ChkLVB.Name = "ChkLVB"
    Me.ChkLVB.Size = New System.Drawing.Size(70, 42)
    Me.ChkLVB.TabIndex = 214
    Me.ChkLVB.Text = "LV B"
    Me.ChkLVB.UseVisualStyleBackColor = False
    '
    'ChkLVA
    '
    Me.ChkLVA.BackColor = System.Drawing.Color.Transparent
    Me.ChkLVA.ForeColor = System.Drawing.Color.Black
    Me.ChkLVA.Location = New System.Drawing.Point(90, 8)
    Me.ChkLVA.Name = "ChkLVA"
    Me.ChkLVA.Size = New System.Drawing.Size(70, 42)
    Me.ChkLVA.TabIndex = 213
    Me.ChkLVA.Text = "LV A"
    Me.ChkLVA.UseVisualStyleBackColor = False
    '
    'OptChar
    '
    Me.OptChar.BackColor = System.Drawing.Color.Transparent
    Me.OptChar.ForeColor = System.Drawing.Color.Black
    Me.OptChar.Location = New System.Drawing.Point(555, 8)
    Me.OptChar.Name = "OptChar"
    Me.OptChar.Size = New System.Drawing.Size(70, 42)
    Me.OptChar.TabIndex = 148
    Me.OptChar.TabStop = True
    Me.OptChar.Text = "char"
    Me.OptChar.UseVisualStyleBackColor = False
    '
    'OptHex
    '
    Me.OptHex.BackColor = System.Drawing.Color.Transparent
    Me.OptHex.ForeColor = System.Drawing.Color.Black
    Me.OptHex.Location = New System.Drawing.Point(395, 8)
    Me.OptHex.Name = "OptHex"
    Me.OptHex.Size = New System.Drawing.Size(70, 42)
    Me.OptHex.TabIndex = 147
    Me.OptHex.TabStop = True
    Me.OptHex.Text = "hex"
    Me.OptHex.UseVisualStyleBackColor = False
    '
    'OptDec
    '
    Me.OptDec.BackColor = System.Drawing.Color.Transparent
    Me.OptDec.ForeColor = System.Drawing.Color.Black
    Me.OptDec.Location = New System.Drawing.Point(475, 8)
    Me.OptDec.Name = "OptDec"
    Me.OptDec.Size = New System.Drawing.Size(70, 42)
    Me.OptDec.TabIndex = 146
    Me.OptDec.TabStop = True
    Me.OptDec.Text = "decimal"
    Me.OptDec.UseVisualStyleBackColor = False
    '
    'FgCNTSTA
    '
    Me.FgCNTSTA.AllowUserToAddRows = False
    Me.FgCNTSTA.AllowUserToDeleteRows = False
    Me.FgCNTSTA.AllowUserToResizeColumns = False
    Me.FgCNTSTA.AllowUserToResizeRows = False
    Me.FgCNTSTA.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.FgCNTSTA.BorderStyle = System.Windows.Forms.BorderStyle.None
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Gainsboro
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
    Me.FgCNTSTA.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
    Me.FgCNTSTA.ColumnHeadersHeight = 25
    Me.FgCNTSTA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.FgCNTSTA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn27, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35})
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.FgCNTSTA.DefaultCellStyle = DataGridViewCellStyle19
    Me.FgCNTSTA.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.FgCNTSTA.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
    Me.FgCNTSTA.EnableHeadersVisualStyles = False
    Me.FgCNTSTA.GridColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.FgCNTSTA.Location = New System.Drawing.Point(0, 544)
    Me.FgCNTSTA.MultiSelect = False
    Me.FgCNTSTA.Name = "FgCNTSTA"
    Me.FgCNTSTA.ReadOnly = True
    Me.FgCNTSTA.RowHeadersVisible = False
    Me.FgCNTSTA.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    Me.FgCNTSTA.RowsDefaultCellStyle = DataGridViewCellStyle20
    Me.FgCNTSTA.RowTemplate.Height = 20
    Me.FgCNTSTA.ScrollBars = System.Windows.Forms.ScrollBars.None
    Me.FgCNTSTA.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
    Me.FgCNTSTA.ShowCellErrors = False
    Me.FgCNTSTA.ShowCellToolTips = False
    Me.FgCNTSTA.ShowEditingIcon = False
    Me.FgCNTSTA.ShowRowErrors = False
    Me.FgCNTSTA.Size = New System.Drawing.Size(1162, 140)
    Me.FgCNTSTA.TabIndex = 205
    Me.FgCNTSTA.TabStop = False
    Me.FgCNTSTA.Visible = False
    '
    'DataGridViewTextBoxColumn27
    '
    DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.ControlText
    Me.DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle22
    Me.DataGridViewTextBoxColumn27.Frozen = True
    Me.DataGridViewTextBoxColumn27.HeaderText = "CNTSTA"
    Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
    Me.DataGridViewTextBoxColumn27.ReadOnly = True
    Me.DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn27.Width = 110
    '
    'DataGridViewTextBoxColumn28
    '
    Me.DataGridViewTextBoxColumn28.Frozen = True
    Me.DataGridViewTextBoxColumn28.HeaderText = "bit 7   0x80"
    Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
    Me.DataGridViewTextBoxColumn28.ReadOnly = True
    Me.DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn28.Width = 130
    '
    'DataGridViewTextBoxColumn29
    '
    Me.DataGridViewTextBoxColumn29.Frozen = True
    Me.DataGridViewTextBoxColumn29.HeaderText = "bit 6   0x40"
    Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
    Me.DataGridViewTextBoxColumn29.ReadOnly = True
    Me.DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn29.Width = 130
    '
    'DataGridViewTextBoxColumn30
    '
    Me.DataGridViewTextBoxColumn30.Frozen = True
    Me.DataGridViewTextBoxColumn30.HeaderText = "bit 5   0x20"
    Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
    Me.DataGridViewTextBoxColumn30.ReadOnly = True
    Me.DataGridViewTextBoxColumn30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn30.Width = 130
    '
    'DataGridViewTextBoxColumn31
    '
    Me.DataGridViewTextBoxColumn31.Frozen = True
    Me.DataGridViewTextBoxColumn31.HeaderText = "bit 4   0x10"
    Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
    Me.DataGridViewTextBoxColumn31.ReadOnly = True
    Me.DataGridViewTextBoxColumn31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn31.Width = 130
    '
    'DataGridViewTextBoxColumn32
    '
    Me.DataGridViewTextBoxColumn32.Frozen = True
    Me.DataGridViewTextBoxColumn32.HeaderText = "bit 3   0x08"
    Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
    Me.DataGridViewTextBoxColumn32.ReadOnly = True
    Me.DataGridViewTextBoxColumn32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn32.Width = 130
    '
    'DataGridViewTextBoxColumn33
    '
    Me.DataGridViewTextBoxColumn33.Frozen = True
    Me.DataGridViewTextBoxColumn33.HeaderText = "bit 2   0x04"
    Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
    Me.DataGridViewTextBoxColumn33.ReadOnly = True
    Me.DataGridViewTextBoxColumn33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn33.Width = 130
    '
    'DataGridViewTextBoxColumn34
    '
    DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.White
    DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
    Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle21
    Me.DataGridViewTextBoxColumn34.Frozen = True
    Me.DataGridViewTextBoxColumn34.HeaderText = "bit 1   0x02"
    Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
    Me.DataGridViewTextBoxColumn34.ReadOnly = True
    Me.DataGridViewTextBoxColumn34.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn34.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn34.Width = 130
    '
    'DataGridViewTextBoxColumn35
    '
    DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
    DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
    Me.DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle23
    Me.DataGridViewTextBoxColumn35.Frozen = True
    Me.DataGridViewTextBoxColumn35.HeaderText = "bit 0   0x01"
    Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
    Me.DataGridViewTextBoxColumn35.ReadOnly = True
    Me.DataGridViewTextBoxColumn35.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGridViewTextBoxColumn35.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.DataGridViewTextBoxColumn35.Width = 130
    '
    'PnlTopCmds
    '
    Me.PnlTopCmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(181, Byte), Integer))
    Me.PnlTopCmds.Controls.Add(Me.TabMaster)
    Me.PnlTopCmds.Controls.Add(Me.TabLVA)
    Me.PnlTopCmds.Controls.Add(Me.TabLVB)
    Me.PnlTopCmds.Controls.Add(Me.TabPXA)
    Me.PnlTopCmds.Controls.Add(Me.TabPXB)
    Me.PnlTopCmds.Dock = System.Windows.Forms.DockStyle.Top
    Me.PnlTopCmds.Location = New System.Drawing.Point(0, 40)
    Me.PnlTopCmds.Name = "PnlTopCmds"
    Me.PnlTopCmds.Size = New System.Drawing.Size(1162, 58)
    Me.PnlTopCmds.TabIndex = 206
    '
    'TabMaster
    '
    Me.TabMaster.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.TabMaster.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.TabMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.TabMaster.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabMaster.ForeColor = System.Drawing.Color.Black
    Me.TabMaster.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.TabMaster.Location = New System.Drawing.Point(12, 20)
    Me.TabMaster.Margin = New System.Windows.Forms.Padding(2)
    Me.TabMaster.Name = "TabMaster"
    Me.TabMaster.Size = New System.Drawing.Size(120, 33)
    Me.TabMaster.TabIndex = 229
    Me.TabMaster.Tag = "0"
    Me.TabMaster.Text = "Master"
    Me.TabMaster.UseVisualStyleBackColor = False
    '
    'TabLVA
    '
    Me.TabLVA.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.TabLVA.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.TabLVA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.TabLVA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabLVA.ForeColor = System.Drawing.Color.Black
    Me.TabLVA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.TabLVA.Location = New System.Drawing.Point(260, 20)
    Me.TabLVA.Margin = New System.Windows.Forms.Padding(2)
    Me.TabLVA.Name = "TabLVA"
    Me.TabLVA.Size = New System.Drawing.Size(120, 33)
    Me.TabLVA.TabIndex = 230
    Me.TabLVA.Tag = "1"
    Me.TabLVA.Text = "LV A"
    Me.TabLVA.UseVisualStyleBackColor = False
    '
    'TabLVB
    '
    Me.TabLVB.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.TabLVB.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.TabLVB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.TabLVB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabLVB.ForeColor = System.Drawing.Color.Black
    Me.TabLVB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.TabLVB.Location = New System.Drawing.Point(136, 20)
    Me.TabLVB.Margin = New System.Windows.Forms.Padding(2)
    Me.TabLVB.Name = "TabLVB"
    Me.TabLVB.Size = New System.Drawing.Size(120, 33)
    Me.TabLVB.TabIndex = 231
    Me.TabLVB.Tag = "2"
    Me.TabLVB.Text = "LV B"
    Me.TabLVB.UseVisualStyleBackColor = False
    '
    'TabPXA
    '
    Me.TabPXA.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.TabPXA.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.TabPXA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.TabPXA.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabPXA.ForeColor = System.Drawing.Color.Black
    Me.TabPXA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.TabPXA.Location = New System.Drawing.Point(507, 20)
    Me.TabPXA.Margin = New System.Windows.Forms.Padding(2)
    Me.TabPXA.Name = "TabPXA"
    Me.TabPXA.Size = New System.Drawing.Size(120, 33)
    Me.TabPXA.TabIndex = 232
    Me.TabPXA.Tag = "3"
    Me.TabPXA.Text = "PX A"
    Me.TabPXA.UseVisualStyleBackColor = False
    '
    'TabPXB
    '
    Me.TabPXB.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
    Me.TabPXB.FlatAppearance.BorderColor = System.Drawing.Color.White
    Me.TabPXB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.TabPXB.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TabPXB.ForeColor = System.Drawing.Color.Black
    Me.TabPXB.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.TabPXB.Location = New System.Drawing.Point(384, 20)
    Me.TabPXB.Margin = New System.Windows.Forms.Padding(2)
    Me.TabPXB.Name = "TabPXB"
    Me.TabPXB.Size = New System.Drawing.Size(120, 33)
    Me.TabPXB.TabIndex = 234
    Me.TabPXB.Tag = "5"
    Me.TabPXB.Text = "PX B"
    Me.TabPXB.UseVisualStyleBackColor = False
    '
    'C_TEC
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(6, 16)
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(1162, 684)
    Me.ControlBox = False
    Me.Controls.Add(Me.FgCNTSTA)
    Me.Controls.Add(Me.FgResp)
    Me.Controls.Add(Me.PnlCmd2)
    Me.Controls.Add(Me.FgReq)
    Me.Controls.Add(Me.PnlCmd)
    Me.Controls.Add(Me.PnlTopCmds)
    Me.Controls.Add(Me.Trigger)
    Me.Controls.Add(Me.PnlMe)
    Me.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.KeyPreview = True
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "C_TEC"
    Me.ShowIcon = False
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlMe.ResumeLayout(False)
    Me.PnlMe.PerformLayout()
    Me.PnlCmd.ResumeLayout(False)
    Me.PnlCmd.PerformLayout()
    Me.PnlISDU.ResumeLayout(False)
    Me.PnlISDU.PerformLayout()
    CType(Me.FgReq, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.FgResp, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlCmd2.ResumeLayout(False)
    CType(Me.FgCNTSTA, System.ComponentModel.ISupportInitialize).EndInit()
    Me.PnlTopCmds.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub

End Class
