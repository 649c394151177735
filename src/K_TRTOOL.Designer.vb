<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_TRTOOL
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.CmdExit = New System.Windows.Forms.Button
        Me.LbMe = New System.Windows.Forms.Label
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.LbLanguage = New System.Windows.Forms.Label
        Me.CboCulture = New System.Windows.Forms.ComboBox
        Me.LbFile = New System.Windows.Forms.Label
        Me.CmdSave = New System.Windows.Forms.Button
        Me.FgTr = New System.Windows.Forms.DataGridView
        Me.TrKey = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrSrc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TrDst = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlMe.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        CType(Me.FgTr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(900, 40)
        Me.PnlMe.TabIndex = 0
        '
        'CmdExit
        '
        Me.CmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdExit.BackColor = System.Drawing.Color.Transparent
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.FlatAppearance.BorderSize = 0
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.White
        Me.CmdExit.Location = New System.Drawing.Point(846, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 9
        Me.CmdExit.TabStop = False
        Me.CmdExit.Text = "X"
        Me.ToolTip1.SetToolTip(Me.CmdExit, " close ")
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(110, 17)
        Me.LbMe.TabIndex = 1
        Me.LbMe.Text = "Translation Tool"
        '
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.LbLanguage)
        Me.PnlCmd.Controls.Add(Me.CboCulture)
        Me.PnlCmd.Controls.Add(Me.LbFile)
        Me.PnlCmd.Controls.Add(Me.CmdSave)
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlCmd.Location = New System.Drawing.Point(0, 560)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.Size = New System.Drawing.Size(900, 80)
        Me.PnlCmd.TabIndex = 2
        '
        'LbLanguage
        '
        Me.LbLanguage.Location = New System.Drawing.Point(12, 12)
        Me.LbLanguage.Name = "LbLanguage"
        Me.LbLanguage.Size = New System.Drawing.Size(150, 20)
        Me.LbLanguage.TabIndex = 3
        Me.LbLanguage.Text = "New language"
        '
        'CboCulture
        '
        Me.CboCulture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboCulture.Location = New System.Drawing.Point(168, 10)
        Me.CboCulture.MaxDropDownItems = 20
        Me.CboCulture.Name = "CboCulture"
        Me.CboCulture.Size = New System.Drawing.Size(420, 23)
        Me.CboCulture.TabIndex = 4
        '
        'LbFile
        '
        Me.LbFile.AutoEllipsis = True
        Me.LbFile.Location = New System.Drawing.Point(12, 46)
        Me.LbFile.Name = "LbFile"
        Me.LbFile.Size = New System.Drawing.Size(576, 20)
        Me.LbFile.TabIndex = 5
        '
        'CmdSave
        '
        Me.CmdSave.Location = New System.Drawing.Point(673, 24)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(215, 32)
        Me.CmdSave.TabIndex = 6
        Me.CmdSave.Text = "save file"
        Me.CmdSave.UseVisualStyleBackColor = True
        '
        'FgTr
        '
        Me.FgTr.AllowUserToAddRows = False
        Me.FgTr.AllowUserToDeleteRows = False
        Me.FgTr.AllowUserToResizeRows = False
        Me.FgTr.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.FgTr.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.FgTr.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FgTr.ColumnHeadersHeight = 28
        Me.FgTr.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgTr.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TrKey, Me.TrSrc, Me.TrDst})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgTr.DefaultCellStyle = DataGridViewCellStyle2
        Me.FgTr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgTr.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystrokeOrF2
        Me.FgTr.Location = New System.Drawing.Point(0, 40)
        Me.FgTr.MultiSelect = False
        Me.FgTr.Name = "FgTr"
        Me.FgTr.RowHeadersVisible = False
        Me.FgTr.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgTr.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgTr.Size = New System.Drawing.Size(900, 520)
        Me.FgTr.TabIndex = 7
        '
        'TrKey
        '
        Me.TrKey.HeaderText = "Key"
        Me.TrKey.Name = "TrKey"
        Me.TrKey.ReadOnly = True
        Me.TrKey.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrKey.Width = 160
        '
        'TrSrc
        '
        Me.TrSrc.HeaderText = "English"
        Me.TrSrc.Name = "TrSrc"
        Me.TrSrc.ReadOnly = True
        Me.TrSrc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.TrSrc.Width = 350
        '
        'TrDst
        '
        Me.TrDst.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TrDst.HeaderText = "Translation"
        Me.TrDst.Name = "TrDst"
        Me.TrDst.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'K_TRTOOL
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(900, 640)
        Me.ControlBox = False
        Me.Controls.Add(Me.FgTr)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_TRTOOL"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.PnlCmd.ResumeLayout(False)
        CType(Me.FgTr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents PnlCmd As System.Windows.Forms.Panel
    Friend WithEvents LbLanguage As System.Windows.Forms.Label
    Friend WithEvents CboCulture As System.Windows.Forms.ComboBox
    Friend WithEvents LbFile As System.Windows.Forms.Label
    Public WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents FgTr As System.Windows.Forms.DataGridView
    Friend WithEvents TrKey As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrSrc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TrDst As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
