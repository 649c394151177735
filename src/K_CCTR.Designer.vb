<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_CCTR
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
                If Disposing Then
                        If Not components Is Nothing Then
                                components.Dispose()
                        End If
                End If
                MyBase.Dispose(Disposing)
        End Sub
        Public WithEvents PnlCmd As System.Windows.Forms.Panel
        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_CCTR))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdCalculate = New System.Windows.Forms.Button()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.ImageList_Exit = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlCmd = New System.Windows.Forms.Panel()
        Me.Pnl_Result = New System.Windows.Forms.Panel()
        Me.R_Unit = New System.Windows.Forms.Label()
        Me.R_Desc = New System.Windows.Forms.Label()
        Me.Result = New System.Windows.Forms.Label()
        Me.Pnl_Inp_2 = New System.Windows.Forms.Panel()
        Me.Txt_2 = New System.Windows.Forms.TextBox()
        Me.Unit_2 = New System.Windows.Forms.Label()
        Me.Des_2 = New System.Windows.Forms.Label()
        Me.Pnl_Inp_3 = New System.Windows.Forms.Panel()
        Me.Txt_3 = New System.Windows.Forms.TextBox()
        Me.Unit_3 = New System.Windows.Forms.Label()
        Me.Des_3 = New System.Windows.Forms.Label()
        Me.Pnl_Inp_4 = New System.Windows.Forms.Panel()
        Me.Txt_4 = New System.Windows.Forms.TextBox()
        Me.Unit_4 = New System.Windows.Forms.Label()
        Me.Des_4 = New System.Windows.Forms.Label()
        Me.Lbl_Error = New System.Windows.Forms.Label()
        Me.Lbl_Note = New System.Windows.Forms.Label()
        Me.GrpInfo = New System.Windows.Forms.GroupBox()
        Me.OptKmaxPi = New System.Windows.Forms.RadioButton()
        Me.OptPmaxPi = New System.Windows.Forms.RadioButton()
        Me.Lbl_Info_1 = New System.Windows.Forms.Label()
        Me.OptPmaxTemp = New System.Windows.Forms.RadioButton()
        Me.Lbl_Info_2 = New System.Windows.Forms.Label()
        Me.Lbl_Info_3 = New System.Windows.Forms.Label()
        Me.PnlMe = New System.Windows.Forms.Panel()
        Me.LbMe = New System.Windows.Forms.Label()
        Me.PnlCmd.SuspendLayout()
        Me.Pnl_Result.SuspendLayout()
        Me.Pnl_Inp_2.SuspendLayout()
        Me.Pnl_Inp_3.SuspendLayout()
        Me.Pnl_Inp_4.SuspendLayout()
        Me.GrpInfo.SuspendLayout()
        Me.PnlMe.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdCalculate
        '
        Me.CmdCalculate.BackColor = System.Drawing.Color.Transparent
        Me.CmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCalculate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCalculate.Image = CType(resources.GetObject("CmdCalculate.Image"), System.Drawing.Image)
        Me.CmdCalculate.Location = New System.Drawing.Point(7, 124)
        Me.CmdCalculate.Name = "CmdCalculate"
        Me.CmdCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdCalculate.Size = New System.Drawing.Size(42, 42)
        Me.CmdCalculate.TabIndex = 2
        Me.CmdCalculate.TabStop = False
        Me.CmdCalculate.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdCalculate, " calculate  (enter-key) ")
        Me.CmdCalculate.UseVisualStyleBackColor = False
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
        Me.CmdExit.Location = New System.Drawing.Point(687, 4)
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
        'PnlCmd
        '
        Me.PnlCmd.BackColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.PnlCmd.Controls.Add(Me.CmdCalculate)
        Me.PnlCmd.Cursor = System.Windows.Forms.Cursors.Default
        Me.PnlCmd.Dock = System.Windows.Forms.DockStyle.Right
        Me.PnlCmd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PnlCmd.Location = New System.Drawing.Point(680, 40)
        Me.PnlCmd.Name = "PnlCmd"
        Me.PnlCmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PnlCmd.Size = New System.Drawing.Size(58, 294)
        Me.PnlCmd.TabIndex = 19
        Me.PnlCmd.TabStop = True
        '
        'Pnl_Result
        '
        Me.Pnl_Result.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Result.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl_Result.Controls.Add(Me.R_Unit)
        Me.Pnl_Result.Controls.Add(Me.R_Desc)
        Me.Pnl_Result.Controls.Add(Me.Result)
        Me.Pnl_Result.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl_Result.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pnl_Result.Location = New System.Drawing.Point(321, 115)
        Me.Pnl_Result.Name = "Pnl_Result"
        Me.Pnl_Result.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl_Result.Size = New System.Drawing.Size(317, 31)
        Me.Pnl_Result.TabIndex = 3
        Me.Pnl_Result.TabStop = True
        '
        'R_Unit
        '
        Me.R_Unit.AutoEllipsis = True
        Me.R_Unit.BackColor = System.Drawing.Color.Transparent
        Me.R_Unit.Cursor = System.Windows.Forms.Cursors.Default
        Me.R_Unit.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R_Unit.ForeColor = System.Drawing.Color.Black
        Me.R_Unit.Location = New System.Drawing.Point(230, 4)
        Me.R_Unit.Name = "R_Unit"
        Me.R_Unit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_Unit.Size = New System.Drawing.Size(70, 20)
        Me.R_Unit.TabIndex = 38
        Me.R_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R_Desc
        '
        Me.R_Desc.AutoEllipsis = True
        Me.R_Desc.BackColor = System.Drawing.Color.Transparent
        Me.R_Desc.Cursor = System.Windows.Forms.Cursors.Default
        Me.R_Desc.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.R_Desc.ForeColor = System.Drawing.Color.Black
        Me.R_Desc.Location = New System.Drawing.Point(8, 4)
        Me.R_Desc.Name = "R_Desc"
        Me.R_Desc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.R_Desc.Size = New System.Drawing.Size(120, 20)
        Me.R_Desc.TabIndex = 37
        Me.R_Desc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Result
        '
        Me.Result.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.Result.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Result.Cursor = System.Windows.Forms.Cursors.Default
        Me.Result.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Result.ForeColor = System.Drawing.Color.Black
        Me.Result.Location = New System.Drawing.Point(145, 3)
        Me.Result.Name = "Result"
        Me.Result.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Result.Size = New System.Drawing.Size(75, 23)
        Me.Result.TabIndex = 36
        Me.Result.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Inp_2
        '
        Me.Pnl_Inp_2.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Inp_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl_Inp_2.Controls.Add(Me.Txt_2)
        Me.Pnl_Inp_2.Controls.Add(Me.Unit_2)
        Me.Pnl_Inp_2.Controls.Add(Me.Des_2)
        Me.Pnl_Inp_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl_Inp_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pnl_Inp_2.Location = New System.Drawing.Point(321, 19)
        Me.Pnl_Inp_2.Name = "Pnl_Inp_2"
        Me.Pnl_Inp_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl_Inp_2.Size = New System.Drawing.Size(317, 31)
        Me.Pnl_Inp_2.TabIndex = 0
        Me.Pnl_Inp_2.TabStop = True
        Me.Pnl_Inp_2.Visible = False
        '
        'Txt_2
        '
        Me.Txt_2.AcceptsReturn = True
        Me.Txt_2.BackColor = System.Drawing.Color.White
        Me.Txt_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_2.ForeColor = System.Drawing.Color.Black
        Me.Txt_2.Location = New System.Drawing.Point(145, 4)
        Me.Txt_2.MaxLength = 0
        Me.Txt_2.Name = "Txt_2"
        Me.Txt_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_2.Size = New System.Drawing.Size(75, 23)
        Me.Txt_2.TabIndex = 0
        Me.Txt_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_2.Visible = False
        '
        'Unit_2
        '
        Me.Unit_2.AutoEllipsis = True
        Me.Unit_2.BackColor = System.Drawing.Color.Transparent
        Me.Unit_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Unit_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_2.ForeColor = System.Drawing.Color.Black
        Me.Unit_2.Location = New System.Drawing.Point(230, 4)
        Me.Unit_2.Name = "Unit_2"
        Me.Unit_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Unit_2.Size = New System.Drawing.Size(70, 20)
        Me.Unit_2.TabIndex = 31
        Me.Unit_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Unit_2.Visible = False
        '
        'Des_2
        '
        Me.Des_2.AutoEllipsis = True
        Me.Des_2.BackColor = System.Drawing.Color.Transparent
        Me.Des_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Des_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Des_2.ForeColor = System.Drawing.Color.Black
        Me.Des_2.Location = New System.Drawing.Point(8, 4)
        Me.Des_2.Name = "Des_2"
        Me.Des_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Des_2.Size = New System.Drawing.Size(120, 20)
        Me.Des_2.TabIndex = 30
        Me.Des_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Des_2.Visible = False
        '
        'Pnl_Inp_3
        '
        Me.Pnl_Inp_3.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Inp_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl_Inp_3.Controls.Add(Me.Txt_3)
        Me.Pnl_Inp_3.Controls.Add(Me.Unit_3)
        Me.Pnl_Inp_3.Controls.Add(Me.Des_3)
        Me.Pnl_Inp_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl_Inp_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pnl_Inp_3.Location = New System.Drawing.Point(321, 51)
        Me.Pnl_Inp_3.Name = "Pnl_Inp_3"
        Me.Pnl_Inp_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl_Inp_3.Size = New System.Drawing.Size(317, 31)
        Me.Pnl_Inp_3.TabIndex = 1
        Me.Pnl_Inp_3.TabStop = True
        Me.Pnl_Inp_3.Visible = False
        '
        'Txt_3
        '
        Me.Txt_3.AcceptsReturn = True
        Me.Txt_3.BackColor = System.Drawing.Color.White
        Me.Txt_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_3.ForeColor = System.Drawing.Color.Black
        Me.Txt_3.Location = New System.Drawing.Point(145, 4)
        Me.Txt_3.MaxLength = 0
        Me.Txt_3.Name = "Txt_3"
        Me.Txt_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_3.Size = New System.Drawing.Size(75, 23)
        Me.Txt_3.TabIndex = 1
        Me.Txt_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_3.Visible = False
        '
        'Unit_3
        '
        Me.Unit_3.AutoEllipsis = True
        Me.Unit_3.BackColor = System.Drawing.Color.Transparent
        Me.Unit_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Unit_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_3.ForeColor = System.Drawing.Color.Black
        Me.Unit_3.Location = New System.Drawing.Point(230, 4)
        Me.Unit_3.Name = "Unit_3"
        Me.Unit_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Unit_3.Size = New System.Drawing.Size(70, 20)
        Me.Unit_3.TabIndex = 28
        Me.Unit_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Unit_3.Visible = False
        '
        'Des_3
        '
        Me.Des_3.AutoEllipsis = True
        Me.Des_3.BackColor = System.Drawing.Color.Transparent
        Me.Des_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Des_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Des_3.ForeColor = System.Drawing.Color.Black
        Me.Des_3.Location = New System.Drawing.Point(8, 4)
        Me.Des_3.Name = "Des_3"
        Me.Des_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Des_3.Size = New System.Drawing.Size(120, 20)
        Me.Des_3.TabIndex = 27
        Me.Des_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Des_3.Visible = False
        '
        'Pnl_Inp_4
        '
        Me.Pnl_Inp_4.BackColor = System.Drawing.Color.Transparent
        Me.Pnl_Inp_4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Pnl_Inp_4.Controls.Add(Me.Txt_4)
        Me.Pnl_Inp_4.Controls.Add(Me.Unit_4)
        Me.Pnl_Inp_4.Controls.Add(Me.Des_4)
        Me.Pnl_Inp_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Pnl_Inp_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pnl_Inp_4.Location = New System.Drawing.Point(321, 83)
        Me.Pnl_Inp_4.Name = "Pnl_Inp_4"
        Me.Pnl_Inp_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Pnl_Inp_4.Size = New System.Drawing.Size(317, 31)
        Me.Pnl_Inp_4.TabIndex = 2
        Me.Pnl_Inp_4.TabStop = True
        Me.Pnl_Inp_4.Visible = False
        '
        'Txt_4
        '
        Me.Txt_4.AcceptsReturn = True
        Me.Txt_4.BackColor = System.Drawing.Color.White
        Me.Txt_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txt_4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_4.ForeColor = System.Drawing.Color.Black
        Me.Txt_4.Location = New System.Drawing.Point(145, 4)
        Me.Txt_4.MaxLength = 0
        Me.Txt_4.Name = "Txt_4"
        Me.Txt_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Txt_4.Size = New System.Drawing.Size(75, 23)
        Me.Txt_4.TabIndex = 2
        Me.Txt_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_4.Visible = False
        '
        'Unit_4
        '
        Me.Unit_4.AutoEllipsis = True
        Me.Unit_4.BackColor = System.Drawing.Color.Transparent
        Me.Unit_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Unit_4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unit_4.ForeColor = System.Drawing.Color.Black
        Me.Unit_4.Location = New System.Drawing.Point(230, 4)
        Me.Unit_4.Name = "Unit_4"
        Me.Unit_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Unit_4.Size = New System.Drawing.Size(70, 20)
        Me.Unit_4.TabIndex = 25
        Me.Unit_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Unit_4.Visible = False
        '
        'Des_4
        '
        Me.Des_4.AutoEllipsis = True
        Me.Des_4.BackColor = System.Drawing.Color.Transparent
        Me.Des_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Des_4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Des_4.ForeColor = System.Drawing.Color.Black
        Me.Des_4.Location = New System.Drawing.Point(8, 4)
        Me.Des_4.Name = "Des_4"
        Me.Des_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Des_4.Size = New System.Drawing.Size(120, 20)
        Me.Des_4.TabIndex = 24
        Me.Des_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Des_4.Visible = False
        '
        'Lbl_Error
        '
        Me.Lbl_Error.AutoEllipsis = True
        Me.Lbl_Error.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(196, Byte), Integer))
        Me.Lbl_Error.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Error.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Error.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Error.Location = New System.Drawing.Point(321, 152)
        Me.Lbl_Error.Name = "Lbl_Error"
        Me.Lbl_Error.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Error.Size = New System.Drawing.Size(317, 20)
        Me.Lbl_Error.TabIndex = 42
        Me.Lbl_Error.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Error.Visible = False
        '
        'Lbl_Note
        '
        Me.Lbl_Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Lbl_Note.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Note.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Note.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Note.Location = New System.Drawing.Point(321, 152)
        Me.Lbl_Note.Name = "Lbl_Note"
        Me.Lbl_Note.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Note.Size = New System.Drawing.Size(317, 20)
        Me.Lbl_Note.TabIndex = 43
        Me.Lbl_Note.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lbl_Note.Visible = False
        '
        'GrpInfo
        '
        Me.GrpInfo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GrpInfo.Controls.Add(Me.OptKmaxPi)
        Me.GrpInfo.Controls.Add(Me.OptPmaxPi)
        Me.GrpInfo.Controls.Add(Me.Lbl_Info_1)
        Me.GrpInfo.Controls.Add(Me.Lbl_Error)
        Me.GrpInfo.Controls.Add(Me.OptPmaxTemp)
        Me.GrpInfo.Controls.Add(Me.Lbl_Note)
        Me.GrpInfo.Controls.Add(Me.Lbl_Info_2)
        Me.GrpInfo.Controls.Add(Me.Pnl_Result)
        Me.GrpInfo.Controls.Add(Me.Lbl_Info_3)
        Me.GrpInfo.Controls.Add(Me.Pnl_Inp_2)
        Me.GrpInfo.Controls.Add(Me.Pnl_Inp_3)
        Me.GrpInfo.Controls.Add(Me.Pnl_Inp_4)
        Me.GrpInfo.ForeColor = System.Drawing.Color.Black
        Me.GrpInfo.Location = New System.Drawing.Point(12, 60)
        Me.GrpInfo.Name = "GrpInfo"
        Me.GrpInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GrpInfo.Size = New System.Drawing.Size(655, 255)
        Me.GrpInfo.TabIndex = 0
        Me.GrpInfo.TabStop = False
        '
        'OptKmaxPi
        '
        Me.OptKmaxPi.AutoEllipsis = True
        Me.OptKmaxPi.BackColor = System.Drawing.Color.Transparent
        Me.OptKmaxPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptKmaxPi.Location = New System.Drawing.Point(16, 86)
        Me.OptKmaxPi.Name = "OptKmaxPi"
        Me.OptKmaxPi.Size = New System.Drawing.Size(300, 25)
        Me.OptKmaxPi.TabIndex = 53
        Me.OptKmaxPi.Text = "Kmax:  influence of initial pressure  Pi"
        Me.OptKmaxPi.UseVisualStyleBackColor = False
        '
        'OptPmaxPi
        '
        Me.OptPmaxPi.AutoEllipsis = True
        Me.OptPmaxPi.BackColor = System.Drawing.Color.Transparent
        Me.OptPmaxPi.Checked = True
        Me.OptPmaxPi.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPmaxPi.Location = New System.Drawing.Point(16, 54)
        Me.OptPmaxPi.Name = "OptPmaxPi"
        Me.OptPmaxPi.Size = New System.Drawing.Size(300, 25)
        Me.OptPmaxPi.TabIndex = 52
        Me.OptPmaxPi.TabStop = True
        Me.OptPmaxPi.Text = "Pmax:  influence of initial pressure  Pi"
        Me.OptPmaxPi.UseVisualStyleBackColor = False
        '
        'Lbl_Info_1
        '
        Me.Lbl_Info_1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Info_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Info_1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Info_1.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Info_1.Location = New System.Drawing.Point(321, 180)
        Me.Lbl_Info_1.Name = "Lbl_Info_1"
        Me.Lbl_Info_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Info_1.Size = New System.Drawing.Size(250, 20)
        Me.Lbl_Info_1.TabIndex = 17
        Me.Lbl_Info_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OptPmaxTemp
        '
        Me.OptPmaxTemp.AutoEllipsis = True
        Me.OptPmaxTemp.BackColor = System.Drawing.Color.Transparent
        Me.OptPmaxTemp.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptPmaxTemp.Location = New System.Drawing.Point(16, 118)
        Me.OptPmaxTemp.Name = "OptPmaxTemp"
        Me.OptPmaxTemp.Size = New System.Drawing.Size(300, 25)
        Me.OptPmaxTemp.TabIndex = 51
        Me.OptPmaxTemp.Text = "Pmax:  influence of temperature  T"
        Me.OptPmaxTemp.UseVisualStyleBackColor = False
        '
        'Lbl_Info_2
        '
        Me.Lbl_Info_2.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Info_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Info_2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Info_2.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Info_2.Location = New System.Drawing.Point(321, 200)
        Me.Lbl_Info_2.Name = "Lbl_Info_2"
        Me.Lbl_Info_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Info_2.Size = New System.Drawing.Size(250, 20)
        Me.Lbl_Info_2.TabIndex = 16
        Me.Lbl_Info_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lbl_Info_3
        '
        Me.Lbl_Info_3.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Info_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lbl_Info_3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Info_3.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Info_3.Location = New System.Drawing.Point(321, 220)
        Me.Lbl_Info_3.Name = "Lbl_Info_3"
        Me.Lbl_Info_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lbl_Info_3.Size = New System.Drawing.Size(250, 20)
        Me.Lbl_Info_3.TabIndex = 15
        Me.Lbl_Info_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PnlMe
        '
        Me.PnlMe.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.PnlMe.Controls.Add(Me.CmdExit)
        Me.PnlMe.Controls.Add(Me.LbMe)
        Me.PnlMe.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlMe.Location = New System.Drawing.Point(0, 0)
        Me.PnlMe.Name = "PnlMe"
        Me.PnlMe.Size = New System.Drawing.Size(738, 40)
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
        Me.LbMe.Size = New System.Drawing.Size(60, 17)
        Me.LbMe.TabIndex = 157
        Me.LbMe.Text = "Calculate"
        Me.LbMe.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'K_CCTR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 15)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(738, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrpInfo)
        Me.Controls.Add(Me.PnlCmd)
        Me.Controls.Add(Me.PnlMe)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(18, 97)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "K_CCTR"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.PnlCmd.ResumeLayout(False)
        Me.Pnl_Result.ResumeLayout(False)
        Me.Pnl_Inp_2.ResumeLayout(False)
        Me.Pnl_Inp_2.PerformLayout()
        Me.Pnl_Inp_3.ResumeLayout(False)
        Me.Pnl_Inp_3.PerformLayout()
        Me.Pnl_Inp_4.ResumeLayout(False)
        Me.Pnl_Inp_4.PerformLayout()
        Me.GrpInfo.ResumeLayout(False)
        Me.PnlMe.ResumeLayout(False)
        Me.PnlMe.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdCalculate As System.Windows.Forms.Button
    Public WithEvents Pnl_Result As System.Windows.Forms.Panel
    Public WithEvents R_Unit As System.Windows.Forms.Label
    Public WithEvents R_Desc As System.Windows.Forms.Label
    Public WithEvents Result As System.Windows.Forms.Label
    Public WithEvents Pnl_Inp_2 As System.Windows.Forms.Panel
    Public WithEvents Txt_2 As System.Windows.Forms.TextBox
    Public WithEvents Unit_2 As System.Windows.Forms.Label
    Public WithEvents Des_2 As System.Windows.Forms.Label
    Public WithEvents Pnl_Inp_3 As System.Windows.Forms.Panel
    Public WithEvents Txt_3 As System.Windows.Forms.TextBox
    Public WithEvents Unit_3 As System.Windows.Forms.Label
    Public WithEvents Des_3 As System.Windows.Forms.Label
    Public WithEvents Pnl_Inp_4 As System.Windows.Forms.Panel
    Public WithEvents Txt_4 As System.Windows.Forms.TextBox
    Public WithEvents Unit_4 As System.Windows.Forms.Label
    Public WithEvents Des_4 As System.Windows.Forms.Label
    Public WithEvents Lbl_Error As System.Windows.Forms.Label
    Public WithEvents Lbl_Note As System.Windows.Forms.Label
    Public WithEvents GrpInfo As System.Windows.Forms.GroupBox
    Public WithEvents Lbl_Info_1 As System.Windows.Forms.Label
    Public WithEvents Lbl_Info_2 As System.Windows.Forms.Label
    Public WithEvents Lbl_Info_3 As System.Windows.Forms.Label
    Friend WithEvents OptPmaxTemp As System.Windows.Forms.RadioButton
    Friend WithEvents OptPmaxPi As System.Windows.Forms.RadioButton
    Friend WithEvents OptKmaxPi As System.Windows.Forms.RadioButton
    Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
    Friend WithEvents PnlMe As System.Windows.Forms.Panel
    Public WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents LbMe As System.Windows.Forms.Label

End Class
