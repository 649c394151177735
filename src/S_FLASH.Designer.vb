<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class S_FLASH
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PnlMe = New System.Windows.Forms.Panel
        Me.CmdExit = New System.Windows.Forms.Button
        Me.LbMe = New System.Windows.Forms.Label
        Me.LbModule = New System.Windows.Forms.Label
        Me.LbID = New System.Windows.Forms.Label
        Me.LbFile = New System.Windows.Forms.Label
        Me.CmdFile = New System.Windows.Forms.Button
        Me.CmdStart = New System.Windows.Forms.Button
        Me.PrgBar = New System.Windows.Forms.ProgressBar
        Me.LbStatus = New System.Windows.Forms.Label
        Me.PnlMe.SuspendLayout()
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
        Me.PnlMe.Size = New System.Drawing.Size(480, 40)
        Me.PnlMe.TabIndex = 0
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.Transparent
        Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExit.FlatAppearance.BorderSize = 0
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExit.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.White
        Me.CmdExit.Location = New System.Drawing.Point(426, 4)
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
        Me.LbMe.Size = New System.Drawing.Size(80, 17)
        Me.LbMe.TabIndex = 1
        Me.LbMe.Text = "Update  Flash"
        '
        'LbModule
        '
        Me.LbModule.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbModule.Location = New System.Drawing.Point(18, 52)
        Me.LbModule.Name = "LbModule"
        Me.LbModule.Size = New System.Drawing.Size(444, 20)
        Me.LbModule.TabIndex = 2
        '
        'LbID
        '
        Me.LbID.Location = New System.Drawing.Point(18, 76)
        Me.LbID.Name = "LbID"
        Me.LbID.Size = New System.Drawing.Size(444, 20)
        Me.LbID.TabIndex = 3
        '
        'LbFile
        '
        Me.LbFile.AutoEllipsis = True
        Me.LbFile.Location = New System.Drawing.Point(18, 100)
        Me.LbFile.Name = "LbFile"
        Me.LbFile.Size = New System.Drawing.Size(444, 20)
        Me.LbFile.TabIndex = 4
        '
        'CmdFile
        '
        Me.CmdFile.Location = New System.Drawing.Point(18, 128)
        Me.CmdFile.Name = "CmdFile"
        Me.CmdFile.Size = New System.Drawing.Size(215, 32)
        Me.CmdFile.TabIndex = 5
        Me.CmdFile.Text = "open Flash File"
        Me.CmdFile.UseVisualStyleBackColor = True
        '
        'CmdStart
        '
        Me.CmdStart.Location = New System.Drawing.Point(247, 128)
        Me.CmdStart.Name = "CmdStart"
        Me.CmdStart.Size = New System.Drawing.Size(215, 32)
        Me.CmdStart.TabIndex = 6
        Me.CmdStart.Text = "Flash"
        Me.CmdStart.UseVisualStyleBackColor = True
        '
        'PrgBar
        '
        Me.PrgBar.Location = New System.Drawing.Point(18, 172)
        Me.PrgBar.Name = "PrgBar"
        Me.PrgBar.Size = New System.Drawing.Size(444, 20)
        Me.PrgBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PrgBar.TabIndex = 7
        '
        'LbStatus
        '
        Me.LbStatus.Location = New System.Drawing.Point(18, 200)
        Me.LbStatus.Name = "LbStatus"
        Me.LbStatus.Size = New System.Drawing.Size(444, 20)
        Me.LbStatus.TabIndex = 8
        '
        'S_FLASH
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(480, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.LbStatus)
        Me.Controls.Add(Me.PrgBar)
        Me.Controls.Add(Me.CmdStart)
        Me.Controls.Add(Me.CmdFile)
        Me.Controls.Add(Me.LbFile)
        Me.Controls.Add(Me.LbID)
        Me.Controls.Add(Me.LbModule)
        Me.Controls.Add(Me.PnlMe)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "S_FLASH"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label
    Friend WithEvents LbModule As System.Windows.Forms.Label
    Friend WithEvents LbID As System.Windows.Forms.Label
    Friend WithEvents LbFile As System.Windows.Forms.Label
    Public WithEvents CmdFile As System.Windows.Forms.Button
    Public WithEvents CmdStart As System.Windows.Forms.Button
    Friend WithEvents PrgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents LbStatus As System.Windows.Forms.Label
End Class
