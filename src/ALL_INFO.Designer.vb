<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ALL_INFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ALL_INFO))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdClip = New System.Windows.Forms.Button
        Me.pnlMe = New System.Windows.Forms.Panel
        Me.lbMe = New System.Windows.Forms.Label
        Me.pnlCmd = New System.Windows.Forms.Panel
        Me.fgInfo = New System.Windows.Forms.DataGridView
        Me.iTitel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.iData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbFont = New System.Windows.Forms.Label
        Me.pnlMe.SuspendLayout()
        Me.pnlCmd.SuspendLayout()
        CType(Me.fgInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Transparent
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.FlatAppearance.BorderSize = 0
        Me.cmdExit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.ImageIndex = 0
        Me.cmdExit.ImageList = Me.ImageList_Exit
        Me.cmdExit.Location = New System.Drawing.Point(420, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(48, 32)
        Me.cmdExit.TabIndex = 158
        Me.cmdExit.TabStop = False
        Me.cmdExit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'ImageList_Exit
        '
        Me.ImageList_Exit.ImageStream = CType(resources.GetObject("ImageList_Exit.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Exit.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ImageList_Exit.Images.SetKeyName(0, "W10_Exit_0.png")
        Me.ImageList_Exit.Images.SetKeyName(1, "W10_Exit_1.png")
        '
        'cmdClip
        '
        Me.cmdClip.BackColor = System.Drawing.Color.Transparent
        Me.cmdClip.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClip.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdClip.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cmdClip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cmdClip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdClip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClip.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClip.Image = CType(resources.GetObject("cmdClip.Image"), System.Drawing.Image)
        Me.cmdClip.Location = New System.Drawing.Point(8, 16)
        Me.cmdClip.Name = "cmdClip"
        Me.cmdClip.Size = New System.Drawing.Size(42, 42)
        Me.cmdClip.TabIndex = 190
        Me.cmdClip.TabStop = False
        Me.cmdClip.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdClip, " send to clipboard ")
        Me.cmdClip.UseVisualStyleBackColor = False
        '
        'pnlMe
        '
        Me.pnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.pnlMe.Controls.Add(Me.cmdExit)
        Me.pnlMe.Controls.Add(Me.lbMe)
        Me.pnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMe.Location = New System.Drawing.Point(0, 0)
        Me.pnlMe.Name = "pnlMe"
        Me.pnlMe.Size = New System.Drawing.Size(474, 40)
        Me.pnlMe.TabIndex = 182
        '
        'lbMe
        '
        Me.lbMe.AutoSize = True
        Me.lbMe.BackColor = System.Drawing.Color.Transparent
        Me.lbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMe.ForeColor = System.Drawing.Color.White
        Me.lbMe.Location = New System.Drawing.Point(18, 12)
        Me.lbMe.Name = "lbMe"
        Me.lbMe.Size = New System.Drawing.Size(30, 17)
        Me.lbMe.TabIndex = 157
        Me.lbMe.Text = "Info"
        Me.lbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCmd
        '
        Me.pnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.pnlCmd.Controls.Add(Me.cmdClip)
        Me.pnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.pnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlCmd.ForeColor = System.Drawing.Color.Black
        Me.pnlCmd.Location = New System.Drawing.Point(416, 40)
        Me.pnlCmd.Name = "pnlCmd"
        Me.pnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.pnlCmd.Size = New System.Drawing.Size(58, 205)
        Me.pnlCmd.TabIndex = 188
        Me.pnlCmd.TabStop = True
        '
        'fgInfo
        '
        Me.fgInfo.AllowUserToAddRows = False
        Me.fgInfo.AllowUserToDeleteRows = False
        Me.fgInfo.AllowUserToResizeColumns = False
        Me.fgInfo.AllowUserToResizeRows = False
        Me.fgInfo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.fgInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.fgInfo.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.fgInfo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.fgInfo.ColumnHeadersHeight = 32
        Me.fgInfo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.fgInfo.ColumnHeadersVisible = False
        Me.fgInfo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.iTitel, Me.iData})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(202, Byte), Integer), CType(CType(231, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.fgInfo.DefaultCellStyle = DataGridViewCellStyle3
        Me.fgInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fgInfo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.fgInfo.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.fgInfo.Location = New System.Drawing.Point(0, 40)
        Me.fgInfo.MultiSelect = False
        Me.fgInfo.Name = "fgInfo"
        Me.fgInfo.ReadOnly = True
        Me.fgInfo.RowHeadersVisible = False
        Me.fgInfo.RowHeadersWidth = 24
        Me.fgInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fgInfo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.fgInfo.Size = New System.Drawing.Size(416, 205)
        Me.fgInfo.TabIndex = 189
        Me.fgInfo.Visible = False
        '
        'iTitel
        '
        Me.iTitel.Frozen = True
        Me.iTitel.HeaderText = "titel"
        Me.iTitel.Name = "iTitel"
        Me.iTitel.ReadOnly = True
        Me.iTitel.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.iTitel.Width = 150
        '
        'iData
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.iData.DefaultCellStyle = DataGridViewCellStyle2
        Me.iData.Frozen = True
        Me.iData.HeaderText = "data"
        Me.iData.Name = "iData"
        Me.iData.ReadOnly = True
        Me.iData.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'lbFont
        '
        Me.lbFont.AutoSize = True
        Me.lbFont.BackColor = System.Drawing.Color.Transparent
        Me.lbFont.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFont.ForeColor = System.Drawing.Color.Black
        Me.lbFont.Location = New System.Drawing.Point(230, 115)
        Me.lbFont.Name = "lbFont"
        Me.lbFont.Size = New System.Drawing.Size(14, 15)
        Me.lbFont.TabIndex = 190
        Me.lbFont.Text = "X"
        Me.lbFont.Visible = False
        '
        'ALL_INFO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(474, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbFont)
        Me.Controls.Add(Me.fgInfo)
        Me.Controls.Add(Me.pnlCmd)
        Me.Controls.Add(Me.pnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ALL_INFO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.pnlMe.ResumeLayout(False)
        Me.pnlMe.PerformLayout()
        Me.pnlCmd.ResumeLayout(False)
        CType(Me.fgInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents pnlMe As System.Windows.Forms.Panel
    Public WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lbMe As System.Windows.Forms.Label
    Public WithEvents pnlCmd As System.Windows.Forms.Panel
    Public WithEvents cmdClip As System.Windows.Forms.Button
    Friend WithEvents fgInfo As System.Windows.Forms.DataGridView
    Friend WithEvents iTitel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents iData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbFont As System.Windows.Forms.Label
End Class
