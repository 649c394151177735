Partial Class ALL_INP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents LbRange As System.Windows.Forms.Label
    Public WithEvents TxtInput As System.Windows.Forms.TextBox
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Public WithEvents CmdOk As System.Windows.Forms.Button
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Public WithEvents CmdClear As System.Windows.Forms.Button
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents CmdExit As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ALL_INP))
        Me.CmdOk = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.CmdClear = New System.Windows.Forms.Button
        Me.LbRange = New System.Windows.Forms.Label
        Me.TxtInput = New System.Windows.Forms.TextBox
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.LbMe = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlMe.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdOk
        '
        Me.CmdOk.BackColor = System.Drawing.Color.Transparent
        Me.CmdOk.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOk.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOk.Image = CType(resources.GetObject("CmdOk.Image"), System.Drawing.Image)
        Me.CmdOk.Location = New System.Drawing.Point(457, 52)
        Me.CmdOk.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Size = New System.Drawing.Size(40, 40)
        Me.CmdOk.TabIndex = 170
        Me.CmdOk.TabStop = False
        Me.CmdOk.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdOk.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(479, 4)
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
        'CmdClear
        '
        Me.CmdClear.BackColor = System.Drawing.Color.Transparent
        Me.CmdClear.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdClear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdClear.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdClear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdClear.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdClear.Image = CType(resources.GetObject("CmdClear.Image"), System.Drawing.Image)
        Me.CmdClear.Location = New System.Drawing.Point(413, 52)
        Me.CmdClear.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdClear.Name = "CmdClear"
        Me.CmdClear.Size = New System.Drawing.Size(40, 40)
        Me.CmdClear.TabIndex = 174
        Me.CmdClear.TabStop = False
        Me.CmdClear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CmdClear.UseVisualStyleBackColor = False
        '
        'LbRange
        '
        Me.LbRange.AutoEllipsis = True
        Me.LbRange.BackColor = System.Drawing.Color.Transparent
        Me.LbRange.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbRange.Location = New System.Drawing.Point(32, 57)
        Me.LbRange.Name = "LbRange"
        Me.LbRange.Size = New System.Drawing.Size(182, 29)
        Me.LbRange.TabIndex = 10
        Me.LbRange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtInput
        '
        Me.TxtInput.AcceptsReturn = True
        Me.TxtInput.BackColor = System.Drawing.Color.White
        Me.TxtInput.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TxtInput.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInput.ForeColor = System.Drawing.Color.Black
        Me.TxtInput.Location = New System.Drawing.Point(237, 57)
        Me.TxtInput.MaxLength = 0
        Me.TxtInput.Name = "TxtInput"
        Me.TxtInput.Size = New System.Drawing.Size(128, 29)
        Me.TxtInput.TabIndex = 0
        Me.TxtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(530, 40)
        Me.PnlMe.TabIndex = 163
        '
        'LbMe
        '
        Me.LbMe.AutoSize = True
        Me.LbMe.BackColor = System.Drawing.Color.Transparent
        Me.LbMe.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbMe.ForeColor = System.Drawing.Color.White
        Me.LbMe.Location = New System.Drawing.Point(18, 12)
        Me.LbMe.Name = "LbMe"
        Me.LbMe.Size = New System.Drawing.Size(13, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "-"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ALL_INP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(530, 104)
        Me.ControlBox = False
        Me.Controls.Add(Me.TxtInput)
        Me.Controls.Add(Me.CmdClear)
        Me.Controls.Add(Me.PnlMe)
        Me.Controls.Add(Me.LbRange)
        Me.Controls.Add(Me.CmdOk)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(23, 124)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ALL_INP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
