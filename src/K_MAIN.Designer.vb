Partial Class K_MAIN
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_MAIN))
        Dim DataGridViewCellStyle_FgEval_ColumnHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgEval_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgEval_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgProc_ColumnHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgProc_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgProc_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_CfgProc1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_CfgTests1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgPmax_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgPmax_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgLOC_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgLOC_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgLEL_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgLEL_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgdPdt_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgdPdt_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgKmax_B As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle_FgKmax_RowHeaders As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CfgPu.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgPu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgPu.Width = 67
        Me.CfgComment.Frozen = True
        Me.CfgComment.HeaderText = "  comment"
        Me.CfgComment.Name = "CfgComment"
        Me.CfgComment.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgComment.Width = 200
        Me.Lb_TestNo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb_TestNo.Location = New System.Drawing.Point(60, 10)
        Me.Lb_TestNo.Name = "Lb_TestNo"
        Me.Lb_TestNo.Size = New System.Drawing.Size(240, 24)
        Me.Lb_TestNo.TabIndex = 157
        Me.Lb_TestNo.Text = "Test:   1"
        Me.Lb_TestNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FgEval
        '
        Me.FgEval.AllowUserToAddRows = False
        Me.FgEval.AllowUserToDeleteRows = False
        Me.FgEval.AllowUserToResizeColumns = False
        Me.FgEval.AllowUserToResizeRows = False
        Me.FgEval.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgEval.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgEval.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_FgEval_ColumnHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_FgEval_ColumnHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgEval_ColumnHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle_FgEval_ColumnHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgEval_ColumnHeaders.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgEval_ColumnHeaders.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgEval_ColumnHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgEval.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_FgEval_ColumnHeaders
        Me.FgEval.ColumnHeadersHeight = 26
        Me.FgEval.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgEval.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgE0, Me.CfgE1, Me.CfgE2, Me.CfgE3, Me.CfgE4})
        DataGridViewCellStyle_FgEval_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle_FgEval_B.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_FgEval_B.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle_FgEval_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgEval_B.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle_FgEval_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgEval_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgEval.DefaultCellStyle = DataGridViewCellStyle_FgEval_B
        Me.FgEval.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgEval.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgEval.EnableHeadersVisualStyles = False
        Me.FgEval.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgEval.Location = New System.Drawing.Point(1, 1)
        Me.FgEval.Name = "FgEval"
        DataGridViewCellStyle_FgEval_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgEval_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgEval_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle_FgEval_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgEval_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgEval_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgEval_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgEval.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgEval_RowHeaders
        Me.FgEval.RowHeadersVisible = False
        Me.FgEval.RowHeadersWidth = 24
        Me.FgEval.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgEval.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgEval.Size = New System.Drawing.Size(358, 98)
        Me.FgEval.TabIndex = 155
        Me.FgEval.Visible = False
        '
        'CfgE0
        '
        Me.CfgE0.Frozen = True
        Me.CfgE0.HeaderText = ""
        Me.CfgE0.Name = "CfgE0"
        Me.CfgE0.ReadOnly = True
        Me.CfgE0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgE0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgE0.Width = 52
        '
        'CfgE1
        '
        Me.CfgE1.Frozen = True
        Me.CfgE1.HeaderText = "( A )"
        Me.CfgE1.Name = "CfgE1"
        Me.CfgE1.ReadOnly = True
        Me.CfgE1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgE1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgE1.Width = 48
        '
        'CfgE2
        '
        Me.CfgE2.Frozen = True
        Me.CfgE2.HeaderText = "( B )"
        Me.CfgE2.Name = "CfgE2"
        Me.CfgE2.ReadOnly = True
        Me.CfgE2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgE2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgE2.Width = 48
        '
        'CfgE3
        '
        Me.CfgE3.Frozen = True
        Me.CfgE3.HeaderText = "result"
        Me.CfgE3.Name = "CfgE3"
        Me.CfgE3.ReadOnly = True
        Me.CfgE3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgE3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgE3.Width = 48
        '
        'CfgE4
        '
        Me.CfgE4.Frozen = True
        Me.CfgE4.HeaderText = ""
        Me.CfgE4.Name = "CfgE4"
        Me.CfgE4.ReadOnly = True
        Me.CfgE4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgE4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgE4.Width = 48
        '
        'PnlCmdCurve
        '
        Me.PnlCmdCurve.BackColor = System.Drawing.Color.FromArgb(CType(CType(167, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.PnlCmdCurve.Controls.Add(Me.LblEval_A)
        Me.PnlCmdCurve.Controls.Add(Me.CmdNextCurve)
        Me.PnlCmdCurve.Controls.Add(Me.CmdEval_M)
        Me.PnlCmdCurve.Controls.Add(Me.CmdPreviousCurve)
        Me.PnlCmdCurve.Controls.Add(Me.CmdEval_AB)
        Me.PnlCmdCurve.Controls.Add(Me.CmdEval_B)
        Me.PnlCmdCurve.Controls.Add(Me.CmdEval_A)
        Me.PnlCmdCurve.Controls.Add(Me.LblEval_M)
        Me.PnlCmdCurve.Controls.Add(Me.LblEval_AB)
        Me.PnlCmdCurve.Controls.Add(Me.LblEval_B)
        Me.PnlCmdCurve.Controls.Add(Me.CmdPart)
        Me.PnlCmdCurve.Controls.Add(Me.CmdOver)
        Me.PnlCmdCurve.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmdCurve.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCmdCurve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmdCurve.Location = New System.Drawing.Point(0, 17)
        Me.PnlCmdCurve.Name = "PnlCmdCurve"
        Me.PnlCmdCurve.Size = New System.Drawing.Size(360, 58)
        Me.PnlCmdCurve.TabIndex = 152
        '
        'LblEval_A
        '
        Me.LblEval_A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblEval_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEval_A.ForeColor = System.Drawing.Color.Red
        Me.LblEval_A.Image = CType(resources.GetObject("LblEval_A.Image"), System.Drawing.Image)
        Me.LblEval_A.Location = New System.Drawing.Point(74, 9)
        Me.LblEval_A.Name = "LblEval_A"
        Me.LblEval_A.Size = New System.Drawing.Size(42, 42)
        Me.LblEval_A.TabIndex = 174
        Me.LblEval_A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEval_A.Visible = False
        '
        'LblEval_M
        '
        Me.LblEval_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblEval_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEval_M.ForeColor = System.Drawing.Color.Gray
        Me.LblEval_M.Image = CType(resources.GetObject("LblEval_M.Image"), System.Drawing.Image)
        Me.LblEval_M.Location = New System.Drawing.Point(203, 9)
        Me.LblEval_M.Name = "LblEval_M"
        Me.LblEval_M.Size = New System.Drawing.Size(42, 42)
        Me.LblEval_M.TabIndex = 176
        Me.LblEval_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEval_M.Visible = False
        '
        'LblEval_AB
        '
        Me.LblEval_AB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblEval_AB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEval_AB.ForeColor = System.Drawing.Color.Green
        Me.LblEval_AB.Image = CType(resources.GetObject("LblEval_AB.Image"), System.Drawing.Image)
        Me.LblEval_AB.Location = New System.Drawing.Point(160, 9)
        Me.LblEval_AB.Name = "LblEval_AB"
        Me.LblEval_AB.Size = New System.Drawing.Size(42, 42)
        Me.LblEval_AB.TabIndex = 175
        Me.LblEval_AB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEval_AB.Visible = False
        '
        'LblEval_B
        '
        Me.LblEval_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblEval_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEval_B.ForeColor = System.Drawing.Color.Blue
        Me.LblEval_B.Image = CType(resources.GetObject("LblEval_B.Image"), System.Drawing.Image)
        Me.LblEval_B.Location = New System.Drawing.Point(117, 9)
        Me.LblEval_B.Name = "LblEval_B"
        Me.LblEval_B.Size = New System.Drawing.Size(42, 42)
        Me.LblEval_B.TabIndex = 173
        Me.LblEval_B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblEval_B.Visible = False
        '
        'LbXY_Cu
        '
        Me.LbXY_Cu.AutoSize = True
        Me.LbXY_Cu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LbXY_Cu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LbXY_Cu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbXY_Cu.ForeColor = System.Drawing.Color.Black
        Me.LbXY_Cu.Location = New System.Drawing.Point(262, 200)
        Me.LbXY_Cu.Name = "LbXY_Cu"
        Me.LbXY_Cu.Size = New System.Drawing.Size(14, 17)
        Me.LbXY_Cu.TabIndex = 144
        Me.LbXY_Cu.Text = "-"
        Me.LbXY_Cu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LbXY_Cu.Visible = False
        '
        'CuField
        '
        Me.CuField.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.CuField.Cursor = System.Windows.Forms.Cursors.Default
        Me.CuField.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CuField.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CuField.Location = New System.Drawing.Point(11, 0)
        Me.CuField.Name = "CuField"
        Me.CuField.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CuField.Size = New System.Drawing.Size(708, 405)
        Me.CuField.TabIndex = 1
        Me.CuField.TabStop = False
        '
        'GrField1
        '
        Me.GrField1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.GrField1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrField1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrField1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrField1.Location = New System.Drawing.Point(0, 0)
        Me.GrField1.Name = "GrField1"
        Me.GrField1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GrField1.Size = New System.Drawing.Size(543, 405)
        Me.GrField1.TabIndex = 1
        Me.GrField1.TabStop = False
        '
        'GrField0
        '
        Me.GrField0.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.GrField0.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrField0.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrField0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GrField0.Location = New System.Drawing.Point(0, 0)
        Me.GrField0.Name = "GrField0"
        Me.GrField0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GrField0.Size = New System.Drawing.Size(540, 405)
        Me.GrField0.TabIndex = 0
        Me.GrField0.TabStop = False
        '
        'ImageList_tab
        '
        Me.ImageList_tab.ImageStream = CType(resources.GetObject("ImageList_tab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_tab.TransparentColor = System.Drawing.Color.Fuchsia
        Me.ImageList_tab.Images.SetKeyName(0, "Information.bmp")
        '
        'FgProc
        '
        Me.FgProc.AllowUserToAddRows = False
        Me.FgProc.AllowUserToDeleteRows = False
        Me.FgProc.AllowUserToResizeColumns = False
        Me.FgProc.AllowUserToResizeRows = False
        Me.FgProc.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgProc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgProc.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle_FgProc_ColumnHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgProc_ColumnHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgProc_ColumnHeaders.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgProc_ColumnHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgProc_ColumnHeaders.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgProc_ColumnHeaders.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgProc_ColumnHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgProc.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_FgProc_ColumnHeaders
        Me.FgProc.ColumnHeadersHeight = 26
        Me.FgProc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgProc.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgProc1, Me.CfgTests1, Me.CfgNo1})
        DataGridViewCellStyle_FgProc_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgProc_B.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle_FgProc_B.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgProc_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgProc_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle_FgProc_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgProc_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgProc.DefaultCellStyle = DataGridViewCellStyle_FgProc_B
        Me.FgProc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgProc.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgProc.EnableHeadersVisualStyles = False
        Me.FgProc.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgProc.Location = New System.Drawing.Point(1, 1)
        Me.FgProc.Name = "FgProc"
        DataGridViewCellStyle_FgProc_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgProc_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgProc_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgProc_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgProc_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgProc_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgProc_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgProc.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgProc_RowHeaders
        Me.FgProc.RowHeadersVisible = False
        Me.FgProc.RowHeadersWidth = 24
        Me.FgProc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgProc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgProc.Size = New System.Drawing.Size(358, 155)
        Me.FgProc.TabIndex = 0
        Me.FgProc.Visible = False
        '
        'CfgProc1
        '
        DataGridViewCellStyle_CfgProc1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CfgProc1.DefaultCellStyle = DataGridViewCellStyle_CfgProc1
        Me.CfgProc1.Frozen = True
        Me.CfgProc1.HeaderText = "  procedures"
        Me.CfgProc1.Name = "CfgProc1"
        Me.CfgProc1.ReadOnly = True
        Me.CfgProc1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgProc1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgProc1.Width = 150
        '
        'CfgTests1
        '
        DataGridViewCellStyle_CfgTests1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CfgTests1.DefaultCellStyle = DataGridViewCellStyle_CfgTests1
        Me.CfgTests1.Frozen = True
        Me.CfgTests1.HeaderText = "tests"
        Me.CfgTests1.Name = "CfgTests1"
        Me.CfgTests1.ReadOnly = True
        Me.CfgTests1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgTests1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgTests1.Width = 44
        '
        'CfgNo1
        '
        Me.CfgNo1.Frozen = True
        Me.CfgNo1.HeaderText = "no"
        Me.CfgNo1.Name = "CfgNo1"
        Me.CfgNo1.ReadOnly = True
        Me.CfgNo1.Visible = False
        '
        'FgPmax
        '
        Me.FgPmax.AllowUserToAddRows = False
        Me.FgPmax.AllowUserToDeleteRows = False
        Me.FgPmax.AllowUserToResizeColumns = False
        Me.FgPmax.AllowUserToResizeRows = False
        Me.FgPmax.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgPmax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgPmax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgPmax.ColumnHeadersVisible = False
        Me.FgPmax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgR0, Me.CfgR1, Me.CfgR2, Me.CfgR3, Me.CfgR4, Me.CfgR5, Me.CfgR6, Me.CfgR7, Me.CfgR8, Me.CfgR9})
        DataGridViewCellStyle_FgPmax_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgPmax_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgPmax_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgPmax_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgPmax_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgPmax_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgPmax_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgPmax.DefaultCellStyle = DataGridViewCellStyle_FgPmax_B
        Me.FgPmax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgPmax.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgPmax.Location = New System.Drawing.Point(1, 1)
        Me.FgPmax.Name = "FgPmax"
        DataGridViewCellStyle_FgPmax_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgPmax_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgPmax_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgPmax_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgPmax_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgPmax_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgPmax_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgPmax.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgPmax_RowHeaders
        Me.FgPmax.RowHeadersVisible = False
        Me.FgPmax.RowHeadersWidth = 24
        Me.FgPmax.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgPmax.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgPmax.Size = New System.Drawing.Size(687, 23)
        Me.FgPmax.TabIndex = 164
        '
        'CfgR0
        '
        Me.CfgR0.Frozen = True
        Me.CfgR0.HeaderText = "Pmax"
        Me.CfgR0.Name = "CfgR0"
        Me.CfgR0.ReadOnly = True
        Me.CfgR0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR0.Width = 112
        '
        'CfgR1
        '
        Me.CfgR1.Frozen = True
        Me.CfgR1.HeaderText = "8.3"
        Me.CfgR1.Name = "CfgR1"
        Me.CfgR1.ReadOnly = True
        Me.CfgR1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR1.Width = 62
        '
        'CfgR2
        '
        Me.CfgR2.Frozen = True
        Me.CfgR2.HeaderText = "bar"
        Me.CfgR2.Name = "CfgR2"
        Me.CfgR2.ReadOnly = True
        Me.CfgR2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR2.Width = 112
        '
        'CfgR3
        '
        Me.CfgR3.Frozen = True
        Me.CfgR3.HeaderText = "10%"
        Me.CfgR3.Name = "CfgR3"
        Me.CfgR3.ReadOnly = True
        Me.CfgR3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR3.Width = 62
        '
        'CfgR4
        '
        Me.CfgR4.Frozen = True
        Me.CfgR4.HeaderText = "series 1:"
        Me.CfgR4.Name = "CfgR4"
        Me.CfgR4.ReadOnly = True
        Me.CfgR4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR4.Width = 112
        '
        'CfgR5
        '
        Me.CfgR5.Frozen = True
        Me.CfgR5.HeaderText = "5"
        Me.CfgR5.Name = "CfgR5"
        Me.CfgR5.ReadOnly = True
        Me.CfgR5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgR5.Width = 62
        '
        'CfgR6
        '
        Me.CfgR6.Frozen = True
        Me.CfgR6.HeaderText = "2:"
        Me.CfgR6.Name = "CfgR6"
        Me.CfgR6.ReadOnly = True
        Me.CfgR6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgR7
        '
        Me.CfgR7.Frozen = True
        Me.CfgR7.HeaderText = "6"
        Me.CfgR7.Name = "CfgR7"
        Me.CfgR7.ReadOnly = True
        Me.CfgR7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgR8
        '
        Me.CfgR8.Frozen = True
        Me.CfgR8.HeaderText = "3:"
        Me.CfgR8.Name = "CfgR8"
        Me.CfgR8.ReadOnly = True
        Me.CfgR8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgR9
        '
        Me.CfgR9.Frozen = True
        Me.CfgR9.HeaderText = "7"
        Me.CfgR9.Name = "CfgR9"
        Me.CfgR9.ReadOnly = True
        Me.CfgR9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgR9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'LbFont
        '
        Me.LbFont.AutoSize = True
        Me.LbFont.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbFont.Location = New System.Drawing.Point(4, 36)
        Me.LbFont.Name = "LbFont"
        Me.LbFont.Size = New System.Drawing.Size(0, 15)
        Me.LbFont.TabIndex = 167
        '
        'FgLOC
        '
        Me.FgLOC.AllowUserToAddRows = False
        Me.FgLOC.AllowUserToDeleteRows = False
        Me.FgLOC.AllowUserToResizeColumns = False
        Me.FgLOC.AllowUserToResizeRows = False
        Me.FgLOC.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgLOC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgLOC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgLOC.ColumnHeadersVisible = False
        Me.FgLOC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgLOC0, Me.CfgLOC1, Me.CfgLOC2, Me.CfgLOC3, Me.CfgLOC4, Me.CfgLOC5, Me.CfgLOC6})
        DataGridViewCellStyle_FgLOC_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgLOC_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLOC_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgLOC_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLOC_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLOC_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLOC_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgLOC.DefaultCellStyle = DataGridViewCellStyle_FgLOC_B
        Me.FgLOC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgLOC.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgLOC.Location = New System.Drawing.Point(1, 1)
        Me.FgLOC.Name = "FgLOC"
        DataGridViewCellStyle_FgLOC_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgLOC_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLOC_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgLOC_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLOC_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgLOC_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgLOC_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgLOC.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgLOC_RowHeaders
        Me.FgLOC.RowHeadersVisible = False
        Me.FgLOC.RowHeadersWidth = 24
        Me.FgLOC.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgLOC.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgLOC.Size = New System.Drawing.Size(687, 23)
        Me.FgLOC.TabIndex = 168
        '
        'CfgLOC0
        '
        Me.CfgLOC0.Frozen = True
        Me.CfgLOC0.HeaderText = "LOC"
        Me.CfgLOC0.Name = "CfgLOC0"
        Me.CfgLOC0.ReadOnly = True
        Me.CfgLOC0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLOC0.Width = 112
        '
        'CfgLOC1
        '
        Me.CfgLOC1.Frozen = True
        Me.CfgLOC1.HeaderText = "7.5"
        Me.CfgLOC1.Name = "CfgLOC1"
        Me.CfgLOC1.ReadOnly = True
        Me.CfgLOC1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLOC1.Width = 62
        '
        'CfgLOC2
        '
        Me.CfgLOC2.Frozen = True
        Me.CfgLOC2.HeaderText = "%V/V"
        Me.CfgLOC2.Name = "CfgLOC2"
        Me.CfgLOC2.ReadOnly = True
        Me.CfgLOC2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLOC2.Width = 112
        '
        'CfgLOC3
        '
        Me.CfgLOC3.Frozen = True
        Me.CfgLOC3.HeaderText = "1%"
        Me.CfgLOC3.Name = "CfgLOC3"
        Me.CfgLOC3.ReadOnly = True
        Me.CfgLOC3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLOC3.Width = 62
        '
        'CfgLOC4
        '
        Me.CfgLOC4.Frozen = True
        Me.CfgLOC4.HeaderText = "Inertgas"
        Me.CfgLOC4.Name = "CfgLOC4"
        Me.CfgLOC4.ReadOnly = True
        Me.CfgLOC4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLOC4.Width = 18
        '
        'CfgLOC5
        '
        Me.CfgLOC5.Frozen = True
        Me.CfgLOC5.HeaderText = "Nitrogen"
        Me.CfgLOC5.Name = "CfgLOC5"
        Me.CfgLOC5.ReadOnly = True
        Me.CfgLOC5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgLOC6
        '
        Me.CfgLOC6.Frozen = True
        Me.CfgLOC6.HeaderText = "spare"
        Me.CfgLOC6.Name = "CfgLOC6"
        Me.CfgLOC6.ReadOnly = True
        Me.CfgLOC6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLOC6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FgLEL
        '
        Me.FgLEL.AllowUserToAddRows = False
        Me.FgLEL.AllowUserToDeleteRows = False
        Me.FgLEL.AllowUserToResizeColumns = False
        Me.FgLEL.AllowUserToResizeRows = False
        Me.FgLEL.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgLEL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgLEL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgLEL.ColumnHeadersVisible = False
        Me.FgLEL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgLEL0, Me.CfgLEL1, Me.CfgLEL2, Me.CfgLEL3, Me.CfgLEL4, Me.CfgLEL5, Me.CfgLEL6})
        DataGridViewCellStyle_FgLEL_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgLEL_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLEL_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgLEL_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLEL_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLEL_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLEL_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgLEL.DefaultCellStyle = DataGridViewCellStyle_FgLEL_B
        Me.FgLEL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgLEL.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgLEL.Location = New System.Drawing.Point(1, 1)
        Me.FgLEL.Name = "FgLEL"
        DataGridViewCellStyle_FgLEL_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgLEL_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgLEL_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgLEL_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgLEL_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgLEL_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgLEL_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgLEL.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgLEL_RowHeaders
        Me.FgLEL.RowHeadersVisible = False
        Me.FgLEL.RowHeadersWidth = 24
        Me.FgLEL.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgLEL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgLEL.Size = New System.Drawing.Size(687, 23)
        Me.FgLEL.TabIndex = 169
        '
        'CfgLEL0
        '
        Me.CfgLEL0.Frozen = True
        Me.CfgLEL0.HeaderText = "LEL"
        Me.CfgLEL0.Name = "CfgLEL0"
        Me.CfgLEL0.ReadOnly = True
        Me.CfgLEL0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLEL0.Width = 112
        '
        'CfgLEL1
        '
        Me.CfgLEL1.Frozen = True
        Me.CfgLEL1.HeaderText = "7.5"
        Me.CfgLEL1.Name = "CfgLEL1"
        Me.CfgLEL1.ReadOnly = True
        Me.CfgLEL1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLEL1.Width = 62
        '
        'CfgLEL2
        '
        Me.CfgLEL2.Frozen = True
        Me.CfgLEL2.HeaderText = "g/m3"
        Me.CfgLEL2.Name = "CfgLEL2"
        Me.CfgLEL2.ReadOnly = True
        Me.CfgLEL2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgLEL2.Width = 18
        '
        'CfgLEL3
        '
        Me.CfgLEL3.Frozen = True
        Me.CfgLEL3.HeaderText = "10%"
        Me.CfgLEL3.Name = "CfgLEL3"
        Me.CfgLEL3.ReadOnly = True
        Me.CfgLEL3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgLEL4
        '
        Me.CfgLEL4.Frozen = True
        Me.CfgLEL4.HeaderText = "spare1"
        Me.CfgLEL4.Name = "CfgLEL4"
        Me.CfgLEL4.ReadOnly = True
        Me.CfgLEL4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgLEL5
        '
        Me.CfgLEL5.Frozen = True
        Me.CfgLEL5.HeaderText = "spare2"
        Me.CfgLEL5.Name = "CfgLEL5"
        Me.CfgLEL5.ReadOnly = True
        Me.CfgLEL5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgLEL6
        '
        Me.CfgLEL6.Frozen = True
        Me.CfgLEL6.HeaderText = "spare3"
        Me.CfgLEL6.Name = "CfgLEL6"
        Me.CfgLEL6.ReadOnly = True
        Me.CfgLEL6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgLEL6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColorDialog
        '
        Me.ColorDialog.AnyColor = True
        Me.ColorDialog.FullOpen = True
        '
        'FgdPdt
        '
        Me.FgdPdt.AllowUserToAddRows = False
        Me.FgdPdt.AllowUserToDeleteRows = False
        Me.FgdPdt.AllowUserToResizeColumns = False
        Me.FgdPdt.AllowUserToResizeRows = False
        Me.FgdPdt.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgdPdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgdPdt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgdPdt.ColumnHeadersVisible = False
        Me.FgdPdt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgD0, Me.CfgD1, Me.CfgD2, Me.CfgD3, Me.CfgD4, Me.CfgD5, Me.CfgD6, Me.CfgD7, Me.CfgD8, Me.CfgD9})
        DataGridViewCellStyle_FgdPdt_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgdPdt_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgdPdt_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgdPdt_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgdPdt_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgdPdt_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgdPdt_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgdPdt.DefaultCellStyle = DataGridViewCellStyle_FgdPdt_B
        Me.FgdPdt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgdPdt.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgdPdt.Location = New System.Drawing.Point(1, 1)
        Me.FgdPdt.Name = "FgdPdt"
        DataGridViewCellStyle_FgdPdt_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgdPdt_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgdPdt_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgdPdt_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgdPdt_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgdPdt_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgdPdt_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgdPdt.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgdPdt_RowHeaders
        Me.FgdPdt.RowHeadersVisible = False
        Me.FgdPdt.RowHeadersWidth = 24
        Me.FgdPdt.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgdPdt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgdPdt.Size = New System.Drawing.Size(687, 23)
        Me.FgdPdt.TabIndex = 170
        '
        'CfgD0
        '
        Me.CfgD0.Frozen = True
        Me.CfgD0.HeaderText = "(dP/dt)max"
        Me.CfgD0.Name = "CfgD0"
        Me.CfgD0.ReadOnly = True
        Me.CfgD0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD0.Width = 112
        '
        'CfgD1
        '
        Me.CfgD1.Frozen = True
        Me.CfgD1.HeaderText = "576"
        Me.CfgD1.Name = "CfgD1"
        Me.CfgD1.ReadOnly = True
        Me.CfgD1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD1.Width = 62
        '
        'CfgD2
        '
        Me.CfgD2.Frozen = True
        Me.CfgD2.HeaderText = "bar/s"
        Me.CfgD2.Name = "CfgD2"
        Me.CfgD2.ReadOnly = True
        Me.CfgD2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD2.Width = 112
        '
        'CfgD3
        '
        Me.CfgD3.Frozen = True
        Me.CfgD3.HeaderText = "10%"
        Me.CfgD3.Name = "CfgD3"
        Me.CfgD3.ReadOnly = True
        Me.CfgD3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD3.Width = 62
        '
        'CfgD4
        '
        Me.CfgD4.Frozen = True
        Me.CfgD4.HeaderText = "series 1:"
        Me.CfgD4.Name = "CfgD4"
        Me.CfgD4.ReadOnly = True
        Me.CfgD4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD4.Width = 112
        '
        'CfgD5
        '
        Me.CfgD5.Frozen = True
        Me.CfgD5.HeaderText = "5"
        Me.CfgD5.Name = "CfgD5"
        Me.CfgD5.ReadOnly = True
        Me.CfgD5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgD5.Width = 62
        '
        'CfgD6
        '
        Me.CfgD6.Frozen = True
        Me.CfgD6.HeaderText = "2:"
        Me.CfgD6.Name = "CfgD6"
        Me.CfgD6.ReadOnly = True
        Me.CfgD6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgD7
        '
        Me.CfgD7.Frozen = True
        Me.CfgD7.HeaderText = "6"
        Me.CfgD7.Name = "CfgD7"
        Me.CfgD7.ReadOnly = True
        Me.CfgD7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgD8
        '
        Me.CfgD8.Frozen = True
        Me.CfgD8.HeaderText = "3:"
        Me.CfgD8.Name = "CfgD8"
        Me.CfgD8.ReadOnly = True
        Me.CfgD8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgD9
        '
        Me.CfgD9.Frozen = True
        Me.CfgD9.HeaderText = "7"
        Me.CfgD9.Name = "CfgD9"
        Me.CfgD9.ReadOnly = True
        Me.CfgD9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgD9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FgKmax
        '
        Me.FgKmax.AllowUserToAddRows = False
        Me.FgKmax.AllowUserToDeleteRows = False
        Me.FgKmax.AllowUserToResizeColumns = False
        Me.FgKmax.AllowUserToResizeRows = False
        Me.FgKmax.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgKmax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgKmax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgKmax.ColumnHeadersVisible = False
        Me.FgKmax.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgK0, Me.CfgK1, Me.CfgK2, Me.CfgK3, Me.CfgK4, Me.CfgK5, Me.CfgK6, Me.CfgK7, Me.CfgK8, Me.CfgK9})
        DataGridViewCellStyle_FgKmax_B.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgKmax_B.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgKmax_B.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgKmax_B.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgKmax_B.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgKmax_B.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgKmax_B.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgKmax.DefaultCellStyle = DataGridViewCellStyle_FgKmax_B
        Me.FgKmax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgKmax.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgKmax.Location = New System.Drawing.Point(1, 1)
        Me.FgKmax.Name = "FgKmax"
        DataGridViewCellStyle_FgKmax_RowHeaders.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_FgKmax_RowHeaders.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle_FgKmax_RowHeaders.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle_FgKmax_RowHeaders.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle_FgKmax_RowHeaders.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle_FgKmax_RowHeaders.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle_FgKmax_RowHeaders.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgKmax.RowHeadersDefaultCellStyle = DataGridViewCellStyle_FgKmax_RowHeaders
        Me.FgKmax.RowHeadersVisible = False
        Me.FgKmax.RowHeadersWidth = 24
        Me.FgKmax.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgKmax.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgKmax.Size = New System.Drawing.Size(687, 23)
        Me.FgKmax.TabIndex = 171
        '
        'CfgK0
        '
        Me.CfgK0.Frozen = True
        Me.CfgK0.HeaderText = "Kmax"
        Me.CfgK0.Name = "CfgK0"
        Me.CfgK0.ReadOnly = True
        Me.CfgK0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK0.Width = 112
        '
        'CfgK1
        '
        Me.CfgK1.Frozen = True
        Me.CfgK1.HeaderText = "128"
        Me.CfgK1.Name = "CfgK1"
        Me.CfgK1.ReadOnly = True
        Me.CfgK1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK1.Width = 62
        '
        'CfgK2
        '
        Me.CfgK2.Frozen = True
        Me.CfgK2.HeaderText = "m.bar/s"
        Me.CfgK2.Name = "CfgK2"
        Me.CfgK2.ReadOnly = True
        Me.CfgK2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK2.Width = 112
        '
        'CfgK3
        '
        Me.CfgK3.Frozen = True
        Me.CfgK3.HeaderText = "10%"
        Me.CfgK3.Name = "CfgK3"
        Me.CfgK3.ReadOnly = True
        Me.CfgK3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK3.Width = 62
        '
        'CfgK4
        '
        Me.CfgK4.Frozen = True
        Me.CfgK4.HeaderText = "t1 min:"
        Me.CfgK4.Name = "CfgK4"
        Me.CfgK4.ReadOnly = True
        Me.CfgK4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK4.Width = 112
        '
        'CfgK5
        '
        Me.CfgK5.Frozen = True
        Me.CfgK5.HeaderText = "23"
        Me.CfgK5.Name = "CfgK5"
        Me.CfgK5.ReadOnly = True
        Me.CfgK5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgK5.Width = 62
        '
        'CfgK6
        '
        Me.CfgK6.Frozen = True
        Me.CfgK6.HeaderText = "ms"
        Me.CfgK6.Name = "CfgK6"
        Me.CfgK6.ReadOnly = True
        Me.CfgK6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgK7
        '
        Me.CfgK7.Frozen = True
        Me.CfgK7.HeaderText = "-"
        Me.CfgK7.Name = "CfgK7"
        Me.CfgK7.ReadOnly = True
        Me.CfgK7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgK8
        '
        Me.CfgK8.Frozen = True
        Me.CfgK8.HeaderText = "-"
        Me.CfgK8.Name = "CfgK8"
        Me.CfgK8.ReadOnly = True
        Me.CfgK8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CfgK9
        '
        Me.CfgK9.Frozen = True
        Me.CfgK9.HeaderText = "-"
        Me.CfgK9.Name = "CfgK9"
        Me.CfgK9.ReadOnly = True
        Me.CfgK9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgK9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'PicPrint
        '
        Me.PicPrint.BackColor = System.Drawing.Color.White
        Me.PicPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicPrint.ForeColor = System.Drawing.SystemColors.WindowText
        Me.PicPrint.Location = New System.Drawing.Point(6, 94)
        Me.PicPrint.Name = "PicPrint"
        Me.PicPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PicPrint.Size = New System.Drawing.Size(639, 395)
        Me.PicPrint.TabIndex = 172
        Me.PicPrint.TabStop = False
        Me.PicPrint.Visible = False
        '
        'PnlPmax
        '
        Me.PnlPmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlPmax.Controls.Add(Me.FgPmax)
        Me.PnlPmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlPmax.Location = New System.Drawing.Point(12, 21)
        Me.PnlPmax.Name = "PnlPmax"
        Me.PnlPmax.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPmax.Size = New System.Drawing.Size(689, 25)
        Me.PnlPmax.TabIndex = 173
        Me.PnlPmax.Visible = False
        '
        'PnldPdt
        '
        Me.PnldPdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnldPdt.Controls.Add(Me.FgdPdt)
        Me.PnldPdt.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnldPdt.Location = New System.Drawing.Point(12, 52)
        Me.PnldPdt.Name = "PnldPdt"
        Me.PnldPdt.Padding = New System.Windows.Forms.Padding(1)
        Me.PnldPdt.Size = New System.Drawing.Size(689, 25)
        Me.PnldPdt.TabIndex = 174
        Me.PnldPdt.Visible = False
        '
        'PnlKmax
        '
        Me.PnlKmax.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlKmax.Controls.Add(Me.FgKmax)
        Me.PnlKmax.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlKmax.Location = New System.Drawing.Point(12, 83)
        Me.PnlKmax.Name = "PnlKmax"
        Me.PnlKmax.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlKmax.Size = New System.Drawing.Size(689, 25)
        Me.PnlKmax.TabIndex = 175
        Me.PnlKmax.Visible = False
        '
        'PnlLEL
        '
        Me.PnlLEL.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlLEL.Controls.Add(Me.FgLEL)
        Me.PnlLEL.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlLEL.Location = New System.Drawing.Point(12, 145)
        Me.PnlLEL.Name = "PnlLEL"
        Me.PnlLEL.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlLEL.Size = New System.Drawing.Size(689, 25)
        Me.PnlLEL.TabIndex = 176
        Me.PnlLEL.Visible = False
        '
        'PnlLOC
        '
        Me.PnlLOC.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.PnlLOC.Controls.Add(Me.FgLOC)
        Me.PnlLOC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PnlLOC.Location = New System.Drawing.Point(12, 114)
        Me.PnlLOC.Name = "PnlLOC"
        Me.PnlLOC.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlLOC.Size = New System.Drawing.Size(689, 25)
        Me.PnlLOC.TabIndex = 177
        Me.PnlLOC.Visible = False
        '
        'PnlProc
        '
        Me.PnlProc.Controls.Add(Me.PnlProcFill)
        Me.PnlProc.Controls.Add(Me.PnlProcTop)
        Me.PnlProc.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlProc.Location = New System.Drawing.Point(719, 0)
        Me.PnlProc.Name = "PnlProc"
        Me.PnlProc.Size = New System.Drawing.Size(360, 177)
        Me.PnlProc.TabIndex = 4
        Me.PnlProc.TabStop = True
        '
        'PnlProcFill
        '
        Me.PnlProcFill.BackColor = System.Drawing.Color.White
        Me.PnlProcFill.Controls.Add(Me.FgProc)
        Me.PnlProcFill.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlProcFill.Location = New System.Drawing.Point(0, 20)
        Me.PnlProcFill.Name = "PnlProcFill"
        Me.PnlProcFill.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlProcFill.Size = New System.Drawing.Size(360, 157)
        Me.PnlProcFill.TabIndex = 0
        Me.PnlProcFill.TabStop = True
        Me.PnlProcFill.Visible = False
        '
        'PnlProcTop
        '
        Me.PnlProcTop.BackColor = System.Drawing.Color.Transparent
        Me.PnlProcTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlProcTop.Location = New System.Drawing.Point(0, 0)
        Me.PnlProcTop.Name = "PnlProcTop"
        Me.PnlProcTop.Size = New System.Drawing.Size(360, 20)
        Me.PnlProcTop.TabIndex = 182
        '
        'SbUser
        '
        Me.SbUser.AutoSize = False
        Me.SbUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.SbUser.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SbUser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sbp_User, Me.Sbp_Level, Me.Sbp_Slave, Me.Sbp_Info, Me.Sbp_Comm, Me.Sbp_IOL, Me.Sbp_Pv, Me.Sbp_Pz, Me.Sbp_RTD, Me.Sbp_Release})
        Me.SbUser.Location = New System.Drawing.Point(0, 661)
        Me.SbUser.Name = "SbUser"
        Me.SbUser.ShowItemToolTips = True
        Me.SbUser.Size = New System.Drawing.Size(1162, 40)
        Me.SbUser.SizingGrip = False
        Me.SbUser.TabIndex = 179
        '
        'Sbp_User
        '
        Me.Sbp_User.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_User.Image = CType(resources.GetObject("Sbp_User.Image"), System.Drawing.Image)
        Me.Sbp_User.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Sbp_User.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Sbp_User.ImageTransparentColor = System.Drawing.Color.White
        Me.Sbp_User.Name = "Sbp_User"
        Me.Sbp_User.Padding = New System.Windows.Forms.Padding(6, 0, 0, 0)
        Me.Sbp_User.Size = New System.Drawing.Size(87, 35)
        Me.Sbp_User.Text = "            "
        Me.Sbp_User.ToolTipText = " username "
        '
        'Sbp_Level
        '
        Me.Sbp_Level.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Level.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Level.Name = "Sbp_Level"
        Me.Sbp_Level.Size = New System.Drawing.Size(41, 35)
        Me.Sbp_Level.Text = "          "
        Me.Sbp_Level.ToolTipText = " authorization "
        '
        'Sbp_Slave
        '
        Me.Sbp_Slave.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Sbp_Slave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Sbp_Slave.Name = "Sbp_Slave"
        Me.Sbp_Slave.Size = New System.Drawing.Size(41, 35)
        Me.Sbp_Slave.Text = "          "
        Me.Sbp_Slave.ToolTipText = "  priority  "
    End Sub

End Class
