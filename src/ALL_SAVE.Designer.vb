<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ALL_SAVE
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ALL_SAVE))
        Me.CmdDefPath = New System.Windows.Forms.Button()
        Me.LbDefPath = New System.Windows.Forms.Label()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtFilename = New System.Windows.Forms.TextBox()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.FgFiles = New System.Windows.Forms.DataGridView()
        Me.CfgFilename = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Fgdate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CfgProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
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
        Me.CmdDefPath.Location = New System.Drawing.Point(8, 27)
        Me.CmdDefPath.Name = "CmdDefPath"
        Me.CmdDefPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdDefPath.Size = New System.Drawing.Size(42, 42)
        Me.CmdDefPath.TabIndex = 2
        Me.CmdDefPath.UseVisualStyleBackColor = False
        '
        'LbDefPath
        '
        Me.LbDefPath.BackColor = System.Drawing.Color.Transparent
        Me.LbDefPath.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbDefPath.Location = New System.Drawing.Point(10, 48)
        Me.LbDefPath.Name = "LbDefPath"
        Me.LbDefPath.Size = New System.Drawing.Size(563, 35)
        Me.LbDefPath.TabIndex = 153
        Me.LbDefPath.Text = "DefPath"
        Me.LbDefPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = System.Drawing.Color.Transparent
        Me.CmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSave.Image = CType(resources.GetObject("CmdSave.Image"), System.Drawing.Image)
        Me.CmdSave.Location = New System.Drawing.Point(8, 86)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(42, 42)
        Me.CmdSave.TabIndex = 0
        Me.CmdSave.TabStop = False
        Me.CmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'TxtFilename
        '
        Me.TxtFilename.AcceptsReturn = True
        Me.TxtFilename.BackColor = System.Drawing.Color.White
        Me.TxtFilename.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtFilename.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFilename.ForeColor = System.Drawing.Color.Black
        Me.TxtFilename.Location = New System.Drawing.Point(10, 86)
        Me.TxtFilename.MaxLength = 0
        Me.TxtFilename.Name = "TxtFilename"
        Me.TxtFilename.Size = New System.Drawing.Size(563, 23)
        Me.TxtFilename.TabIndex = 186
        Me.ToolTip1.SetToolTip(Me.TxtFilename, " enter a filename ... ")
        Me.TxtFilename.WordWrap = False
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
        Me.LbMe.Size = New System.Drawing.Size(35, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Save"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdSave)
        Me.PnlCmd.Controls.Add(Me.CmdDefPath)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.Color.Black
        Me.PnlCmd.Location = New System.Drawing.Point(592, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 684)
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgFiles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FgFiles.ColumnHeadersHeight = 32
        Me.FgFiles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgFiles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgFilename, Me.Fgdate, Me.CfgProduct})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(203, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgFiles.DefaultCellStyle = DataGridViewCellStyle3
        Me.FgFiles.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FgFiles.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgFiles.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgFiles.Location = New System.Drawing.Point(0, 126)
        Me.FgFiles.Name = "FgFiles"
        Me.FgFiles.RowHeadersVisible = False
        Me.FgFiles.RowHeadersWidth = 24
        Me.FgFiles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgFiles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.FgFiles.Size = New System.Drawing.Size(592, 598)
        Me.FgFiles.TabIndex = 185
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.CfgProduct.DefaultCellStyle = DataGridViewCellStyle4
        Me.CfgProduct.Frozen = True
        Me.CfgProduct.HeaderText = "size"
        Me.CfgProduct.Name = "CfgProduct"
        Me.CfgProduct.ReadOnly = True
        Me.CfgProduct.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ALL_SAVE
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(650, 724)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtFilename)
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
        Me.Name = "ALL_SAVE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        CType(Me.FgFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents CmdDefPath As System.Windows.Forms.Button
    Friend WithEvents LbDefPath As System.Windows.Forms.Label
    Public WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Friend WithEvents FgFiles As System.Windows.Forms.DataGridView
    Friend WithEvents CfgFilename As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fgdate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CfgProduct As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Public WithEvents TxtFilename As System.Windows.Forms.TextBox
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button

End Class
