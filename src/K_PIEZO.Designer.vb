<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_PIEZO
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
	Public WithEvents ComIcon As System.Windows.Forms.PictureBox
	Public WithEvents Trigger As System.Windows.Forms.Label
	Friend WithEvents FgPiezo As System.Windows.Forms.DataGridView
	Public WithEvents CmdReset As System.Windows.Forms.Button
	Friend WithEvents Labels As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ChA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ChB As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents Unit As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents PrgBar As System.Windows.Forms.ProgressBar
	Public WithEvents LbLimit As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_PIEZO))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComIcon = New System.Windows.Forms.PictureBox()
        Me.CmdReset = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.Trigger = New System.Windows.Forms.Label()
        Me.FgPiezo = New System.Windows.Forms.DataGridView()
        Me.Labels = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ChB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Unit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PrgBar = New System.Windows.Forms.ProgressBar()
        Me.LbLimit = New System.Windows.Forms.Label()
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlMe.SuspendLayout()
        CType(Me.FgPiezo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComIcon
        '
        Me.ComIcon.BackColor = System.Drawing.Color.Transparent
        Me.ComIcon.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComIcon.Image = CType(resources.GetObject("ComIcon.Image"), System.Drawing.Image)
        Me.ComIcon.Location = New System.Drawing.Point(13, 220)
        Me.ComIcon.Name = "ComIcon"
        Me.ComIcon.Size = New System.Drawing.Size(38, 15)
        Me.ComIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ComIcon.TabIndex = 141
        Me.ComIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.ComIcon, " no connection ... ")
        Me.ComIcon.Visible = False
        '
        'CmdReset
        '
        Me.CmdReset.BackColor = System.Drawing.Color.Transparent
        Me.CmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdReset.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdReset.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdReset.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdReset.Image = CType(resources.GetObject("CmdReset.Image"), System.Drawing.Image)
        Me.CmdReset.Location = New System.Drawing.Point(288, 220)
        Me.CmdReset.Name = "CmdReset"
        Me.CmdReset.Size = New System.Drawing.Size(42, 42)
        Me.CmdReset.TabIndex = 198
        Me.CmdReset.TabStop = False
        Me.CmdReset.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdReset, " reset ")
        Me.CmdReset.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(288, 4)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(48, 32)
        Me.CmdExit.TabIndex = 162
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
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(345, 40)
        Me.PnlMe.TabIndex = 168
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(130, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Piezoelectric Sensors"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Trigger
        '
        Me.Trigger.BackColor = System.Drawing.Color.Yellow
        Me.Trigger.Cursor = System.Windows.Forms.Cursors.Default
        Me.Trigger.ForeColor = System.Drawing.Color.Black
        Me.Trigger.Location = New System.Drawing.Point(10, 47)
        Me.Trigger.Name = "Trigger"
        Me.Trigger.Size = New System.Drawing.Size(13, 13)
        Me.Trigger.TabIndex = 197
        Me.Trigger.Visible = False
        '
        'FgPiezo
        '
        Me.FgPiezo.AllowUserToAddRows = False
        Me.FgPiezo.AllowUserToDeleteRows = False
        Me.FgPiezo.AllowUserToResizeColumns = False
        Me.FgPiezo.AllowUserToResizeRows = False
        Me.FgPiezo.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.FgPiezo.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.FgPiezo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.FgPiezo.ColumnHeadersHeight = 25
        Me.FgPiezo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgPiezo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Labels, Me.ChA, Me.ChB, Me.Unit})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgPiezo.DefaultCellStyle = DataGridViewCellStyle7
        Me.FgPiezo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.FgPiezo.EnableHeadersVisualStyles = False
        Me.FgPiezo.GridColor = System.Drawing.Color.White
        Me.FgPiezo.Location = New System.Drawing.Point(12, 52)
        Me.FgPiezo.MultiSelect = False
        Me.FgPiezo.Name = "FgPiezo"
        Me.FgPiezo.ReadOnly = True
        Me.FgPiezo.RowHeadersVisible = False
        Me.FgPiezo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(239, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.FgPiezo.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.FgPiezo.RowTemplate.Height = 20
        Me.FgPiezo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.FgPiezo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgPiezo.ShowCellErrors = False
        Me.FgPiezo.ShowCellToolTips = False
        Me.FgPiezo.ShowEditingIcon = False
        Me.FgPiezo.ShowRowErrors = False
        Me.FgPiezo.Size = New System.Drawing.Size(318, 155)
        Me.FgPiezo.TabIndex = 199
        Me.FgPiezo.TabStop = False
        '
        'Labels
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.Labels.DefaultCellStyle = DataGridViewCellStyle2
        Me.Labels.Frozen = True
        Me.Labels.HeaderText = " channel:"
        Me.Labels.Name = "Labels"
        Me.Labels.ReadOnly = True
        Me.Labels.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Labels.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Labels.Width = 150
        '
        'ChA
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.ChA.DefaultCellStyle = DataGridViewCellStyle3
        Me.ChA.Frozen = True
        Me.ChA.HeaderText = "A"
        Me.ChA.Name = "ChA"
        Me.ChA.ReadOnly = True
        Me.ChA.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ChB
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.ChB.DefaultCellStyle = DataGridViewCellStyle4
        Me.ChB.Frozen = True
        Me.ChB.HeaderText = "B"
        Me.ChB.Name = "ChB"
        Me.ChB.ReadOnly = True
        Me.ChB.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ChB.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Unit
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(216, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.Unit.DefaultCellStyle = DataGridViewCellStyle5
        Me.Unit.Frozen = True
        Me.Unit.HeaderText = ""
        Me.Unit.Name = "Unit"
        Me.Unit.ReadOnly = True
        Me.Unit.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Unit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Unit.Width = 50
        '
        'PrgBar
        '
        Me.PrgBar.Location = New System.Drawing.Point(104, 220)
        Me.PrgBar.Maximum = 61
        Me.PrgBar.Name = "PrgBar"
        Me.PrgBar.Size = New System.Drawing.Size(149, 15)
        Me.PrgBar.Step = 2
        Me.PrgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgBar.TabIndex = 200
        Me.PrgBar.Visible = False
        '
        'LbLimit
        '
        Me.LbLimit.AutoEllipsis = True
        Me.LbLimit.BackColor = System.Drawing.Color.Transparent
        Me.LbLimit.Cursor = System.Windows.Forms.Cursors.Default
        Me.LbLimit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbLimit.ForeColor = System.Drawing.Color.Black
        Me.LbLimit.Location = New System.Drawing.Point(13, 246)
        Me.LbLimit.Name = "LbLimit"
        Me.LbLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LbLimit.Size = New System.Drawing.Size(240, 24)
        Me.LbLimit.TabIndex = 224
        Me.LbLimit.Text = "Limit for drift  =  1bar/min"
        Me.LbLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LbLimit.Visible = False
        '
        'K_PIEZO
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(345, 279)
        Me.ControlBox = False
        Me.Controls.Add(Me.LbLimit)
        Me.Controls.Add(Me.PrgBar)
        Me.Controls.Add(Me.FgPiezo)
        Me.Controls.Add(Me.CmdReset)
        Me.Controls.Add(Me.ComIcon)
        Me.Controls.Add(Me.Trigger)
        Me.Controls.Add(Me.PnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_PIEZO"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.ComIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        CType(Me.FgPiezo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
