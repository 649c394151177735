Partial Friend Class K_MAIN
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_MAIN))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.PnlRemote.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.PnlRemote.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlRemote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlRemote.Controls.Add(Me.Bu1)
        Me.PnlRemote.Controls.Add(Me.Bu2)
        Me.PnlRemote.Controls.Add(Me.Bu3)
        Me.PnlRemote.Location = New System.Drawing.Point(0, 330)
        Me.PnlRemote.Name = "PnlRemote"
        Me.PnlRemote.Size = New System.Drawing.Size(68, 162)
        Me.PnlRemote.TabIndex = 161
        Me.PnlRemote.Visible = False
        '
        'Bu1
        '
        Me.Bu1.AutoSize = True
        Me.Bu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Bu1.FlatAppearance.BorderSize = 0
        Me.Bu1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu1.ForeColor = System.Drawing.Color.Black
        Me.Bu1.ImageIndex = 0
        Me.Bu1.ImageList = Me.ImageList_Remote
        Me.Bu1.Location = New System.Drawing.Point(0, 104)
        Me.Bu1.Name = "Bu1"
        Me.Bu1.Size = New System.Drawing.Size(66, 48)
        Me.Bu1.TabIndex = 12
        Me.Bu1.TabStop = False
        Me.Bu1.UseVisualStyleBackColor = False
        '
        'ImageList_Remote
        '
        Me.ImageList_Remote.ImageStream = CType(resources.GetObject("ImageList_Remote.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Remote.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Remote.Images.SetKeyName(0, "Remote_button_inactive_60.png")
        Me.ImageList_Remote.Images.SetKeyName(1, "Remote_button_off_60.png")
        Me.ImageList_Remote.Images.SetKeyName(2, "Remote_button_on_60.png")
        Me.ImageList_Remote.Images.SetKeyName(3, "Remote_button_pushed_60.png")
        '
        'Bu2
        '
        Me.Bu2.AutoSize = True
        Me.Bu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Bu2.FlatAppearance.BorderSize = 0
        Me.Bu2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu2.ForeColor = System.Drawing.Color.Black
        Me.Bu2.ImageIndex = 0
        Me.Bu2.ImageList = Me.ImageList_Remote
        Me.Bu2.Location = New System.Drawing.Point(0, 56)
        Me.Bu2.Name = "Bu2"
        Me.Bu2.Size = New System.Drawing.Size(66, 48)
        Me.Bu2.TabIndex = 11
        Me.Bu2.TabStop = False
        Me.Bu2.UseVisualStyleBackColor = False
        '
        'Bu3
        '
        Me.Bu3.AutoSize = True
        Me.Bu3.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Bu3.FlatAppearance.BorderSize = 0
        Me.Bu3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bu3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bu3.ForeColor = System.Drawing.Color.Black
        Me.Bu3.ImageIndex = 0
        Me.Bu3.ImageList = Me.ImageList_Remote
        Me.Bu3.Location = New System.Drawing.Point(0, 8)
        Me.Bu3.Name = "Bu3"
        Me.Bu3.Size = New System.Drawing.Size(66, 48)
        Me.Bu3.TabIndex = 10
        Me.Bu3.TabStop = False
        Me.Bu3.UseVisualStyleBackColor = False
        '
        'PnlTopCmds
        '
        Me.PnlTopCmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(145, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.PnlTopCmds.Controls.Add(Me.Chk_windialog)
        Me.PnlTopCmds.Controls.Add(Me.Cmd_Info)
        Me.PnlTopCmds.Controls.Add(Me.Cmd_Table)
        Me.PnlTopCmds.Controls.Add(Me.Cmd_Curve)
        Me.PnlTopCmds.Controls.Add(Me.Cmd_Graph)
        Me.PnlTopCmds.Controls.Add(Me.Cmd_Audit)
        Me.PnlTopCmds.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlTopCmds.Location = New System.Drawing.Point(0, 30)
        Me.PnlTopCmds.Name = "PnlTopCmds"
        Me.PnlTopCmds.Size = New System.Drawing.Size(1094, 49)
        Me.PnlTopCmds.TabIndex = 160
        '
        'Chk_windialog
        '
        Me.Chk_windialog.BackColor = System.Drawing.Color.Transparent
        Me.Chk_windialog.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_windialog.ForeColor = System.Drawing.Color.Black
        Me.Chk_windialog.Location = New System.Drawing.Point(801, 16)
        Me.Chk_windialog.Name = "Chk_windialog"
        Me.Chk_windialog.Size = New System.Drawing.Size(280, 25)
        Me.Chk_windialog.TabIndex = 235
        Me.Chk_windialog.Text = "Windows-style file dialog "
        Me.Chk_windialog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Chk_windialog.UseVisualStyleBackColor = False
        '
        'PnlTabCurve
        '
        Me.PnlTabCurve.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlTabCurve.Controls.Add(Me.CuField)
        Me.PnlTabCurve.Controls.Add(Me.PnlSc1)
        Me.PnlTabCurve.Controls.Add(Me.PnlSc3)
        Me.PnlTabCurve.Controls.Add(Me.PnlSc0)
        Me.PnlTabCurve.Controls.Add(Me.LbXY_Cu)
        Me.PnlTabCurve.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabCurve.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabCurve.Name = "PnlTabCurve"
        Me.PnlTabCurve.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabCurve.TabIndex = 237
        '
        'PnlSc1
        '
        Me.PnlSc1.BackColor = System.Drawing.Color.Transparent
        Me.PnlSc1.Controls.Add(Me.PnlPrep)
        Me.PnlSc1.Controls.Add(Me.PnlEval)
        Me.PnlSc1.Controls.Add(Me.PnlSc2)
        Me.PnlSc1.Controls.Add(Me.PnlCmdCurve)
        Me.PnlSc1.Controls.Add(Me.PnlSc4)
        Me.PnlSc1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSc1.Location = New System.Drawing.Point(719, 0)
        Me.PnlSc1.Name = "PnlSc1"
        Me.PnlSc1.Size = New System.Drawing.Size(360, 405)
        Me.PnlSc1.TabIndex = 183
        '
        'PnlPrep
        '
        Me.PnlPrep.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlPrep.Controls.Add(Me.Lb_date)
        Me.PnlPrep.Controls.Add(Me.FgPrep)
        Me.PnlPrep.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlPrep.Location = New System.Drawing.Point(0, 219)
        Me.PnlPrep.Name = "PnlPrep"
        Me.PnlPrep.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPrep.Size = New System.Drawing.Size(360, 116)
        Me.PnlPrep.TabIndex = 184
        Me.PnlPrep.Visible = False
        '
        'Lb_date
        '
        Me.Lb_date.AutoEllipsis = True
        Me.Lb_date.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Lb_date.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_date.Location = New System.Drawing.Point(1, 85)
        Me.Lb_date.Name = "Lb_date"
        Me.Lb_date.Size = New System.Drawing.Size(358, 30)
        Me.Lb_date.TabIndex = 187
        Me.Lb_date.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_date.Visible = False
        '
        'FgPrep
        '
        Me.FgPrep.AllowUserToAddRows = False
        Me.FgPrep.AllowUserToDeleteRows = False
        Me.FgPrep.AllowUserToResizeColumns = False
        Me.FgPrep.AllowUserToResizeRows = False
        Me.FgPrep.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgPrep.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgPrep.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgPrep.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.FgPrep.ColumnHeadersHeight = 26
        Me.FgPrep.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgPrep.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColDes, Me.ColSet, Me.ColEff, Me.ColDev})
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgPrep.DefaultCellStyle = DataGridViewCellStyle19
        Me.FgPrep.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgPrep.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgPrep.EnableHeadersVisualStyles = False
        Me.FgPrep.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgPrep.Location = New System.Drawing.Point(1, 1)
        Me.FgPrep.Name = "FgPrep"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgPrep.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.FgPrep.RowHeadersVisible = False
        Me.FgPrep.RowHeadersWidth = 24
        Me.FgPrep.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgPrep.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgPrep.Size = New System.Drawing.Size(358, 114)
        Me.FgPrep.TabIndex = 155
        Me.FgPrep.Visible = False
        '
        'ColDes
        '
        Me.ColDes.Frozen = True
        Me.ColDes.HeaderText = ""
        Me.ColDes.Name = "ColDes"
        Me.ColDes.ReadOnly = True
        Me.ColDes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColDes.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDes.Width = 52
        '
        'ColSet
        '
        Me.ColSet.Frozen = True
        Me.ColSet.HeaderText = "setpoint"
        Me.ColSet.Name = "ColSet"
        Me.ColSet.ReadOnly = True
        Me.ColSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColSet.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColSet.Width = 48
        '
        'ColEff
        '
        Me.ColEff.Frozen = True
        Me.ColEff.HeaderText = "effective"
        Me.ColEff.Name = "ColEff"
        Me.ColEff.ReadOnly = True
        Me.ColEff.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColEff.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColEff.Width = 48
        '
        'ColDev
        '
        Me.ColDev.Frozen = True
        Me.ColDev.HeaderText = "FS [%]"
        Me.ColDev.Name = "ColDev"
        Me.ColDev.ReadOnly = True
        Me.ColDev.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColDev.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDev.Width = 48
        '
        'PnlEval
        '
        Me.PnlEval.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlEval.Controls.Add(Me.Lb_comment)
        Me.PnlEval.Controls.Add(Me.FgEval)
        Me.PnlEval.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlEval.Location = New System.Drawing.Point(0, 119)
        Me.PnlEval.Name = "PnlEval"
        Me.PnlEval.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlEval.Size = New System.Drawing.Size(360, 100)
        Me.PnlEval.TabIndex = 181
        Me.PnlEval.Visible = False
        '
        'Lb_comment
        '
        Me.Lb_comment.AutoEllipsis = True
        Me.Lb_comment.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Lb_comment.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_comment.Location = New System.Drawing.Point(1, 69)
        Me.Lb_comment.Name = "Lb_comment"
        Me.Lb_comment.Size = New System.Drawing.Size(358, 30)
        Me.Lb_comment.TabIndex = 182
        Me.Lb_comment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lb_comment.Visible = False
        '
        'PnlSc2
        '
        Me.PnlSc2.Controls.Add(Me.Cmd_dPdt)
        Me.PnlSc2.Controls.Add(Me.CmdPrep)
        Me.PnlSc2.Controls.Add(Me.Lb_TestNo)
        Me.PnlSc2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSc2.Location = New System.Drawing.Point(0, 75)
        Me.PnlSc2.Name = "PnlSc2"
        Me.PnlSc2.Size = New System.Drawing.Size(360, 44)
        Me.PnlSc2.TabIndex = 185
        '
        'Cmd_dPdt
        '
        Me.Cmd_dPdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Cmd_dPdt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_dPdt.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cmd_dPdt.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.Cmd_dPdt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Cmd_dPdt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Cmd_dPdt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmd_dPdt.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmd_dPdt.ForeColor = System.Drawing.Color.Black
        Me.Cmd_dPdt.Image = CType(resources.GetObject("Cmd_dPdt.Image"), System.Drawing.Image)
        Me.Cmd_dPdt.Location = New System.Drawing.Point(8, 10)
        Me.Cmd_dPdt.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmd_dPdt.Name = "Cmd_dPdt"
        Me.Cmd_dPdt.Size = New System.Drawing.Size(42, 24)
        Me.Cmd_dPdt.TabIndex = 236
        Me.Cmd_dPdt.TabStop = False
        Me.Cmd_dPdt.UseVisualStyleBackColor = False
        '
        'PnlSc4
        '
        Me.PnlSc4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSc4.Location = New System.Drawing.Point(0, 0)
        Me.PnlSc4.Name = "PnlSc4"
        Me.PnlSc4.Size = New System.Drawing.Size(360, 17)
        Me.PnlSc4.TabIndex = 186
        '
        'PnlSc3
        '
        Me.PnlSc3.BackColor = System.Drawing.Color.Transparent
        Me.PnlSc3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSc3.Location = New System.Drawing.Point(1079, 0)
        Me.PnlSc3.Name = "PnlSc3"
        Me.PnlSc3.Size = New System.Drawing.Size(15, 405)
        Me.PnlSc3.TabIndex = 180
        '
        'PnlSc0
        '
        Me.PnlSc0.BackColor = System.Drawing.Color.Transparent
        Me.PnlSc0.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSc0.Location = New System.Drawing.Point(0, 0)
        Me.PnlSc0.Name = "PnlSc0"
        Me.PnlSc0.Size = New System.Drawing.Size(11, 405)
        Me.PnlSc0.TabIndex = 182
        '
        'PnlTabGraph
        '
        Me.PnlTabGraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlTabGraph.Controls.Add(Me.PnlSG2)
        Me.PnlTabGraph.Controls.Add(Me.PnlSG1)
        Me.PnlTabGraph.Controls.Add(Me.PnlSG0)
        Me.PnlTabGraph.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabGraph.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabGraph.Name = "PnlTabGraph"
        Me.PnlTabGraph.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabGraph.TabIndex = 238
        '
        'PnlSG2
        '
        Me.PnlSG2.BackColor = System.Drawing.Color.White
        Me.PnlSG2.Controls.Add(Me.GrField1)
        Me.PnlSG2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSG2.Location = New System.Drawing.Point(551, 0)
        Me.PnlSG2.Name = "PnlSG2"
        Me.PnlSG2.Size = New System.Drawing.Size(543, 405)
        Me.PnlSG2.TabIndex = 191
        '
        'PnlSG1
        '
        Me.PnlSG1.BackColor = System.Drawing.Color.White
        Me.PnlSG1.Controls.Add(Me.GrField0)
        Me.PnlSG1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSG1.Location = New System.Drawing.Point(11, 0)
        Me.PnlSG1.Name = "PnlSG1"
        Me.PnlSG1.Size = New System.Drawing.Size(540, 405)
        Me.PnlSG1.TabIndex = 191
        '
        'PnlSG0
        '
        Me.PnlSG0.BackColor = System.Drawing.Color.Transparent
        Me.PnlSG0.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSG0.Location = New System.Drawing.Point(0, 0)
        Me.PnlSG0.Name = "PnlSG0"
        Me.PnlSG0.Size = New System.Drawing.Size(11, 405)
        Me.PnlSG0.TabIndex = 188
        '
        'PnlTabTable
        '
        Me.PnlTabTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlTabTable.Controls.Add(Me.PnlST3)
        Me.PnlTabTable.Controls.Add(Me.PnlST2)
        Me.PnlTabTable.Controls.Add(Me.PnlST1)
        Me.PnlTabTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabTable.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabTable.Name = "PnlTabTable"
        Me.PnlTabTable.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabTable.TabIndex = 239
        '
        'PnlST3
        '
        Me.PnlST3.BackColor = System.Drawing.Color.White
        Me.PnlST3.Controls.Add(Me.FgTable)
        Me.PnlST3.Controls.Add(Me.PnlTable)
        Me.PnlST3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlST3.Location = New System.Drawing.Point(11, 0)
        Me.PnlST3.Name = "PnlST3"
        Me.PnlST3.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlST3.Size = New System.Drawing.Size(1068, 405)
        Me.PnlST3.TabIndex = 189
        '
        'PnlST2
        '
        Me.PnlST2.BackColor = System.Drawing.Color.Transparent
        Me.PnlST2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlST2.Location = New System.Drawing.Point(1079, 0)
        Me.PnlST2.Name = "PnlST2"
        Me.PnlST2.Size = New System.Drawing.Size(15, 405)
        Me.PnlST2.TabIndex = 188
        '
        'PnlST1
        '
        Me.PnlST1.BackColor = System.Drawing.Color.Transparent
        Me.PnlST1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlST1.Location = New System.Drawing.Point(0, 0)
        Me.PnlST1.Name = "PnlST1"
        Me.PnlST1.Size = New System.Drawing.Size(11, 405)
        Me.PnlST1.TabIndex = 187
        '
        'PnlTabAudit
        '
        Me.PnlTabAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlTabAudit.Controls.Add(Me.PnlSA5)
        Me.PnlTabAudit.Controls.Add(Me.PnlSA4)
        Me.PnlTabAudit.Controls.Add(Me.PnlSA2)
        Me.PnlTabAudit.Controls.Add(Me.PnlSA3)
        Me.PnlTabAudit.Controls.Add(Me.PnlSA1)
        Me.PnlTabAudit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabAudit.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PnlTabAudit.Location = New System.Drawing.Point(0, 0)
        Me.PnlTabAudit.Name = "PnlTabAudit"
        Me.PnlTabAudit.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabAudit.TabIndex = 240
        Me.PnlTabAudit.Visible = False
        '
        'PnlSA5
        '
        Me.PnlSA5.BackColor = System.Drawing.Color.White
        Me.PnlSA5.Controls.Add(Me.FgAudit)
        Me.PnlSA5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSA5.Location = New System.Drawing.Point(11, 0)
        Me.PnlSA5.Name = "PnlSA5"
        Me.PnlSA5.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSA5.Size = New System.Drawing.Size(688, 405)
        Me.PnlSA5.TabIndex = 191
        '
        'FgAudit
        '
        Me.FgAudit.AllowUserToAddRows = False
        Me.FgAudit.AllowUserToDeleteRows = False
        Me.FgAudit.AllowUserToResizeColumns = False
        Me.FgAudit.AllowUserToResizeRows = False
        DataGridViewCellStyle28.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.Color.Black
        Me.FgAudit.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle28
        Me.FgAudit.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgAudit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgAudit.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle29.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgAudit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.FgAudit.ColumnHeadersHeight = 26
        Me.FgAudit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgAudit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgAudit_0, Me.CfgAudit_1, Me.CfgAudit_2, Me.CfgAudit_3, Me.CfgAudit_4, Me.CfgAudit_5})
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgAudit.DefaultCellStyle = DataGridViewCellStyle24
        Me.FgAudit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgAudit.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.FgAudit.EnableHeadersVisualStyles = False
        Me.FgAudit.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgAudit.Location = New System.Drawing.Point(1, 1)
        Me.FgAudit.MultiSelect = False
        Me.FgAudit.Name = "FgAudit"
        Me.FgAudit.RowHeadersVisible = False
        Me.FgAudit.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        Me.FgAudit.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.FgAudit.RowTemplate.Height = 20
        Me.FgAudit.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgAudit.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgAudit.ShowCellErrors = False
        Me.FgAudit.ShowCellToolTips = False
        Me.FgAudit.ShowEditingIcon = False
        Me.FgAudit.ShowRowErrors = False
        Me.FgAudit.Size = New System.Drawing.Size(686, 403)
        Me.FgAudit.TabIndex = 136
        '
        'CfgAudit_0
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.ControlDark
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.Menu
        Me.CfgAudit_0.DefaultCellStyle = DataGridViewCellStyle31
        Me.CfgAudit_0.Frozen = True
        Me.CfgAudit_0.HeaderText = "no"
        Me.CfgAudit_0.Name = "CfgAudit_0"
        Me.CfgAudit_0.ReadOnly = True
        Me.CfgAudit_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_0.Width = 40
        '
        'CfgAudit_1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.CfgAudit_1.DefaultCellStyle = DataGridViewCellStyle1
        Me.CfgAudit_1.Frozen = True
        Me.CfgAudit_1.HeaderText = "date"
        Me.CfgAudit_1.Name = "CfgAudit_1"
        Me.CfgAudit_1.ReadOnly = True
        Me.CfgAudit_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_1.Width = 80
        '
        'CfgAudit_2
        '
        Me.CfgAudit_2.Frozen = True
        Me.CfgAudit_2.HeaderText = "time"
        Me.CfgAudit_2.Name = "CfgAudit_2"
        Me.CfgAudit_2.ReadOnly = True
        Me.CfgAudit_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_2.Width = 60
        '
        'CfgAudit_3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CfgAudit_3.DefaultCellStyle = DataGridViewCellStyle2
        Me.CfgAudit_3.Frozen = True
        Me.CfgAudit_3.HeaderText = " cause"
        Me.CfgAudit_3.Name = "CfgAudit_3"
        Me.CfgAudit_3.ReadOnly = True
        Me.CfgAudit_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_3.Width = 80
        '
        'CfgAudit_4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CfgAudit_4.DefaultCellStyle = DataGridViewCellStyle3
        Me.CfgAudit_4.Frozen = True
        Me.CfgAudit_4.HeaderText = " event"
        Me.CfgAudit_4.Name = "CfgAudit_4"
        Me.CfgAudit_4.ReadOnly = True
        Me.CfgAudit_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_4.Width = 200
        '
        'CfgAudit_5
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.CfgAudit_5.DefaultCellStyle = DataGridViewCellStyle4
        Me.CfgAudit_5.Frozen = True
        Me.CfgAudit_5.HeaderText = " value"
        Me.CfgAudit_5.Name = "CfgAudit_5"
        Me.CfgAudit_5.ReadOnly = True
        Me.CfgAudit_5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgAudit_5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgAudit_5.Width = 120
        '
        'PnlSA4
        '
        Me.PnlSA4.BackColor = System.Drawing.Color.Transparent
        Me.PnlSA4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSA4.Location = New System.Drawing.Point(699, 0)
        Me.PnlSA4.Name = "PnlSA4"
        Me.PnlSA4.Size = New System.Drawing.Size(20, 405)
        Me.PnlSA4.TabIndex = 190
        '
        'PnlSA2
        '
        Me.PnlSA2.BackColor = System.Drawing.Color.White
        Me.PnlSA2.Controls.Add(Me.FgUsers)
        Me.PnlSA2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSA2.Location = New System.Drawing.Point(719, 0)
        Me.PnlSA2.Name = "PnlSA2"
        Me.PnlSA2.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSA2.Size = New System.Drawing.Size(360, 405)
        Me.PnlSA2.TabIndex = 189
        '
        'FgUsers
        '
        Me.FgUsers.AllowUserToAddRows = False
        Me.FgUsers.AllowUserToDeleteRows = False
        Me.FgUsers.AllowUserToResizeColumns = False
        Me.FgUsers.AllowUserToResizeRows = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        Me.FgUsers.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle32
        Me.FgUsers.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgUsers.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgUsers.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgUsers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.FgUsers.ColumnHeadersHeight = 26
        Me.FgUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgUsers.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgU0, Me.CfgU1, Me.CfgU2})
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgUsers.DefaultCellStyle = DataGridViewCellStyle23
        Me.FgUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgUsers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgUsers.EnableHeadersVisualStyles = False
        Me.FgUsers.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgUsers.Location = New System.Drawing.Point(1, 1)
        Me.FgUsers.MultiSelect = False
        Me.FgUsers.Name = "FgUsers"
        Me.FgUsers.RowHeadersVisible = False
        Me.FgUsers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.FgUsers.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.FgUsers.RowTemplate.Height = 20
        Me.FgUsers.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgUsers.ShowCellErrors = False
        Me.FgUsers.ShowCellToolTips = False
        Me.FgUsers.ShowEditingIcon = False
        Me.FgUsers.ShowRowErrors = False
        Me.FgUsers.Size = New System.Drawing.Size(358, 403)
        Me.FgUsers.TabIndex = 137
        Me.FgUsers.TabStop = False
        '
        'CfgU0
        '
        Me.CfgU0.Frozen = True
        Me.CfgU0.HeaderText = "username"
        Me.CfgU0.Name = "CfgU0"
        Me.CfgU0.ReadOnly = True
        Me.CfgU0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgU0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgU0.Width = 75
        '
        'CfgU1
        '
        Me.CfgU1.Frozen = True
        Me.CfgU1.HeaderText = "signature"
        Me.CfgU1.Name = "CfgU1"
        Me.CfgU1.ReadOnly = True
        Me.CfgU1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgU1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgU1.Width = 150
        '
        'CfgU2
        '
        Me.CfgU2.Frozen = True
        Me.CfgU2.HeaderText = "authorization"
        Me.CfgU2.Name = "CfgU2"
        Me.CfgU2.ReadOnly = True
        Me.CfgU2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgU2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PnlSA3
        '
        Me.PnlSA3.BackColor = System.Drawing.Color.Transparent
        Me.PnlSA3.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlSA3.Location = New System.Drawing.Point(1079, 0)
        Me.PnlSA3.Name = "PnlSA3"
        Me.PnlSA3.Size = New System.Drawing.Size(15, 405)
        Me.PnlSA3.TabIndex = 188
        '
        'PnlSA1
        '
        Me.PnlSA1.BackColor = System.Drawing.Color.Transparent
        Me.PnlSA1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlSA1.Location = New System.Drawing.Point(0, 0)
        Me.PnlSA1.Name = "PnlSA1"
        Me.PnlSA1.Size = New System.Drawing.Size(11, 405)
        Me.PnlSA1.TabIndex = 187
        '
        'PnlBottomResults
        '
        Me.PnlBottomResults.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlBottomResults.Controls.Add(Me.PnldPdt)
        Me.PnlBottomResults.Controls.Add(Me.PnlResTop)
        Me.PnlBottomResults.Controls.Add(Me.PnlR1)
        Me.PnlBottomResults.Controls.Add(Me.PnlLOC)
        Me.PnlBottomResults.Controls.Add(Me.PnlProc)
        Me.PnlBottomResults.Controls.Add(Me.PnlR2)
        Me.PnlBottomResults.Controls.Add(Me.PnlLEL)
        Me.PnlBottomResults.Controls.Add(Me.PnlR0)
        Me.PnlBottomResults.Controls.Add(Me.PnlPmax)
        Me.PnlBottomResults.Controls.Add(Me.PnlKmax)
        Me.PnlBottomResults.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBottomResults.Location = New System.Drawing.Point(0, 484)
        Me.PnlBottomResults.Name = "PnlBottomResults"
        Me.PnlBottomResults.Size = New System.Drawing.Size(1094, 177)
        Me.PnlBottomResults.TabIndex = 241
        '
        'PnlResTop
        '
        Me.PnlResTop.BackColor = System.Drawing.Color.Transparent
        Me.PnlResTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlResTop.Location = New System.Drawing.Point(11, 0)
        Me.PnlResTop.Name = "PnlResTop"
        Me.PnlResTop.Size = New System.Drawing.Size(688, 20)
        Me.PnlResTop.TabIndex = 181
        '
        'PnlR1
        '
        Me.PnlR1.BackColor = System.Drawing.Color.Transparent
        Me.PnlR1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlR1.Location = New System.Drawing.Point(699, 0)
        Me.PnlR1.Name = "PnlR1"
        Me.PnlR1.Size = New System.Drawing.Size(20, 177)
        Me.PnlR1.TabIndex = 179
        '
        'PnlR2
        '
        Me.PnlR2.BackColor = System.Drawing.Color.Transparent
        Me.PnlR2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlR2.Location = New System.Drawing.Point(1079, 0)
        Me.PnlR2.Name = "PnlR2"
        Me.PnlR2.Size = New System.Drawing.Size(15, 177)
        Me.PnlR2.TabIndex = 181
        '
        'PnlR0
        '
        Me.PnlR0.BackColor = System.Drawing.Color.Transparent
        Me.PnlR0.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlR0.Location = New System.Drawing.Point(0, 0)
        Me.PnlR0.Name = "PnlR0"
        Me.PnlR0.Size = New System.Drawing.Size(11, 177)
        Me.PnlR0.TabIndex = 186
        '
        'PicBelnonor
        '
        Me.PicBelnonor.BackColor = System.Drawing.Color.White
        Me.PicBelnonor.Image = CType(resources.GetObject("PicBelnonor.Image"), System.Drawing.Image)
        Me.PicBelnonor.Location = New System.Drawing.Point(521, 325)
        Me.PicBelnonor.Name = "PicBelnonor"
        Me.PicBelnonor.Size = New System.Drawing.Size(120, 50)
        Me.PicBelnonor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicBelnonor.TabIndex = 242
        Me.PicBelnonor.TabStop = False
        Me.PicBelnonor.Visible = False
        '
        'PnlTabs
        '
        Me.PnlTabs.BackColor = System.Drawing.Color.Transparent
        Me.PnlTabs.Controls.Add(Me.PnlTabInfo)
        Me.PnlTabs.Controls.Add(Me.PnlTabTable)
        Me.PnlTabs.Controls.Add(Me.PnlTabCurve)
        Me.PnlTabs.Controls.Add(Me.PnlTabAudit)
        Me.PnlTabs.Controls.Add(Me.PnlTabGraph)
        Me.PnlTabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlTabs.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.PnlTabs.Location = New System.Drawing.Point(0, 79)
        Me.PnlTabs.Name = "PnlTabs"
        Me.PnlTabs.Size = New System.Drawing.Size(1094, 405)
        Me.PnlTabs.TabIndex = 243
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
        '
        'K_MAIN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1162, 701)
        Me.Controls.Add(Me.LbFont)
        Me.Controls.Add(Me.PnlTabs)
        Me.Controls.Add(Me.PnlBottomResults)
        Me.Controls.Add(Me.PnlTopCmds)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.SbUser)
        Me.Controls.Add(Me.MainMenu)
        Me.Controls.Add(Me.PicBelnonor)
        Me.Controls.Add(Me.PicPrint)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(18, 110)
        Me.MaximizeBox = False
        Me.Name = "K_MAIN"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.Pic_unlocked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_locked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTable.ResumeLayout(False)
        CType(Me.FgTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgEval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCmdCurve.ResumeLayout(False)
        CType(Me.CuField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrField1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrField0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgProc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgPmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgLOC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgLEL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgdPdt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgKmax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPmax.ResumeLayout(False)
        Me.PnldPdt.ResumeLayout(False)
        Me.PnlKmax.ResumeLayout(False)
        Me.PnlLEL.ResumeLayout(False)
        Me.PnlLOC.ResumeLayout(False)
        Me.PnlProc.ResumeLayout(False)
        Me.PnlProcFill.ResumeLayout(False)
        Me.SbUser.ResumeLayout(False)
        Me.SbUser.PerformLayout()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.PnlTabInfo.ResumeLayout(False)
        Me.PnlSI3.ResumeLayout(False)
        Me.PnlCommenta.ResumeLayout(False)
        Me.PnlComment.ResumeLayout(False)
        Me.PnlComment.PerformLayout()
        Me.PnlSI2.ResumeLayout(False)
        Me.PnlProduct0a.ResumeLayout(False)
        Me.PnlProduct0.ResumeLayout(False)
        Me.PnlProdText_0.ResumeLayout(False)
        Me.PnlProdText_0.PerformLayout()
        Me.PnlProduct1a.ResumeLayout(False)
        Me.PnlProduct1.ResumeLayout(False)
        Me.PnlProdText_1.ResumeLayout(False)
        Me.PnlProdText_1.PerformLayout()
        Me.PnlProdText_5.ResumeLayout(False)
        Me.PnlProdText_5.PerformLayout()
        Me.PnlProdText_3.ResumeLayout(False)
        Me.PnlProdText_3.PerformLayout()
        Me.PnlProdText_2.ResumeLayout(False)
        Me.PnlProdText_2.PerformLayout()
        Me.PnlProdText_4.ResumeLayout(False)
        Me.PnlProdText_4.PerformLayout()
        Me.PnlTestedBya.ResumeLayout(False)
        Me.PnlTestedBy.ResumeLayout(False)
        Me.PnlTestedBy.PerformLayout()
        Me.PnlSite.ResumeLayout(False)
        Me.PnlSite.PerformLayout()
        Me.PnlPlant.ResumeLayout(False)
        Me.PnlPlant.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlRemote.ResumeLayout(False)
        Me.PnlRemote.PerformLayout()
        Me.PnlTopCmds.ResumeLayout(False)
        Me.PnlTabCurve.ResumeLayout(False)
        Me.PnlTabCurve.PerformLayout()
        Me.PnlSc1.ResumeLayout(False)
        Me.PnlPrep.ResumeLayout(False)
        CType(Me.FgPrep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlEval.ResumeLayout(False)
        Me.PnlSc2.ResumeLayout(False)
        Me.PnlTabGraph.ResumeLayout(False)
        Me.PnlSG2.ResumeLayout(False)
        Me.PnlSG1.ResumeLayout(False)
        Me.PnlTabTable.ResumeLayout(False)
        Me.PnlST3.ResumeLayout(False)
        Me.PnlTabAudit.ResumeLayout(False)
        Me.PnlSA5.ResumeLayout(False)
        CType(Me.FgAudit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlSA2.ResumeLayout(False)
        CType(Me.FgUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBottomResults.ResumeLayout(False)
        CType(Me.PicBelnonor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTabs.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
