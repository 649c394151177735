<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_CAN
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Trigger As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_CAN))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.Trigger = New System.Windows.Forms.Label
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.FgCAN = New System.Windows.Forms.DataGridView
        Me.CellfgCAN_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CellfgCAN_7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CmsC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CmsC_Com = New System.Windows.Forms.ToolStripMenuItem
        Me.CmsC_Variables = New System.Windows.Forms.ToolStripMenuItem
        Me.CmsC_Sep2 = New System.Windows.Forms.ToolStripSeparator
        Me.CmsC_Module = New System.Windows.Forms.ToolStripMenuItem
        Me.CmsC_IOL = New System.Windows.Forms.ToolStripMenuItem
        Me.CmsC_TEC = New System.Windows.Forms.ToolStripMenuItem
        Me.CmsC_Sep3 = New System.Windows.Forms.ToolStripSeparator
        Me.CmsC_Flash = New System.Windows.Forms.ToolStripMenuItem
        Me.PnlMe.SuspendLayout()
        CType(Me.FgCAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CmsC.SuspendLayout()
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
        Me.CmdExit.Location = New System.Drawing.Point(879, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 159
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
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(723, 18)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 23
        Me.Trigger.Visible = False
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.Trigger)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(930, 40)
        Me.PnlMe.TabIndex = 191
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(34, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "CAN"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FgCAN
        '
        Me.FgCAN.AllowUserToAddRows = False
        Me.FgCAN.AllowUserToDeleteRows = False
        Me.FgCAN.AllowUserToResizeColumns = False
        Me.FgCAN.AllowUserToResizeRows = False
        Me.FgCAN.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgCAN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgCAN.CausesValidation = False
        Me.FgCAN.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.FgCAN.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.FgCAN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.FgCAN.ColumnHeadersHeight = 24
        Me.FgCAN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgCAN.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CellfgCAN_0, Me.CellfgCAN_1, Me.CellfgCAN_2, Me.CellfgCAN_3, Me.CellfgCAN_4, Me.CellfgCAN_5, Me.CellfgCAN_6, Me.CellfgCAN_7})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgCAN.DefaultCellStyle = DataGridViewCellStyle5
        Me.FgCAN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgCAN.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgCAN.EnableHeadersVisualStyles = False
        Me.FgCAN.GridColor = System.Drawing.Color.White
        Me.FgCAN.Location = New System.Drawing.Point(0, 40)
        Me.FgCAN.MultiSelect = False
        Me.FgCAN.Name = "FgCAN"
        Me.FgCAN.ReadOnly = True
        Me.FgCAN.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.FgCAN.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.FgCAN.RowHeadersVisible = False
        Me.FgCAN.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.FgCAN.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FgCAN.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        Me.FgCAN.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.FgCAN.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Control
        Me.FgCAN.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.FgCAN.RowTemplate.Height = 20
        Me.FgCAN.RowTemplate.ReadOnly = True
        Me.FgCAN.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgCAN.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgCAN.ShowCellErrors = False
        Me.FgCAN.ShowCellToolTips = False
        Me.FgCAN.ShowEditingIcon = False
        Me.FgCAN.ShowRowErrors = False
        Me.FgCAN.Size = New System.Drawing.Size(930, 644)
        Me.FgCAN.TabIndex = 192
        Me.FgCAN.TabStop = False
        '
        'CellfgCAN_0
        '
        Me.CellfgCAN_0.Frozen = True
        Me.CellfgCAN_0.HeaderText = "0"
        Me.CellfgCAN_0.Name = "CellfgCAN_0"
        Me.CellfgCAN_0.ReadOnly = True
        Me.CellfgCAN_0.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_0.Width = 60
        '
        'CellfgCAN_1
        '
        Me.CellfgCAN_1.Frozen = True
        Me.CellfgCAN_1.HeaderText = "1"
        Me.CellfgCAN_1.Name = "CellfgCAN_1"
        Me.CellfgCAN_1.ReadOnly = True
        Me.CellfgCAN_1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_1.Width = 60
        '
        'CellfgCAN_2
        '
        Me.CellfgCAN_2.Frozen = True
        Me.CellfgCAN_2.HeaderText = "2"
        Me.CellfgCAN_2.Name = "CellfgCAN_2"
        Me.CellfgCAN_2.ReadOnly = True
        Me.CellfgCAN_2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_2.Width = 60
        '
        'CellfgCAN_3
        '
        Me.CellfgCAN_3.Frozen = True
        Me.CellfgCAN_3.HeaderText = "3"
        Me.CellfgCAN_3.Name = "CellfgCAN_3"
        Me.CellfgCAN_3.ReadOnly = True
        Me.CellfgCAN_3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_3.Width = 60
        '
        'CellfgCAN_4
        '
        Me.CellfgCAN_4.Frozen = True
        Me.CellfgCAN_4.HeaderText = "4"
        Me.CellfgCAN_4.Name = "CellfgCAN_4"
        Me.CellfgCAN_4.ReadOnly = True
        Me.CellfgCAN_4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_4.Width = 60
        '
        'CellfgCAN_5
        '
        Me.CellfgCAN_5.Frozen = True
        Me.CellfgCAN_5.HeaderText = "5"
        Me.CellfgCAN_5.Name = "CellfgCAN_5"
        Me.CellfgCAN_5.ReadOnly = True
        Me.CellfgCAN_5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_5.Width = 60
        '
        'CellfgCAN_6
        '
        Me.CellfgCAN_6.Frozen = True
        Me.CellfgCAN_6.HeaderText = "6"
        Me.CellfgCAN_6.Name = "CellfgCAN_6"
        Me.CellfgCAN_6.ReadOnly = True
        Me.CellfgCAN_6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_6.Width = 60
        '
        'CellfgCAN_7
        '
        Me.CellfgCAN_7.Frozen = True
        Me.CellfgCAN_7.HeaderText = "7"
        Me.CellfgCAN_7.Name = "CellfgCAN_7"
        Me.CellfgCAN_7.ReadOnly = True
        Me.CellfgCAN_7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CellfgCAN_7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CellfgCAN_7.Width = 60
        '
        'CmsC
        '
        Me.CmsC.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmsC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CmsC_Com, Me.CmsC_Variables, Me.CmsC_Sep2, Me.CmsC_Module, Me.CmsC_IOL, Me.CmsC_TEC, Me.CmsC_Sep3, Me.CmsC_Flash})
        Me.CmsC.Name = "ContextMenuStrip1"
        Me.CmsC.Size = New System.Drawing.Size(163, 178)
        '
        'CmsC_Com
        '
        Me.CmsC_Com.AutoSize = False
        Me.CmsC_Com.Name = "CmsC_Com"
        Me.CmsC_Com.Size = New System.Drawing.Size(162, 28)
        Me.CmsC_Com.Text = "Check:  Interface"
        '
        'CmsC_Variables
        '
        Me.CmsC_Variables.AutoSize = False
        Me.CmsC_Variables.Name = "CmsC_Variables"
        Me.CmsC_Variables.Size = New System.Drawing.Size(162, 28)
        Me.CmsC_Variables.Text = "Show:   Variables"
        '
        'CmsC_Sep2
        '
        Me.CmsC_Sep2.Name = "CmsC_Sep2"
        Me.CmsC_Sep2.Size = New System.Drawing.Size(159, 6)
        '
        'CmsC_Module
        '
        Me.CmsC_Module.AutoSize = False
        Me.CmsC_Module.Name = "CmsC_Module"
        Me.CmsC_Module.Size = New System.Drawing.Size(162, 28)
        Me.CmsC_Module.Text = "Setup:   Module"
        '
        'CmsC_IOL
        '
        Me.CmsC_IOL.AutoSize = False
        Me.CmsC_IOL.Name = "CmsC_IOL"
        Me.CmsC_IOL.Size = New System.Drawing.Size(162, 28)
        Me.CmsC_IOL.Text = "Setup:   IO-Link"
        '
        'CmsC_TEC
        '
        Me.CmsC_TEC.Name = "CmsC_TEC"
        Me.CmsC_TEC.Size = New System.Drawing.Size(162, 22)
        Me.CmsC_TEC.Text = "Setup:   TEC-API"
        '
        'CmsC_Sep3
        '
        Me.CmsC_Sep3.Name = "CmsC_Sep3"
        Me.CmsC_Sep3.Size = New System.Drawing.Size(159, 6)
        '
        'CmsC_Flash
        '
        Me.CmsC_Flash.AutoSize = False
        Me.CmsC_Flash.Name = "CmsC_Flash"
        Me.CmsC_Flash.Size = New System.Drawing.Size(162, 28)
        Me.CmsC_Flash.Text = "Update:   Flash"
        '
        'K_CAN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(930, 684)
        Me.ControlBox = False
        Me.Controls.Add(Me.FgCAN)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(52, 106)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_CAN"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        CType(Me.FgCAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CmsC.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents FgCAN As System.Windows.Forms.DataGridView
    Friend WithEvents CellfgCAN_0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CellfgCAN_7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmsC As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CmsC_Module As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsC_Com As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsC_Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmsC_Variables As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsC_Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CmsC_Flash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsC_IOL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmsC_TEC As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
