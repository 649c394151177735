<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ALL_COPY
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ALL_COPY))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CmdDefPath = New System.Windows.Forms.Button()
        Me.LbDefPath = New System.Windows.Forms.Label()
        Me.CmdUser = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdUsrPath = New System.Windows.Forms.Button()
        Me.CmdImport = New System.Windows.Forms.Button()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmdImport = New System.Windows.Forms.Panel()
        Me.LbDefFiles = New System.Windows.Forms.Label()
        Me.FgDefFiles = New System.Windows.Forms.DataGridView()
        Me.FgUsrFiles = New System.Windows.Forms.DataGridView()
        Me.LbUsrPath = New System.Windows.Forms.Label()
        Me.PnlUser = New System.Windows.Forms.Panel()
        Me.LbCopy = New System.Windows.Forms.Label()
        Me.PnlCmdUser = New System.Windows.Forms.Panel()
        Me.LbUsrFiles = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.DefFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsrFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsrDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UsrSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmdImport.SuspendLayout()
        CType(Me.FgDefFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgUsrFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlUser.SuspendLayout()
        Me.PnlCmdUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdDefPath
        '
        Me.CmdDefPath.BackColor = System.Drawing.Color.Transparent
        Me.CmdDefPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdDefPath.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdDefPath.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdDefPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdDefPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDefPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdDefPath.Image = CType(resources.GetObject("CmdDefPath.Image"), System.Drawing.Image)
        Me.CmdDefPath.Location = New System.Drawing.Point(8, 8)
        Me.CmdDefPath.Margin = New System.Windows.Forms.Padding(8)
        Me.CmdDefPath.Name = "CmdDefPath"
        Me.CmdDefPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDefPath.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefPath.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CmdDefPath, " change directory ")
        Me.CmdDefPath.UseVisualStyleBackColor = False
        '
        'LbDefPath
        '
        Me.LbDefPath.BackColor = System.Drawing.Color.Transparent
        Me.LbDefPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDefPath.Location = New System.Drawing.Point(10, 48)
        Me.LbDefPath.Name = "LbDefPath"
        Me.LbDefPath.Size = New System.Drawing.Size(576, 35)
        Me.LbDefPath.TabIndex = 153
        Me.LbDefPath.Text = "DefPath"
        Me.LbDefPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdUser
        '
        Me.CmdUser.BackColor = System.Drawing.Color.Transparent
        Me.CmdUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdUser.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdUser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdUser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdUser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUser.Image = CType(resources.GetObject("CmdUser.Image"), System.Drawing.Image)
        Me.CmdUser.Location = New System.Drawing.Point(8, 61)
        Me.CmdUser.Margin = New System.Windows.Forms.Padding(8)
        Me.CmdUser.Name = "CmdUser"
        Me.CmdUser.Size = New System.Drawing.Size(42, 42)
        Me.CmdUser.TabIndex = 0
        Me.CmdUser.TabStop = False
        Me.CmdUser.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdUser, " copy file(s)  ")
        Me.CmdUser.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(597, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 154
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
        'CmdUsrPath
        '
        Me.CmdUsrPath.BackColor = System.Drawing.Color.Transparent
        Me.CmdUsrPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdUsrPath.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdUsrPath.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdUsrPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdUsrPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdUsrPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdUsrPath.Image = CType(resources.GetObject("CmdUsrPath.Image"), System.Drawing.Image)
        Me.CmdUsrPath.Location = New System.Drawing.Point(8, 8)
        Me.CmdUsrPath.Margin = New System.Windows.Forms.Padding(8)
        Me.CmdUsrPath.Name = "CmdUsrPath"
        Me.CmdUsrPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdUsrPath.Size = New System.Drawing.Size(42, 42)
        Me.CmdUsrPath.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.CmdUsrPath, " change directory  ")
        Me.CmdUsrPath.UseVisualStyleBackColor = False
        '
        'CmdImport
        '
        Me.CmdImport.BackColor = System.Drawing.Color.Transparent
        Me.CmdImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdImport.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImport.Image = CType(resources.GetObject("CmdImport.Image"), System.Drawing.Image)
        Me.CmdImport.Location = New System.Drawing.Point(8, 61)
        Me.CmdImport.Margin = New System.Windows.Forms.Padding(8)
        Me.CmdImport.Name = "CmdImport"
        Me.CmdImport.Size = New System.Drawing.Size(42, 42)
        Me.CmdImport.TabIndex = 4
        Me.CmdImport.TabStop = False
        Me.CmdImport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdImport, " copy file(s)  ")
        Me.CmdImport.UseVisualStyleBackColor = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(650, 40)
        Me.PnlMe.TabIndex = 181
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(38, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Copy"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmdImport
        '
        Me.PnlCmdImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmdImport.Controls.Add(Me.LbDefFiles)
        Me.PnlCmdImport.Controls.Add(Me.CmdUser)
        Me.PnlCmdImport.Controls.Add(Me.CmdDefPath)
        Me.PnlCmdImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmdImport.ForeColor = System.Drawing.Color.Black
        Me.PnlCmdImport.Location = New System.Drawing.Point(592, 41)
        Me.PnlCmdImport.Name = "PnlCmdImport"
        Me.PnlCmdImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmdImport.Size = New System.Drawing.Size(58, 319)
        Me.PnlCmdImport.TabIndex = 183
        Me.PnlCmdImport.TabStop = True
        '
        'LbDefFiles
        '
        Me.LbDefFiles.BackColor = System.Drawing.Color.Transparent
        Me.LbDefFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LbDefFiles.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDefFiles.ForeColor = System.Drawing.Color.White
        Me.LbDefFiles.Location = New System.Drawing.Point(0, 289)
        Me.LbDefFiles.Name = "LbDefFiles"
        Me.LbDefFiles.Size = New System.Drawing.Size(58, 30)
        Me.LbDefFiles.TabIndex = 159
        Me.LbDefFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FgDefFiles
        '
        Me.FgDefFiles.AllowUserToAddRows = False
        Me.FgDefFiles.AllowUserToDeleteRows = False
        Me.FgDefFiles.AllowUserToResizeColumns = False
        Me.FgDefFiles.AllowUserToResizeRows = False
        Me.FgDefFiles.BackgroundColor = System.Drawing.Color.White
        Me.FgDefFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgDefFiles.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgDefFiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FgDefFiles.ColumnHeadersHeight = 32
        Me.FgDefFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgDefFiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DefFilename, Me.DefDate, Me.DefSize})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(203, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgDefFiles.DefaultCellStyle = DataGridViewCellStyle4
        Me.FgDefFiles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgDefFiles.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgDefFiles.Location = New System.Drawing.Point(0, 90)
        Me.FgDefFiles.Name = "FgDefFiles"
        Me.FgDefFiles.RowHeadersVisible = False
        Me.FgDefFiles.RowHeadersWidth = 24
        Me.FgDefFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgDefFiles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgDefFiles.Size = New System.Drawing.Size(592, 269)
        Me.FgDefFiles.TabIndex = 184
        Me.FgDefFiles.Visible = False
        '
        'FgUsrFiles
        '
        Me.FgUsrFiles.AllowUserToAddRows = False
        Me.FgUsrFiles.AllowUserToDeleteRows = False
        Me.FgUsrFiles.AllowUserToResizeColumns = False
        Me.FgUsrFiles.AllowUserToResizeRows = False
        Me.FgUsrFiles.BackgroundColor = System.Drawing.Color.White
        Me.FgUsrFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgUsrFiles.CausesValidation = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgUsrFiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.FgUsrFiles.ColumnHeadersHeight = 32
        Me.FgUsrFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgUsrFiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.UsrFilename, Me.UsrDate, Me.UsrSize})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(203, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgUsrFiles.DefaultCellStyle = DataGridViewCellStyle8
        Me.FgUsrFiles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgUsrFiles.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgUsrFiles.Location = New System.Drawing.Point(0, 455)
        Me.FgUsrFiles.Name = "FgUsrFiles"
        Me.FgUsrFiles.RowHeadersVisible = False
        Me.FgUsrFiles.RowHeadersWidth = 24
        Me.FgUsrFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgUsrFiles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgUsrFiles.Size = New System.Drawing.Size(592, 259)
        Me.FgUsrFiles.TabIndex = 186
        Me.FgUsrFiles.Visible = False
        '
        'LbUsrPath
        '
        Me.LbUsrPath.BackColor = System.Drawing.Color.Transparent
        Me.LbUsrPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUsrPath.Location = New System.Drawing.Point(10, 412)
        Me.LbUsrPath.Name = "LbUsrPath"
        Me.LbUsrPath.Size = New System.Drawing.Size(576, 35)
        Me.LbUsrPath.TabIndex = 185
        Me.LbUsrPath.Text = "UsrPath"
        Me.LbUsrPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlUser
        '
        Me.PnlUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PnlUser.Controls.Add(Me.LbCopy)
        Me.PnlUser.Location = New System.Drawing.Point(0, 365)
        Me.PnlUser.Name = "PnlUser"
        Me.PnlUser.Size = New System.Drawing.Size(650, 40)
        Me.PnlUser.TabIndex = 187
        '
        'LbCopy
        '
        Me.LbCopy.BackColor = System.Drawing.Color.Transparent
        Me.LbCopy.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbCopy.ForeColor = System.Drawing.Color.White
        Me.LbCopy.Location = New System.Drawing.Point(18, 10)
        Me.LbCopy.Name = "LbCopy"
        Me.LbCopy.Size = New System.Drawing.Size(398, 20)
        Me.LbCopy.TabIndex = 158
        Me.LbCopy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmdUser
        '
        Me.PnlCmdUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmdUser.Controls.Add(Me.LbUsrFiles)
        Me.PnlCmdUser.Controls.Add(Me.CmdUsrPath)
        Me.PnlCmdUser.Controls.Add(Me.CmdImport)
        Me.PnlCmdUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmdUser.ForeColor = System.Drawing.Color.Black
        Me.PnlCmdUser.Location = New System.Drawing.Point(592, 406)
        Me.PnlCmdUser.Name = "PnlCmdUser"
        Me.PnlCmdUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmdUser.Size = New System.Drawing.Size(58, 309)
        Me.PnlCmdUser.TabIndex = 188
        Me.PnlCmdUser.TabStop = True
        '
        'LbUsrFiles
        '
        Me.LbUsrFiles.BackColor = System.Drawing.Color.Transparent
        Me.LbUsrFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LbUsrFiles.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbUsrFiles.ForeColor = System.Drawing.Color.White
        Me.LbUsrFiles.Location = New System.Drawing.Point(0, 279)
        Me.LbUsrFiles.Name = "LbUsrFiles"
        Me.LbUsrFiles.Size = New System.Drawing.Size(58, 30)
        Me.LbUsrFiles.TabIndex = 160
        Me.LbUsrFiles.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DefFilename
        '
        Me.DefFilename.Frozen = True
        Me.DefFilename.HeaderText = "filename"
        Me.DefFilename.Name = "DefFilename"
        Me.DefFilename.ReadOnly = True
        Me.DefFilename.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DefFilename.Width = 150
        '
        'DefDate
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DefDate.DefaultCellStyle = DataGridViewCellStyle2
        Me.DefDate.Frozen = True
        Me.DefDate.HeaderText = "date"
        Me.DefDate.Name = "DefDate"
        Me.DefDate.ReadOnly = True
        Me.DefDate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'DefSize
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DefSize.DefaultCellStyle = DataGridViewCellStyle6
        Me.DefSize.Frozen = True
        Me.DefSize.HeaderText = "size"
        Me.DefSize.Name = "DefSize"
        Me.DefSize.ReadOnly = True
        Me.DefSize.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'UsrFilename
        '
        Me.UsrFilename.Frozen = True
        Me.UsrFilename.HeaderText = "filename"
        Me.UsrFilename.Name = "UsrFilename"
        Me.UsrFilename.ReadOnly = True
        Me.UsrFilename.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.UsrFilename.Width = 150
        '
        'UsrDate
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.UsrDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.UsrDate.Frozen = True
        Me.UsrDate.HeaderText = "date"
        Me.UsrDate.Name = "UsrDate"
        Me.UsrDate.ReadOnly = True
        Me.UsrDate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'UsrSize
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.UsrSize.DefaultCellStyle = DataGridViewCellStyle7
        Me.UsrSize.Frozen = True
        Me.UsrSize.HeaderText = "size"
        Me.UsrSize.Name = "UsrSize"
        Me.UsrSize.ReadOnly = True
        Me.UsrSize.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ALL_COPY
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(650, 714)
        Me.ControlBox = False
        Me.Controls.Add(Me.PnlCmdUser)
        Me.Controls.Add(Me.PnlUser)
        Me.Controls.Add(Me.FgUsrFiles)
        Me.Controls.Add(Me.LbUsrPath)
        Me.Controls.Add(Me.FgDefFiles)
        Me.Controls.Add(Me.PnlCmdImport)
        Me.Controls.Add(Me.LbDefPath)
        Me.Controls.Add(Me.PnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ALL_COPY"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmdImport.ResumeLayout(False)
        CType(Me.FgDefFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FgUsrFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlUser.ResumeLayout(False)
        Me.PnlCmdUser.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdDefPath As System.Windows.Forms.Button
    Friend WithEvents LbDefPath As System.Windows.Forms.Label
    Public WithEvents CmdUser As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmdImport As System.Windows.Forms.Panel
    Friend WithEvents FgDefFiles As System.Windows.Forms.DataGridView
    Friend WithEvents FgUsrFiles As System.Windows.Forms.DataGridView
    Friend WithEvents LbUsrPath As System.Windows.Forms.Label
    Public WithEvents CmdUsrPath As System.Windows.Forms.Button
    Public WithEvents CmdImport As System.Windows.Forms.Button
    Friend WithEvents PnlUser As System.Windows.Forms.Panel
    Public WithEvents PnlCmdUser As System.Windows.Forms.Panel
    Friend WithEvents LbCopy As System.Windows.Forms.Label
    Friend WithEvents LbDefFiles As System.Windows.Forms.Label
    Friend WithEvents LbUsrFiles As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents DefFilename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DefSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsrFilename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsrDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UsrSize As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
