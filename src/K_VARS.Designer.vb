<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_VARS
    Inherits System.Windows.Forms.Form

    'Form invalida Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CmdRefresh As System.Windows.Forms.Button
    Public WithEvents ComIcon As System.Windows.Forms.PictureBox
    Public WithEvents Cnt As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents Fg As System.Windows.Forms.DataGridView
    Friend WithEvents Col_b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_var As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_decimal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_hex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_mnemo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Col_descr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents CmdParFloat As System.Windows.Forms.Button
    Friend WithEvents CmdVarChar As System.Windows.Forms.Button
    Friend WithEvents CmdParChar As System.Windows.Forms.Button
    Friend WithEvents CmdParShort As System.Windows.Forms.Button
    Friend WithEvents CmdParLong As System.Windows.Forms.Button
    Friend WithEvents CmdVarShort As System.Windows.Forms.Button
    Friend WithEvents CmdVarLong As System.Windows.Forms.Button
    Friend WithEvents CmdVarFloat As System.Windows.Forms.Button
    Friend WithEvents PnlCmds As System.Windows.Forms.Panel
    Public WithEvents Trigger As System.Windows.Forms.Label
    'Requisito da Esplora Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Esplora Windows Form
    'Può essere modificata in Esplora Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_VARS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdRefresh = New System.Windows.Forms.Button
        Me.ComIcon = New System.Windows.Forms.PictureBox
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.Cnt = New System.Windows.Forms.Label
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.Fg = New System.Windows.Forms.DataGridView
        Me.Col_b = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_var = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_decimal = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_hex = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_mnemo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Col_descr = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmdParFloat = New System.Windows.Forms.Button
        Me.CmdVarChar = New System.Windows.Forms.Button
        Me.CmdParChar = New System.Windows.Forms.Button
        Me.CmdParShort = New System.Windows.Forms.Button
        Me.CmdParLong = New System.Windows.Forms.Button
        Me.CmdVarShort = New System.Windows.Forms.Button
        Me.CmdVarLong = New System.Windows.Forms.Button
        Me.CmdVarFloat = New System.Windows.Forms.Button
        Me.PnlCmds = New System.Windows.Forms.Panel
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCmd.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        CType(Me.Fg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCmds.SuspendLayout()
        Me.SuspendLayout()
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
        Me.CmdRefresh.Location = New System.Drawing.Point(674, 8)
        Me.CmdRefresh.Name = "CmdRefresh"
        Me.CmdRefresh.Size = New System.Drawing.Size(42, 42)
        Me.CmdRefresh.TabIndex = 2
        Me.CmdRefresh.TabStop = False
        Me.CmdRefresh.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdRefresh, " refresh ")
        Me.CmdRefresh.UseVisualStyleBackColor = False
        '
        'ComIcon
        '
        Me.ComIcon.BackColor = System.Drawing.Color.Transparent
        Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
        Me.ComIcon.Location = New System.Drawing.Point(593, 22)
        Me.ComIcon.Name = "ComIcon"
        Me.ComIcon.Size = New System.Drawing.Size(38, 15)
        Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ComIcon.TabIndex = 3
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
        Me.CmdExit.Location = New System.Drawing.Point(673, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 163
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
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdRefresh)
        Me.PnlCmd.Controls.Add(Me.ComIcon)
        Me.PnlCmd.Controls.Add(Me.Cnt)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(0, 666)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(724, 58)
        Me.PnlCmd.TabIndex = 0
        Me.PnlCmd.TabStop = True
        '
        'Cnt
        '
        Me.Cnt.BackColor = System.Drawing.Color.Transparent
        Me.Cnt.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cnt.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cnt.ForeColor = System.Drawing.Color.Black
        Me.Cnt.Location = New System.Drawing.Point(8, 22)
        Me.Cnt.Name = "Cnt"
        Me.Cnt.Size = New System.Drawing.Size(37, 17)
        Me.Cnt.TabIndex = 3
        Me.Cnt.Text = "0"
        Me.Cnt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cnt.Visible = False
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(450, 36)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 4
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
        Me.PnlMe.Size = New System.Drawing.Size(724, 40)
        Me.PnlMe.TabIndex = 166
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(61, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Variables"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Fg
        '
        Me.Fg.AllowUserToAddRows = False
        Me.Fg.AllowUserToDeleteRows = False
        Me.Fg.AllowUserToResizeColumns = False
        Me.Fg.AllowUserToResizeRows = False
        Me.Fg.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Fg.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.Fg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Fg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Fg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Col_b, Me.Col_var, Me.Col_decimal, Me.Col_hex, Me.Col_mnemo, Me.Col_descr})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Fg.DefaultCellStyle = DataGridViewCellStyle8
        Me.Fg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Fg.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Fg.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Fg.Location = New System.Drawing.Point(0, 90)
        Me.Fg.MultiSelect = False
        Me.Fg.Name = "Fg"
        Me.Fg.RowHeadersVisible = False
        Me.Fg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Fg.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.Fg.RowTemplate.Height = 20
        Me.Fg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Fg.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.Fg.ShowCellErrors = False
        Me.Fg.ShowCellToolTips = False
        Me.Fg.ShowEditingIcon = False
        Me.Fg.ShowRowErrors = False
        Me.Fg.Size = New System.Drawing.Size(724, 576)
        Me.Fg.TabIndex = 168
        Me.Fg.TabStop = False
        Me.Fg.Visible = False
        '
        'Col_b
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.Col_b.DefaultCellStyle = DataGridViewCellStyle2
        Me.Col_b.HeaderText = "b"
        Me.Col_b.Name = "Col_b"
        Me.Col_b.ReadOnly = True
        Me.Col_b.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_b.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_b.Width = 20
        '
        'Col_var
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.Col_var.DefaultCellStyle = DataGridViewCellStyle3
        Me.Col_var.HeaderText = "var"
        Me.Col_var.Name = "Col_var"
        Me.Col_var.ReadOnly = True
        Me.Col_var.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_var.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Col_var.Width = 60
        '
        'Col_decimal
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.Col_decimal.DefaultCellStyle = DataGridViewCellStyle4
        Me.Col_decimal.HeaderText = "decimal"
        Me.Col_decimal.Name = "Col_decimal"
        Me.Col_decimal.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_decimal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_hex
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.Col_hex.DefaultCellStyle = DataGridViewCellStyle5
        Me.Col_hex.HeaderText = "hex"
        Me.Col_hex.Name = "Col_hex"
        Me.Col_hex.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_hex.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_mnemo
        '
        Me.Col_mnemo.HeaderText = "mnemo"
        Me.Col_mnemo.Name = "Col_mnemo"
        Me.Col_mnemo.ReadOnly = True
        Me.Col_mnemo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_mnemo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Col_descr
        '
        Me.Col_descr.HeaderText = "description"
        Me.Col_descr.Name = "Col_descr"
        Me.Col_descr.ReadOnly = True
        Me.Col_descr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Col_descr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'CmdParFloat
        '
        Me.CmdParFloat.BackColor = System.Drawing.Color.Transparent
        Me.CmdParFloat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParFloat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParFloat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParFloat.ForeColor = System.Drawing.Color.Black
        Me.CmdParFloat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdParFloat.Location = New System.Drawing.Point(347, 8)
        Me.CmdParFloat.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdParFloat.Name = "CmdParFloat"
        Me.CmdParFloat.Size = New System.Drawing.Size(80, 34)
        Me.CmdParFloat.TabIndex = 246
        Me.CmdParFloat.Tag = "5"
        Me.CmdParFloat.Text = "Par Float"
        Me.CmdParFloat.UseVisualStyleBackColor = False
        '
        'CmdVarChar
        '
        Me.CmdVarChar.BackColor = System.Drawing.Color.Transparent
        Me.CmdVarChar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdVarChar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdVarChar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVarChar.ForeColor = System.Drawing.Color.Black
        Me.CmdVarChar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdVarChar.Location = New System.Drawing.Point(263, 8)
        Me.CmdVarChar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdVarChar.Name = "CmdVarChar"
        Me.CmdVarChar.Size = New System.Drawing.Size(80, 34)
        Me.CmdVarChar.TabIndex = 245
        Me.CmdVarChar.Tag = "5"
        Me.CmdVarChar.Text = "Var Char"
        Me.CmdVarChar.UseVisualStyleBackColor = False
        '
        'CmdParChar
        '
        Me.CmdParChar.BackColor = System.Drawing.Color.Transparent
        Me.CmdParChar.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParChar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParChar.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParChar.ForeColor = System.Drawing.Color.Black
        Me.CmdParChar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdParChar.Location = New System.Drawing.Point(599, 8)
        Me.CmdParChar.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdParChar.Name = "CmdParChar"
        Me.CmdParChar.Size = New System.Drawing.Size(80, 34)
        Me.CmdParChar.TabIndex = 244
        Me.CmdParChar.Tag = "5"
        Me.CmdParChar.Text = "Par Char"
        Me.CmdParChar.UseVisualStyleBackColor = False
        '
        'CmdParShort
        '
        Me.CmdParShort.BackColor = System.Drawing.Color.Transparent
        Me.CmdParShort.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParShort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParShort.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParShort.ForeColor = System.Drawing.Color.Black
        Me.CmdParShort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdParShort.Location = New System.Drawing.Point(515, 8)
        Me.CmdParShort.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdParShort.Name = "CmdParShort"
        Me.CmdParShort.Size = New System.Drawing.Size(80, 34)
        Me.CmdParShort.TabIndex = 243
        Me.CmdParShort.Tag = "4"
        Me.CmdParShort.Text = "Par Short"
        Me.CmdParShort.UseVisualStyleBackColor = False
        '
        'CmdParLong
        '
        Me.CmdParLong.BackColor = System.Drawing.Color.Transparent
        Me.CmdParLong.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdParLong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdParLong.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdParLong.ForeColor = System.Drawing.Color.Black
        Me.CmdParLong.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdParLong.Location = New System.Drawing.Point(431, 8)
        Me.CmdParLong.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdParLong.Name = "CmdParLong"
        Me.CmdParLong.Size = New System.Drawing.Size(80, 34)
        Me.CmdParLong.TabIndex = 242
        Me.CmdParLong.Tag = "3"
        Me.CmdParLong.Text = "Par Long"
        Me.CmdParLong.UseVisualStyleBackColor = False
        '
        'CmdVarShort
        '
        Me.CmdVarShort.BackColor = System.Drawing.Color.Transparent
        Me.CmdVarShort.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdVarShort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdVarShort.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVarShort.ForeColor = System.Drawing.Color.Black
        Me.CmdVarShort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdVarShort.Location = New System.Drawing.Point(179, 8)
        Me.CmdVarShort.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdVarShort.Name = "CmdVarShort"
        Me.CmdVarShort.Size = New System.Drawing.Size(80, 34)
        Me.CmdVarShort.TabIndex = 241
        Me.CmdVarShort.Tag = "2"
        Me.CmdVarShort.Text = "Var Short"
        Me.CmdVarShort.UseVisualStyleBackColor = False
        '
        'CmdVarLong
        '
        Me.CmdVarLong.BackColor = System.Drawing.Color.Transparent
        Me.CmdVarLong.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdVarLong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdVarLong.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVarLong.ForeColor = System.Drawing.Color.Black
        Me.CmdVarLong.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdVarLong.Location = New System.Drawing.Point(95, 8)
        Me.CmdVarLong.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdVarLong.Name = "CmdVarLong"
        Me.CmdVarLong.Size = New System.Drawing.Size(80, 34)
        Me.CmdVarLong.TabIndex = 240
        Me.CmdVarLong.Tag = "1"
        Me.CmdVarLong.Text = "Var Long"
        Me.CmdVarLong.UseVisualStyleBackColor = False
        '
        'CmdVarFloat
        '
        Me.CmdVarFloat.BackColor = System.Drawing.Color.Transparent
        Me.CmdVarFloat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdVarFloat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdVarFloat.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVarFloat.ForeColor = System.Drawing.Color.Black
        Me.CmdVarFloat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdVarFloat.Location = New System.Drawing.Point(11, 8)
        Me.CmdVarFloat.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdVarFloat.Name = "CmdVarFloat"
        Me.CmdVarFloat.Size = New System.Drawing.Size(80, 34)
        Me.CmdVarFloat.TabIndex = 239
        Me.CmdVarFloat.Tag = "0"
        Me.CmdVarFloat.Text = "Var Float"
        Me.CmdVarFloat.UseVisualStyleBackColor = False
        '
        'PnlCmds
        '
        Me.PnlCmds.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmds.Controls.Add(Me.CmdVarFloat)
        Me.PnlCmds.Controls.Add(Me.CmdParFloat)
        Me.PnlCmds.Controls.Add(Me.CmdVarLong)
        Me.PnlCmds.Controls.Add(Me.CmdVarChar)
        Me.PnlCmds.Controls.Add(Me.CmdVarShort)
        Me.PnlCmds.Controls.Add(Me.CmdParChar)
        Me.PnlCmds.Controls.Add(Me.CmdParLong)
        Me.PnlCmds.Controls.Add(Me.CmdParShort)
        Me.PnlCmds.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlCmds.Location = New System.Drawing.Point(0, 40)
        Me.PnlCmds.Name = "PnlCmds"
        Me.PnlCmds.Size = New System.Drawing.Size(724, 50)
        Me.PnlCmds.TabIndex = 247
        '
        'K_VARS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(724, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.Fg)
        Me.Controls.Add(Me.PnlCmds)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.Trigger)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(132, 120)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_VARS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCmd.ResumeLayout(False)
        Me.PnlCmd.PerformLayout()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        CType(Me.Fg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlCmds.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
