<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class K_OPEN
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_OPEN))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CmdDefPath = New System.Windows.Forms.Button()
        Me.LbDefPath = New System.Windows.Forms.Label()
        Me.CmdOpen = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.FgFiles = New System.Windows.Forms.DataGridView()
        Me.CfgFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fgdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CfgProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Opt_1m3 = New System.Windows.Forms.RadioButton()
        Me.Opt_old = New System.Windows.Forms.RadioButton()
        Me.Opt_K20 = New System.Windows.Forms.RadioButton()
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        CType(Me.FgFiles, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.CmdDefPath.Location = New System.Drawing.Point(8, 14)
        Me.CmdDefPath.Name = "CmdDefPath"
        Me.CmdDefPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDefPath.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefPath.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.CmdDefPath, " directory for MIKE-files ")
        Me.CmdDefPath.UseVisualStyleBackColor = False
        '
        'LbDefPath
        '
        Me.LbDefPath.BackColor = System.Drawing.Color.Transparent
        Me.LbDefPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDefPath.Location = New System.Drawing.Point(18, 54)
        Me.LbDefPath.Name = "LbDefPath"
        Me.LbDefPath.Size = New System.Drawing.Size(726, 30)
        Me.LbDefPath.TabIndex = 153
        Me.LbDefPath.Text = "DefPath"
        Me.LbDefPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdOpen
        '
        Me.CmdOpen.BackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOpen.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOpen.Image = CType(resources.GetObject("CmdOpen.Image"), System.Drawing.Image)
        Me.CmdOpen.Location = New System.Drawing.Point(8, 90)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.Size = New System.Drawing.Size(42, 42)
        Me.CmdOpen.TabIndex = 0
        Me.CmdOpen.TabStop = False
        Me.CmdOpen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOpen, " open file ")
        Me.CmdOpen.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(779, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 158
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
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(147, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(832, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(40, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Open"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdOpen)
        Me.PnlCmd.Controls.Add(Me.CmdDefPath)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(774, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 588)
        Me.PnlCmd.TabIndex = 183
        Me.PnlCmd.TabStop = True
        '
        'FgFiles
        '
        Me.FgFiles.AllowUserToAddRows = False
        Me.FgFiles.AllowUserToDeleteRows = False
        Me.FgFiles.AllowUserToResizeColumns = False
        Me.FgFiles.AllowUserToResizeRows = False
        Me.FgFiles.BackgroundColor = System.Drawing.Color.White
        Me.FgFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgFiles.CausesValidation = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgFiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.FgFiles.ColumnHeadersHeight = 32
        Me.FgFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgFiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgFilename, Me.Fgdate, Me.CfgProduct})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(203, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgFiles.DefaultCellStyle = DataGridViewCellStyle1
        Me.FgFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FgFiles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgFiles.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgFiles.Location = New System.Drawing.Point(0, 130)
        Me.FgFiles.Name = "FgFiles"
        Me.FgFiles.RowHeadersVisible = False
        Me.FgFiles.RowHeadersWidth = 24
        Me.FgFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgFiles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgFiles.Size = New System.Drawing.Size(774, 498)
        Me.FgFiles.TabIndex = 184
        Me.FgFiles.Visible = False
        '
        'CfgFilename
        '
        Me.CfgFilename.Frozen = True
        Me.CfgFilename.HeaderText = "filename"
        Me.CfgFilename.Name = "CfgFilename"
        Me.CfgFilename.ReadOnly = True
        Me.CfgFilename.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgFilename.Width = 150
        '
        'Fgdate
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Fgdate.DefaultCellStyle = DataGridViewCellStyle2
        Me.Fgdate.Frozen = True
        Me.Fgdate.HeaderText = "date"
        Me.Fgdate.Name = "Fgdate"
        Me.Fgdate.ReadOnly = True
        Me.Fgdate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'CfgProduct
        '
        Me.CfgProduct.Frozen = True
        Me.CfgProduct.HeaderText = "product"
        Me.CfgProduct.Name = "CfgProduct"
        Me.CfgProduct.ReadOnly = True
        Me.CfgProduct.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgProduct.Width = 400
        '
        'Opt_1m3
        '
        Me.Opt_1m3.AutoEllipsis = True
        Me.Opt_1m3.BackColor = System.Drawing.Color.Transparent
        Me.Opt_1m3.Location = New System.Drawing.Point(229, 90)
        Me.Opt_1m3.Name = "Opt_1m3"
        Me.Opt_1m3.Size = New System.Drawing.Size(202, 30)
        Me.Opt_1m3.TabIndex = 187
        Me.Opt_1m3.Text = "1m3 - vessel  ( *.1m3 )  "
        Me.Opt_1m3.UseVisualStyleBackColor = False
        '
        'Opt_old
        '
        Me.Opt_old.AutoEllipsis = True
        Me.Opt_old.BackColor = System.Drawing.Color.Transparent
        Me.Opt_old.Location = New System.Drawing.Point(437, 90)
        Me.Opt_old.Name = "Opt_old"
        Me.Opt_old.Size = New System.Drawing.Size(202, 30)
        Me.Opt_old.TabIndex = 186
        Me.Opt_old.Text = "TELTEFEN6   ( K*.* )  "
        Me.Opt_old.UseVisualStyleBackColor = False
        '
        'Opt_K20
        '
        Me.Opt_K20.AutoEllipsis = True
        Me.Opt_K20.BackColor = System.Drawing.Color.Transparent
        Me.Opt_K20.Checked = True
        Me.Opt_K20.Location = New System.Drawing.Point(21, 90)
        Me.Opt_K20.Name = "Opt_K20"
        Me.Opt_K20.Size = New System.Drawing.Size(202, 30)
        Me.Opt_K20.TabIndex = 185
        Me.Opt_K20.TabStop = True
        Me.Opt_K20.Text = "20L-apparatus  ( *.K20 )  "
        Me.Opt_K20.UseVisualStyleBackColor = False
        '
        'K_OPEN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(832, 628)
        Me.ControlBox = False
        Me.Controls.Add(Me.Opt_1m3)
        Me.Controls.Add(Me.Opt_old)
        Me.Controls.Add(Me.Opt_K20)
        Me.Controls.Add(Me.FgFiles)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.LbDefPath)
        Me.Controls.Add(Me.PnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_OPEN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        CType(Me.FgFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents CmdDefPath As Button
    Friend WithEvents LbDefPath As Label
    Public WithEvents CmdOpen As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PnlMe As Panel
    Friend WithEvents LbMe As Label
    Public WithEvents PnlCmd As Panel
    Friend WithEvents FgFiles As DataGridView
    Friend WithEvents CfgFilename As DataGridViewTextBoxColumn
    Friend WithEvents Fgdate As DataGridViewTextBoxColumn
    Friend WithEvents CfgProduct As DataGridViewTextBoxColumn
    Friend WithEvents ImageList_Exit As ImageList
    Public WithEvents CmdExit As Button
    Friend WithEvents Opt_1m3 As RadioButton
    Friend WithEvents Opt_old As RadioButton
    Friend WithEvents Opt_K20 As RadioButton
End Class
