Partial Class K_MAIN
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Sbp_Info
        '
        Me.Sbp_Info.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Info.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Info.Name = "Sbp_Info"
        Me.Sbp_Info.Size = New System.Drawing.Size(26, 35)
        Me.Sbp_Info.Text = "     "
        Me.Sbp_Info.ToolTipText = " access right to the MIKE "
        '
        'Sbp_Comm
        '
        Me.Sbp_Comm.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Comm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Comm.Name = "Sbp_Comm"
        Me.Sbp_Comm.Size = New System.Drawing.Size(41, 35)
        Me.Sbp_Comm.Text = "          "
        Me.Sbp_Comm.ToolTipText = " type of interface "
        '
        'Sbp_IOL
        '
        Me.Sbp_IOL.AutoSize = False
        Me.Sbp_IOL.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_IOL.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_IOL.Name = "Sbp_IOL"
        Me.Sbp_IOL.Size = New System.Drawing.Size(489, 35)
        Me.Sbp_IOL.Spring = True
        '
        'Sbp_Pv
        '
        Me.Sbp_Pv.AutoSize = False
        Me.Sbp_Pv.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Sbp_Pv.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Pv.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Pv.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sbp_Pv.Name = "Sbp_Pv"
        Me.Sbp_Pv.Size = New System.Drawing.Size(120, 35)
        '
        'Sbp_Pz
        '
        Me.Sbp_Pz.AutoSize = False
        Me.Sbp_Pz.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Sbp_Pz.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Pz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Pz.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sbp_Pz.Name = "Sbp_Pz"
        Me.Sbp_Pz.Size = New System.Drawing.Size(120, 35)
        Me.Sbp_Pz.ToolTipText = " dispersion pressure "
        '
        'Sbp_RTD
        '
        Me.Sbp_RTD.AutoSize = False
        Me.Sbp_RTD.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Sbp_RTD.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_RTD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_RTD.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sbp_RTD.Name = "Sbp_RTD"
        Me.Sbp_RTD.Size = New System.Drawing.Size(120, 35)
        Me.Sbp_RTD.ToolTipText = " wall temperature  "
        '
        'Sbp_Release
        '
        Me.Sbp_Release.AutoSize = False
        Me.Sbp_Release.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Release.Name = "Sbp_Release"
        Me.Sbp_Release.Size = New System.Drawing.Size(62, 35)
        Me.Sbp_Release.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sbp_Release.ToolTipText = "software:  release, year, week"
        '
        'MainMenu
        '
        Me.MainMenu.AutoSize = False
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuFile, Me.MnuCalculate, Me.MnuCheck, Me.MnuSystem, Me.MnuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MainMenu.Size = New System.Drawing.Size(1162, 30)
        Me.MainMenu.TabIndex = 181
        '
        'MnuFile
        '
        Me.MnuFile.AutoSize = False
        Me.MnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuNew, Me.MnuOpen, Me.MnuCopy, Me.MnuSave, Me.MnuSep1, Me.MnuExit2})
        Me.MnuFile.Name = "MnuFile"
        Me.MnuFile.Size = New System.Drawing.Size(94, 36)
        Me.MnuFile.Text = "File"
        '
        'MnuNew
        '
        Me.MnuNew.AutoSize = False
        Me.MnuNew.Name = "MnuNew"
        Me.MnuNew.Size = New System.Drawing.Size(250, 30)
        Me.MnuNew.Text = "New"
        '
        'MnuOpen
        '
        Me.MnuOpen.AutoSize = False
        Me.MnuOpen.Name = "MnuOpen"
        Me.MnuOpen.Size = New System.Drawing.Size(250, 30)
        Me.MnuOpen.Text = "Open"
        '
        'MnuCopy
        '
        Me.MnuCopy.AutoSize = False
        Me.MnuCopy.Name = "MnuCopy"
        Me.MnuCopy.Size = New System.Drawing.Size(250, 30)
        Me.MnuCopy.Text = "Copy"
        '
        'MnuSave
        '
        Me.MnuSave.AutoSize = False
        Me.MnuSave.Name = "MnuSave"
        Me.MnuSave.Size = New System.Drawing.Size(250, 30)
        Me.MnuSave.Text = "Save as ..."
        '
        'MnuSep1
        '
        Me.MnuSep1.Name = "MnuSep1"
        Me.MnuSep1.Size = New System.Drawing.Size(121, 6)
        '
        'MnuExit2
        '
        Me.MnuExit2.AutoSize = False
        Me.MnuExit2.Name = "MnuExit2"
        Me.MnuExit2.Size = New System.Drawing.Size(250, 30)
        Me.MnuExit2.Text = "Exit"
        '
        'MnuCalculate
        '
        Me.MnuCalculate.AutoSize = False
        Me.MnuCalculate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuInflParam, Me.MnuPart, Me.MnuExtrapol})
        Me.MnuCalculate.Name = "MnuCalculate"
        Me.MnuCalculate.Size = New System.Drawing.Size(94, 36)
        Me.MnuCalculate.Text = "Calculate"
        '
        'MnuInflParam
        '
        Me.MnuInflParam.AutoSize = False
        Me.MnuInflParam.Name = "MnuInflParam"
        Me.MnuInflParam.Size = New System.Drawing.Size(280, 30)
        Me.MnuInflParam.Text = "Influential parameters"
        '
        'MnuPart
        '
        Me.MnuPart.AutoSize = False
        Me.MnuPart.Name = "MnuPart"
        Me.MnuPart.Size = New System.Drawing.Size(280, 30)
        Me.MnuPart.Text = "Partial pressure method"
        '
        'MnuExtrapol
        '
        Me.MnuExtrapol.AutoSize = False
        Me.MnuExtrapol.Name = "MnuExtrapol"
        Me.MnuExtrapol.Size = New System.Drawing.Size(280, 30)
        Me.MnuExtrapol.Text = "Extrapolate"
        '
        'MnuCheck
        '
        Me.MnuCheck.AutoSize = False
        Me.MnuCheck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuIO, Me.MnuFlow, Me.MnuPiezo})
        Me.MnuCheck.Enabled = False
        Me.MnuCheck.Name = "MnuCheck"
        Me.MnuCheck.Size = New System.Drawing.Size(94, 36)
        Me.MnuCheck.Text = "Check"
        '
        'MnuIO
        '
        Me.MnuIO.AutoSize = False
        Me.MnuIO.Name = "MnuIO"
        Me.MnuIO.Size = New System.Drawing.Size(250, 30)
        Me.MnuIO.Text = "IO-Port"
        '
        'MnuFlow
        '
        Me.MnuFlow.AutoSize = False
        Me.MnuFlow.Name = "MnuFlow"
        Me.MnuFlow.Size = New System.Drawing.Size(250, 30)
        Me.MnuFlow.Text = "Flow rate"
        Me.MnuFlow.Visible = False
        '
        'MnuPiezo
        '
        Me.MnuPiezo.AutoSize = False
        Me.MnuPiezo.Name = "MnuPiezo"
        Me.MnuPiezo.Size = New System.Drawing.Size(250, 30)
        Me.MnuPiezo.Text = "Piezo-Sensors"
        '
        'MnuSystem
        '
        Me.MnuSystem.AutoSize = False
        Me.MnuSystem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuSett, Me.MnuProc, Me.MnuCAN, Me.MnuSetup})
        Me.MnuSystem.Enabled = False
        Me.MnuSystem.Name = "MnuSystem"
        Me.MnuSystem.Size = New System.Drawing.Size(94, 36)
        Me.MnuSystem.Text = "System"
        '
        'MnuSett
        '
        Me.MnuSett.AutoSize = False
        Me.MnuSett.Name = "MnuSett"
        Me.MnuSett.Size = New System.Drawing.Size(250, 30)
        Me.MnuSett.Text = "Settings"
        '
        'MnuProc
        '
        Me.MnuProc.AutoSize = False
        Me.MnuProc.Name = "MnuProc"
        Me.MnuProc.Size = New System.Drawing.Size(250, 30)
        Me.MnuProc.Text = "Procedures"
        '
        'MnuCAN
        '
        Me.MnuCAN.AutoSize = False
        Me.MnuCAN.Name = "MnuCAN"
        Me.MnuCAN.Size = New System.Drawing.Size(250, 30)
        Me.MnuCAN.Text = "CAN-modules"
        '
        'MnuSetup
        '
        Me.MnuSetup.AutoSize = False
        Me.MnuSetup.Name = "MnuSetup"
        Me.MnuSetup.Size = New System.Drawing.Size(250, 30)
        Me.MnuSetup.Text = "Settings"
        Me.MnuSetup.Visible = False
        '
        'MnuHelp
        '
        Me.MnuHelp.AutoSize = False
        Me.MnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MnuHelp_Quick, Me.MnuHelp_Manual, Me.MnuHelp_Annex, Me.MnuInfo, Me.MnuSep5, Me.MnuUpdate, Me.MnuFlash})
        Me.MnuHelp.Name = "MnuHelp"
        Me.MnuHelp.Size = New System.Drawing.Size(94, 36)
        Me.MnuHelp.Text = "Help"
        '
        'MnuHelp_Quick
        '
        Me.MnuHelp_Quick.AutoSize = False
        Me.MnuHelp_Quick.Name = "MnuHelp_Quick"
        Me.MnuHelp_Quick.Size = New System.Drawing.Size(250, 30)
        Me.MnuHelp_Quick.Text = "Quick guide"
        '
        'MnuHelp_Manual
        '
        Me.MnuHelp_Manual.AutoSize = False
        Me.MnuHelp_Manual.Name = "MnuHelp_Manual"
        Me.MnuHelp_Manual.Size = New System.Drawing.Size(250, 30)
        Me.MnuHelp_Manual.Text = "Manual"
        '
        'MnuHelp_Annex
        '
        Me.MnuHelp_Annex.AutoSize = False
        Me.MnuHelp_Annex.Name = "MnuHelp_Annex"
        Me.MnuHelp_Annex.Size = New System.Drawing.Size(250, 30)
        Me.MnuHelp_Annex.Text = "Annex"
        '
        'MnuInfo
        '
        Me.MnuInfo.AutoSize = False
        Me.MnuInfo.Name = "MnuInfo"
        Me.MnuInfo.Size = New System.Drawing.Size(250, 30)
        Me.MnuInfo.Text = "Info"
        '
        'MnuSep5
        '
        Me.MnuSep5.Name = "MnuSep5"
        Me.MnuSep5.Size = New System.Drawing.Size(161, 6)
        '
        'MnuUpdate
        '
        Me.MnuUpdate.AutoSize = False
        Me.MnuUpdate.Name = "MnuUpdate"
        Me.MnuUpdate.Size = New System.Drawing.Size(250, 30)
        Me.MnuUpdate.Text = "Update  Program"
        '
        'MnuFlash
        '
        Me.MnuFlash.AutoSize = False
        Me.MnuFlash.Name = "MnuFlash"
        Me.MnuFlash.Size = New System.Drawing.Size(250, 30)
        Me.MnuFlash.Text = "Update  Flash"
        Me.MnuFlash.Visible = False
        '
        'Cmd_Audit
        '
        Me.Cmd_Audit.AutoEllipsis = True
        Me.Cmd_Audit.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_Audit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Audit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Audit.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Audit.ForeColor = System.Drawing.Color.Black
        Me.Cmd_Audit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_Audit.Location = New System.Drawing.Point(508, 13)
        Me.Cmd_Audit.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmd_Audit.Name = "Cmd_Audit"
        Me.Cmd_Audit.Size = New System.Drawing.Size(120, 34)
        Me.Cmd_Audit.TabIndex = 234
        Me.Cmd_Audit.TabStop = False
        Me.Cmd_Audit.Tag = "5"
        Me.Cmd_Audit.Text = "Audit"
        Me.Cmd_Audit.UseVisualStyleBackColor = False
        '
        'Cmd_Graph
        '
        Me.Cmd_Graph.AutoEllipsis = True
        Me.Cmd_Graph.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_Graph.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Graph.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Graph.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Graph.ForeColor = System.Drawing.Color.Black
        Me.Cmd_Graph.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_Graph.Location = New System.Drawing.Point(384, 13)
        Me.Cmd_Graph.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmd_Graph.Name = "Cmd_Graph"
        Me.Cmd_Graph.Size = New System.Drawing.Size(120, 34)
        Me.Cmd_Graph.TabIndex = 232
        Me.Cmd_Graph.TabStop = False
        Me.Cmd_Graph.Tag = "3"
        Me.Cmd_Graph.Text = "Graph"
        Me.Cmd_Graph.UseVisualStyleBackColor = False
        '
        'Cmd_Curve
        '
        Me.Cmd_Curve.AutoEllipsis = True
        Me.Cmd_Curve.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_Curve.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Curve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Curve.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Curve.ForeColor = System.Drawing.Color.Black
        Me.Cmd_Curve.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_Curve.Location = New System.Drawing.Point(260, 13)
        Me.Cmd_Curve.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmd_Curve.Name = "Cmd_Curve"
        Me.Cmd_Curve.Size = New System.Drawing.Size(120, 34)
        Me.Cmd_Curve.TabIndex = 231
        Me.Cmd_Curve.TabStop = False
        Me.Cmd_Curve.Tag = "2"
        Me.Cmd_Curve.Text = "Curve"
        Me.Cmd_Curve.UseVisualStyleBackColor = False
        '
        'Cmd_Table
        '
        Me.Cmd_Table.AutoEllipsis = True
        Me.Cmd_Table.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_Table.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Table.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Table.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Table.ForeColor = System.Drawing.Color.Black
        Me.Cmd_Table.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_Table.Location = New System.Drawing.Point(136, 13)
        Me.Cmd_Table.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmd_Table.Name = "Cmd_Table"
        Me.Cmd_Table.Size = New System.Drawing.Size(120, 34)
        Me.Cmd_Table.TabIndex = 230
        Me.Cmd_Table.TabStop = False
        Me.Cmd_Table.Tag = "1"
        Me.Cmd_Table.Text = "Table"
        Me.Cmd_Table.UseVisualStyleBackColor = False
        '
        'Cmd_Info
        '
        Me.Cmd_Info.AutoEllipsis = True
        Me.Cmd_Info.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_Info.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_Info.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_Info.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_Info.ForeColor = System.Drawing.Color.Black
        Me.Cmd_Info.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cmd_Info.Location = New System.Drawing.Point(12, 13)
        Me.Cmd_Info.Margin = New System.Windows.Forms.Padding(2)
        Me.Cmd_Info.Name = "Cmd_Info"
        Me.Cmd_Info.Size = New System.Drawing.Size(120, 34)
        Me.Cmd_Info.TabIndex = 229
        Me.Cmd_Info.TabStop = False
        Me.Cmd_Info.Tag = "0"
        Me.Cmd_Info.Text = "Info"
        Me.Cmd_Info.UseVisualStyleBackColor = False
        '
        'PnlTabInfo
        '
        Me.PnlTabInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlTabInfo.Controls.Add(Me.PnlSI3)
        Me.PnlTabInfo.Controls.Add(Me.PnlSI4)
        Me.PnlTabInfo.Controls.Add(Me.PnlSI5)
        Me.PnlTabInfo.Controls.Add(Me.PnlSI2)
        Me.PnlTabInfo.Controls.Add(Me.PnlSI1)
        Me.PnlTabInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabInfo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PnlTabInfo.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabInfo.Name = "PnlTabInfo"
        Me.PnlTabInfo.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabInfo.TabIndex = 0
        Me.PnlTabInfo.Visible = False
        '
        'PnlSI3
        '
        Me.PnlSI3.BackColor = System.Drawing.Color.Transparent
        Me.PnlSI3.Controls.Add(Me.PnlCommenta)
        Me.PnlSI3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSI3.Location = New System.Drawing.Point(718, 0)
        Me.PnlSI3.Name = "PnlSI3"
        Me.PnlSI3.Size = New System.Drawing.Size(361, 405)
        Me.PnlSI3.TabIndex = 190
        '
        'PnlCommenta
        '
        Me.PnlCommenta.BackColor = System.Drawing.Color.White
        Me.PnlCommenta.Controls.Add(Me.PnlComment)
        Me.PnlCommenta.Location = New System.Drawing.Point(0, 65)
        Me.PnlCommenta.Name = "PnlCommenta"
        Me.PnlCommenta.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCommenta.Size = New System.Drawing.Size(360, 334)
        Me.PnlCommenta.TabIndex = 142
        Me.PnlCommenta.Visible = False
        '
        'PnlComment
        '
        Me.PnlComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlComment.Controls.Add(Me.ProdText_comment)
        Me.PnlComment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlComment.Location = New System.Drawing.Point(1, 1)
        Me.PnlComment.Name = "PnlComment"
        Me.PnlComment.Padding = New System.Windows.Forms.Padding(6, 6, 1, 6)
        Me.PnlComment.Size = New System.Drawing.Size(358, 332)
        Me.PnlComment.TabIndex = 3
        Me.PnlComment.TabStop = True
        '
        'ProdText_comment
        '
        Me.ProdText_comment.AcceptsReturn = True
        Me.ProdText_comment.AcceptsTab = True
        Me.ProdText_comment.AllowDrop = True
        Me.ProdText_comment.BackColor = System.Drawing.Color.White
        Me.ProdText_comment.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_comment.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_comment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_comment.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_comment.ForeColor = System.Drawing.Color.Black
        Me.ProdText_comment.Location = New System.Drawing.Point(6, 6)
        Me.ProdText_comment.MaxLength = 1008
        Me.ProdText_comment.Multiline = True
        Me.ProdText_comment.Name = "ProdText_comment"
        Me.ProdText_comment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_comment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ProdText_comment.Size = New System.Drawing.Size(351, 320)
        Me.ProdText_comment.TabIndex = 0
        Me.ProdText_comment.TabStop = False
        '
        'PnlSI4
        '
        Me.PnlSI4.BackColor = System.Drawing.Color.Transparent
        Me.PnlSI4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSI4.Location = New System.Drawing.Point(1079, 0)
        Me.PnlSI4.Name = "PnlSI4"
        Me.PnlSI4.Size = New System.Drawing.Size(15, 405)
        Me.PnlSI4.TabIndex = 189
        '
        'PnlSI5
        '
        Me.PnlSI5.BackColor = System.Drawing.Color.Transparent
        Me.PnlSI5.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSI5.Location = New System.Drawing.Point(698, 0)
        Me.PnlSI5.Name = "PnlSI5"
        Me.PnlSI5.Size = New System.Drawing.Size(20, 405)
        Me.PnlSI5.TabIndex = 191
        '
        'PnlSI2
        '
        Me.PnlSI2.BackColor = System.Drawing.Color.Transparent
        Me.PnlSI2.Controls.Add(Me.PnlProduct0a)
        Me.PnlSI2.Controls.Add(Me.PnlProduct1a)
        Me.PnlSI2.Controls.Add(Me.PnlTestedBya)
        Me.PnlSI2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSI2.Location = New System.Drawing.Point(11, 0)
        Me.PnlSI2.Name = "PnlSI2"
        Me.PnlSI2.Size = New System.Drawing.Size(687, 405)
        Me.PnlSI2.TabIndex = 188
        '
        'PnlProduct0a
        '
        Me.PnlProduct0a.BackColor = System.Drawing.Color.White
        Me.PnlProduct0a.Controls.Add(Me.PnlProduct0)
        Me.PnlProduct0a.Location = New System.Drawing.Point(0, 12)
        Me.PnlProduct0a.Name = "PnlProduct0a"
        Me.PnlProduct0a.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlProduct0a.Size = New System.Drawing.Size(693, 38)
        Me.PnlProduct0a.TabIndex = 0
        Me.PnlProduct0a.TabStop = True
        Me.PnlProduct0a.Visible = False
        '
        'PnlProduct0
        '
        Me.PnlProduct0.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlProduct0.Controls.Add(Me.PnlProdText_0)
        Me.PnlProduct0.Controls.Add(Me.LbProduct)
        Me.PnlProduct0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProduct0.Location = New System.Drawing.Point(1, 1)
        Me.PnlProduct0.Name = "PnlProduct0"
        Me.PnlProduct0.Size = New System.Drawing.Size(691, 36)
        Me.PnlProduct0.TabIndex = 0
        Me.PnlProduct0.TabStop = True
        '
        'PnlProdText_0
        '
        Me.PnlProdText_0.BackColor = System.Drawing.Color.White
        Me.PnlProdText_0.Controls.Add(Me.ProdText_0)
        Me.PnlProdText_0.Location = New System.Drawing.Point(150, 6)
        Me.PnlProdText_0.Name = "PnlProdText_0"
        Me.PnlProdText_0.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_0.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_0.TabIndex = 0
        Me.PnlProdText_0.TabStop = True
        '
        'ProdText_0
        '
        Me.ProdText_0.AcceptsReturn = True
        Me.ProdText_0.BackColor = System.Drawing.Color.White
        Me.ProdText_0.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_0.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_0.ForeColor = System.Drawing.Color.Black
        Me.ProdText_0.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_0.MaxLength = 126
        Me.ProdText_0.Name = "ProdText_0"
        Me.ProdText_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_0.Size = New System.Drawing.Size(506, 16)
        Me.ProdText_0.TabIndex = 0
        '
        'LbProduct
        '
        Me.LbProduct.AutoEllipsis = True
        Me.LbProduct.BackColor = System.Drawing.Color.Transparent
        Me.LbProduct.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProduct.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProduct.ForeColor = System.Drawing.Color.Black
        Me.LbProduct.Location = New System.Drawing.Point(9, 6)
        Me.LbProduct.Name = "LbProduct"
        Me.LbProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProduct.Size = New System.Drawing.Size(130, 24)
        Me.LbProduct.TabIndex = 11
        Me.LbProduct.Text = "product"
        Me.LbProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlProduct1a
        '
        Me.PnlProduct1a.BackColor = System.Drawing.Color.White
        Me.PnlProduct1a.Controls.Add(Me.PnlProduct1)
        Me.PnlProduct1a.Location = New System.Drawing.Point(0, 65)
        Me.PnlProduct1a.Name = "PnlProduct1a"
        Me.PnlProduct1a.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlProduct1a.Size = New System.Drawing.Size(693, 146)
        Me.PnlProduct1a.TabIndex = 1
        Me.PnlProduct1a.TabStop = True
        Me.PnlProduct1a.Visible = False
        '
        'PnlProduct1
        '
        Me.PnlProduct1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlProduct1.Controls.Add(Me.PnlProdText_1)
        Me.PnlProduct1.Controls.Add(Me.PnlProdText_5)
        Me.PnlProduct1.Controls.Add(Me.LbProd1)
        Me.PnlProduct1.Controls.Add(Me.LbProd2)
        Me.PnlProduct1.Controls.Add(Me.PnlProdText_3)
        Me.PnlProduct1.Controls.Add(Me.LbProd5)
        Me.PnlProduct1.Controls.Add(Me.LbProd4)
        Me.PnlProduct1.Controls.Add(Me.PnlProdText_2)
        Me.PnlProduct1.Controls.Add(Me.LbProd3)
        Me.PnlProduct1.Controls.Add(Me.PnlProdText_4)
        Me.PnlProduct1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProduct1.Location = New System.Drawing.Point(1, 1)
        Me.PnlProduct1.Name = "PnlProduct1"
        Me.PnlProduct1.Size = New System.Drawing.Size(691, 144)
        Me.PnlProduct1.TabIndex = 0
        Me.PnlProduct1.TabStop = True
        '
        'PnlProdText_1
        '
        Me.PnlProdText_1.BackColor = System.Drawing.Color.White
        Me.PnlProdText_1.Controls.Add(Me.ProdText_1)
        Me.PnlProdText_1.Location = New System.Drawing.Point(150, 6)
        Me.PnlProdText_1.Name = "PnlProdText_1"
        Me.PnlProdText_1.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_1.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_1.TabIndex = 0
        Me.PnlProdText_1.TabStop = True
        '
        'ProdText_1
        '
        Me.ProdText_1.AcceptsReturn = True
        Me.ProdText_1.BackColor = System.Drawing.Color.White
        Me.ProdText_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_1.ForeColor = System.Drawing.Color.Black
        Me.ProdText_1.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_1.MaxLength = 126
        Me.ProdText_1.Name = "ProdText_1"
        Me.ProdText_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_1.Size = New System.Drawing.Size(506, 18)
        Me.ProdText_1.TabIndex = 0
        '
        'PnlProdText_5
        '
        Me.PnlProdText_5.BackColor = System.Drawing.Color.White
        Me.PnlProdText_5.Controls.Add(Me.ProdText_5)
        Me.PnlProdText_5.Location = New System.Drawing.Point(150, 114)
        Me.PnlProdText_5.Name = "PnlProdText_5"
        Me.PnlProdText_5.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_5.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_5.TabIndex = 4
        Me.PnlProdText_5.TabStop = True
        '
        'ProdText_5
        '
        Me.ProdText_5.AcceptsReturn = True
        Me.ProdText_5.BackColor = System.Drawing.Color.White
        Me.ProdText_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_5.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_5.ForeColor = System.Drawing.Color.Black
        Me.ProdText_5.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_5.MaxLength = 126
        Me.ProdText_5.Name = "ProdText_5"
        Me.ProdText_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_5.Size = New System.Drawing.Size(506, 18)
        Me.ProdText_5.TabIndex = 4
        '
        'LbProd1
        '
        Me.LbProd1.AutoEllipsis = True
        Me.LbProd1.BackColor = System.Drawing.Color.Transparent
        Me.LbProd1.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProd1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProd1.ForeColor = System.Drawing.Color.Black
        Me.LbProd1.Location = New System.Drawing.Point(9, 6)
        Me.LbProd1.Name = "LbProd1"
        Me.LbProd1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProd1.Size = New System.Drawing.Size(130, 24)
        Me.LbProd1.TabIndex = 14
        Me.LbProd1.Text = "order"
        Me.LbProd1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbProd2
        '
        Me.LbProd2.AutoEllipsis = True
        Me.LbProd2.BackColor = System.Drawing.Color.Transparent
        Me.LbProd2.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProd2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProd2.ForeColor = System.Drawing.Color.Black
        Me.LbProd2.Location = New System.Drawing.Point(9, 33)
        Me.LbProd2.Name = "LbProd2"
        Me.LbProd2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProd2.Size = New System.Drawing.Size(130, 24)
        Me.LbProd2.TabIndex = 9
        Me.LbProd2.Text = "customer"
        Me.LbProd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlProdText_3
        '
        Me.PnlProdText_3.BackColor = System.Drawing.Color.White
        Me.PnlProdText_3.Controls.Add(Me.ProdText_3)
        Me.PnlProdText_3.Location = New System.Drawing.Point(150, 60)
        Me.PnlProdText_3.Name = "PnlProdText_3"
        Me.PnlProdText_3.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_3.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_3.TabIndex = 2
        Me.PnlProdText_3.TabStop = True
        '
        'ProdText_3
        '
        Me.ProdText_3.AcceptsReturn = True
        Me.ProdText_3.BackColor = System.Drawing.Color.White
        Me.ProdText_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_3.ForeColor = System.Drawing.Color.Black
        Me.ProdText_3.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_3.MaxLength = 126
        Me.ProdText_3.Name = "ProdText_3"
        Me.ProdText_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_3.Size = New System.Drawing.Size(506, 18)
        Me.ProdText_3.TabIndex = 2
        '
        'LbProd5
        '
        Me.LbProd5.AutoEllipsis = True
        Me.LbProd5.BackColor = System.Drawing.Color.Transparent
        Me.LbProd5.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProd5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProd5.ForeColor = System.Drawing.Color.Black
        Me.LbProd5.Location = New System.Drawing.Point(9, 114)
        Me.LbProd5.Name = "LbProd5"
        Me.LbProd5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProd5.Size = New System.Drawing.Size(130, 24)
        Me.LbProd5.TabIndex = 6
        Me.LbProd5.Text = "preparation"
        Me.LbProd5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbProd4
        '
        Me.LbProd4.AutoEllipsis = True
        Me.LbProd4.BackColor = System.Drawing.Color.Transparent
        Me.LbProd4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProd4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProd4.ForeColor = System.Drawing.Color.Black
        Me.LbProd4.Location = New System.Drawing.Point(9, 87)
        Me.LbProd4.Name = "LbProd4"
        Me.LbProd4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProd4.Size = New System.Drawing.Size(130, 24)
        Me.LbProd4.TabIndex = 7
        Me.LbProd4.Text = "median"
        Me.LbProd4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlProdText_2
        '
        Me.PnlProdText_2.BackColor = System.Drawing.Color.White
        Me.PnlProdText_2.Controls.Add(Me.ProdText_2)
        Me.PnlProdText_2.Location = New System.Drawing.Point(150, 33)
        Me.PnlProdText_2.Name = "PnlProdText_2"
        Me.PnlProdText_2.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_2.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_2.TabIndex = 1
        Me.PnlProdText_2.TabStop = True
        '
        'ProdText_2
        '
        Me.ProdText_2.AcceptsReturn = True
        Me.ProdText_2.BackColor = System.Drawing.Color.White
        Me.ProdText_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_2.ForeColor = System.Drawing.Color.Black
        Me.ProdText_2.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_2.MaxLength = 126
        Me.ProdText_2.Name = "ProdText_2"
        Me.ProdText_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_2.Size = New System.Drawing.Size(506, 18)
        Me.ProdText_2.TabIndex = 1
        '
        'LbProd3
        '
        Me.LbProd3.AutoEllipsis = True
        Me.LbProd3.BackColor = System.Drawing.Color.Transparent
        Me.LbProd3.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbProd3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbProd3.ForeColor = System.Drawing.Color.Black
        Me.LbProd3.Location = New System.Drawing.Point(9, 60)
        Me.LbProd3.Name = "LbProd3"
        Me.LbProd3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbProd3.Size = New System.Drawing.Size(130, 24)
        Me.LbProd3.TabIndex = 8
        Me.LbProd3.Text = "reason"
        Me.LbProd3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PnlProdText_4
        '
        Me.PnlProdText_4.BackColor = System.Drawing.Color.White
        Me.PnlProdText_4.Controls.Add(Me.ProdText_4)
        Me.PnlProdText_4.Location = New System.Drawing.Point(150, 87)
        Me.PnlProdText_4.Name = "PnlProdText_4"
        Me.PnlProdText_4.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlProdText_4.Size = New System.Drawing.Size(520, 24)
        Me.PnlProdText_4.TabIndex = 3
        Me.PnlProdText_4.TabStop = True
        '
        'ProdText_4
        '
        Me.ProdText_4.AcceptsReturn = True
        Me.ProdText_4.BackColor = System.Drawing.Color.White
        Me.ProdText_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ProdText_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdText_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProdText_4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdText_4.ForeColor = System.Drawing.Color.Black
        Me.ProdText_4.Location = New System.Drawing.Point(10, 4)
        Me.ProdText_4.MaxLength = 126
        Me.ProdText_4.Name = "ProdText_4"
        Me.ProdText_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdText_4.Size = New System.Drawing.Size(506, 18)
        Me.ProdText_4.TabIndex = 3
        '
        'PnlTestedBya
        '
        Me.PnlTestedBya.BackColor = System.Drawing.Color.White
        Me.PnlTestedBya.Controls.Add(Me.PnlTestedBy)
        Me.PnlTestedBya.Location = New System.Drawing.Point(0, 225)
        Me.PnlTestedBya.Name = "PnlTestedBya"
        Me.PnlTestedBya.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlTestedBya.Size = New System.Drawing.Size(693, 174)
        Me.PnlTestedBya.TabIndex = 2
        Me.PnlTestedBya.TabStop = True
        Me.PnlTestedBya.Visible = False
        '
        'PnlTestedBy
        '
        Me.PnlTestedBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlTestedBy.Controls.Add(Me.CmdImport)
        Me.PnlTestedBy.Controls.Add(Me.Pic_unlocked)
        Me.PnlTestedBy.Controls.Add(Me.Lb_site)
        Me.PnlTestedBy.Controls.Add(Me.Pic_locked)
        Me.PnlTestedBy.Controls.Add(Me.Lb_Imported)
        Me.PnlTestedBy.Controls.Add(Me.LbImported)
        Me.PnlTestedBy.Controls.Add(Me.PnlSite)
        Me.PnlTestedBy.Controls.Add(Me.PnlPlant)
        Me.PnlTestedBy.Controls.Add(Me.Lb_plant)
        Me.PnlTestedBy.Controls.Add(Me.LbDate)
        Me.PnlTestedBy.Controls.Add(Me.LbCreated)
        Me.PnlTestedBy.Controls.Add(Me.Lb_CurrentFile)
        Me.PnlTestedBy.Controls.Add(Me.LbCurrentFile)
        Me.PnlTestedBy.Controls.Add(Me.Lb_apparatus)
        Me.PnlTestedBy.Controls.Add(Me.LbApparatus)
        Me.PnlTestedBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTestedBy.Location = New System.Drawing.Point(1, 1)
        Me.PnlTestedBy.Name = "PnlTestedBy"
        Me.PnlTestedBy.Size = New System.Drawing.Size(691, 172)
        Me.PnlTestedBy.TabIndex = 0
        Me.PnlTestedBy.TabStop = True
        '
        'Lb_site
        '
        Me.Lb_site.AutoEllipsis = True
        Me.Lb_site.BackColor = System.Drawing.Color.Transparent
        Me.Lb_site.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_site.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_site.ForeColor = System.Drawing.Color.Black
        Me.Lb_site.Location = New System.Drawing.Point(9, 33)
        Me.Lb_site.Name = "Lb_site"
        Me.Lb_site.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_site.Size = New System.Drawing.Size(130, 24)
        Me.Lb_site.TabIndex = 179
        Me.Lb_site.Text = "site"
        Me.Lb_site.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_Imported
        '
        Me.Lb_Imported.AutoEllipsis = True
        Me.Lb_Imported.BackColor = System.Drawing.Color.Transparent
        Me.Lb_Imported.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_Imported.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_Imported.ForeColor = System.Drawing.Color.Black
        Me.Lb_Imported.Location = New System.Drawing.Point(9, 141)
        Me.Lb_Imported.Name = "Lb_Imported"
        Me.Lb_Imported.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_Imported.Size = New System.Drawing.Size(130, 24)
        Me.Lb_Imported.TabIndex = 177
        Me.Lb_Imported.Text = "imported"
        Me.Lb_Imported.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Lb_Imported.Visible = False
        '
        'LbImported
        '
        Me.LbImported.AutoEllipsis = True
        Me.LbImported.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbImported.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbImported.Location = New System.Drawing.Point(150, 141)
        Me.LbImported.Name = "LbImported"
        Me.LbImported.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LbImported.Size = New System.Drawing.Size(520, 24)
        Me.LbImported.TabIndex = 178
        Me.LbImported.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LbImported.Visible = False
        '
        'PnlSite
        '
        Me.PnlSite.BackColor = System.Drawing.Color.White
        Me.PnlSite.Controls.Add(Me.TxtSite)
        Me.PnlSite.Location = New System.Drawing.Point(150, 33)
        Me.PnlSite.Name = "PnlSite"
        Me.PnlSite.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlSite.Size = New System.Drawing.Size(520, 24)
        Me.PnlSite.TabIndex = 1
        Me.PnlSite.TabStop = True
        '
        'TxtSite
        '
        Me.TxtSite.AcceptsReturn = True
        Me.TxtSite.BackColor = System.Drawing.Color.White
        Me.TxtSite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtSite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtSite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtSite.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSite.ForeColor = System.Drawing.Color.Black
        Me.TxtSite.Location = New System.Drawing.Point(10, 4)
        Me.TxtSite.MaxLength = 39
        Me.TxtSite.Name = "TxtSite"
        Me.TxtSite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtSite.Size = New System.Drawing.Size(506, 18)
        Me.TxtSite.TabIndex = 0
        '
        'PnlPlant
        '
        Me.PnlPlant.BackColor = System.Drawing.Color.White
        Me.PnlPlant.Controls.Add(Me.TxtPlant)
        Me.PnlPlant.Location = New System.Drawing.Point(150, 6)
        Me.PnlPlant.Name = "PnlPlant"
        Me.PnlPlant.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.PnlPlant.Size = New System.Drawing.Size(520, 24)
        Me.PnlPlant.TabIndex = 0
        Me.PnlPlant.TabStop = True
        '
        'TxtPlant
        '
        Me.TxtPlant.AcceptsReturn = True
        Me.TxtPlant.BackColor = System.Drawing.Color.White
        Me.TxtPlant.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtPlant.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtPlant.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPlant.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPlant.ForeColor = System.Drawing.Color.Black
        Me.TxtPlant.Location = New System.Drawing.Point(10, 4)
        Me.TxtPlant.MaxLength = 39
        Me.TxtPlant.Name = "TxtPlant"
        Me.TxtPlant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TxtPlant.Size = New System.Drawing.Size(506, 18)
        Me.TxtPlant.TabIndex = 0
        '
        'Lb_plant
        '
        Me.Lb_plant.AutoEllipsis = True
        Me.Lb_plant.BackColor = System.Drawing.Color.Transparent
        Me.Lb_plant.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_plant.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_plant.ForeColor = System.Drawing.Color.Black
        Me.Lb_plant.Location = New System.Drawing.Point(9, 6)
        Me.Lb_plant.Name = "Lb_plant"
        Me.Lb_plant.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_plant.Size = New System.Drawing.Size(130, 24)
        Me.Lb_plant.TabIndex = 174
        Me.Lb_plant.Text = "plant"
        Me.Lb_plant.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbDate
        '
        Me.LbDate.AutoEllipsis = True
        Me.LbDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbDate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDate.Location = New System.Drawing.Point(150, 87)
        Me.LbDate.Name = "LbDate"
        Me.LbDate.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LbDate.Size = New System.Drawing.Size(200, 24)
        Me.LbDate.TabIndex = 17
        Me.LbDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LbCreated
        '
        Me.LbCreated.AutoEllipsis = True
        Me.LbCreated.BackColor = System.Drawing.Color.Transparent
        Me.LbCreated.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbCreated.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCreated.ForeColor = System.Drawing.Color.Black
        Me.LbCreated.Location = New System.Drawing.Point(9, 87)
        Me.LbCreated.Name = "LbCreated"
        Me.LbCreated.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbCreated.Size = New System.Drawing.Size(130, 24)
        Me.LbCreated.TabIndex = 18
        Me.LbCreated.Text = "created"
        Me.LbCreated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lb_CurrentFile
        '
        Me.Lb_CurrentFile.AutoEllipsis = True
        Me.Lb_CurrentFile.BackColor = System.Drawing.Color.Transparent
        Me.Lb_CurrentFile.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_CurrentFile.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_CurrentFile.ForeColor = System.Drawing.Color.Black
        Me.Lb_CurrentFile.Location = New System.Drawing.Point(9, 60)
        Me.Lb_CurrentFile.Name = "Lb_CurrentFile"
        Me.Lb_CurrentFile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_CurrentFile.Size = New System.Drawing.Size(130, 24)
        Me.Lb_CurrentFile.TabIndex = 19
        Me.Lb_CurrentFile.Text = "filename"
        Me.Lb_CurrentFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbCurrentFile
        '
        Me.LbCurrentFile.AutoEllipsis = True
        Me.LbCurrentFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbCurrentFile.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCurrentFile.Location = New System.Drawing.Point(150, 60)
        Me.LbCurrentFile.Name = "LbCurrentFile"
        Me.LbCurrentFile.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LbCurrentFile.Size = New System.Drawing.Size(520, 24)
        Me.LbCurrentFile.TabIndex = 22
        Me.LbCurrentFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lb_apparatus
        '
        Me.Lb_apparatus.AutoEllipsis = True
        Me.Lb_apparatus.BackColor = System.Drawing.Color.Transparent
        Me.Lb_apparatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb_apparatus.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_apparatus.ForeColor = System.Drawing.Color.Black
        Me.Lb_apparatus.Location = New System.Drawing.Point(9, 114)
        Me.Lb_apparatus.Name = "Lb_apparatus"
        Me.Lb_apparatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb_apparatus.Size = New System.Drawing.Size(130, 24)
        Me.Lb_apparatus.TabIndex = 20
        Me.Lb_apparatus.Text = "apparatus"
        Me.Lb_apparatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbApparatus
        '
        Me.LbApparatus.AutoEllipsis = True
        Me.LbApparatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbApparatus.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbApparatus.Location = New System.Drawing.Point(150, 114)
        Me.LbApparatus.Name = "LbApparatus"
        Me.LbApparatus.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.LbApparatus.Size = New System.Drawing.Size(200, 24)
        Me.LbApparatus.TabIndex = 21
        Me.LbApparatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlSI1
        '
        Me.PnlSI1.BackColor = System.Drawing.Color.Transparent
        Me.PnlSI1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSI1.Location = New System.Drawing.Point(0, 0)
        Me.PnlSI1.Name = "PnlSI1"
        Me.PnlSI1.Size = New System.Drawing.Size(11, 405)
        Me.PnlSI1.TabIndex = 187
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.PnlRemote)
        Me.PnlCmd.Controls.Add(Me.CmdExport)
        Me.PnlCmd.Controls.Add(Me.CmdPrint)
        Me.PnlCmd.Controls.Add(Me.CmdNew)
        Me.PnlCmd.Controls.Add(Me.CmdSave)
        Me.PnlCmd.Controls.Add(Me.CmdCopy)
        Me.PnlCmd.Controls.Add(Me.CmdOpen)
        Me.PnlCmd.Controls.Add(Me.CmdNext)
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.Location = New System.Drawing.Point(1094, 30)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(68, 631)
        Me.PnlCmd.TabIndex = 161
    End Sub

End Class
