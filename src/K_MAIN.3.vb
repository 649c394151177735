Option Strict Off
Option Explicit On
Partial Friend Class K_MAIN
#Region " Variables "
    Inherits System.Windows.Forms.Form
#End Region
#Region " [Form] Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(K_MAIN))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CmdOver = New System.Windows.Forms.Button
        Me.CmdPart = New System.Windows.Forms.Button
        Me.CmdNextCurve = New System.Windows.Forms.Button
        Me.CmdPreviousCurve = New System.Windows.Forms.Button
        Me.CmdEval_B = New System.Windows.Forms.Button
        Me.CmdEval_AB = New System.Windows.Forms.Button
        Me.CmdEval_M = New System.Windows.Forms.Button
        Me.CmdEval_A = New System.Windows.Forms.Button
        Me.CmdImport = New System.Windows.Forms.Button
        Me.Pic_unlocked = New System.Windows.Forms.PictureBox
        Me.Pic_locked = New System.Windows.Forms.PictureBox
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.CmdNew = New System.Windows.Forms.Button
        Me.CmdSave = New System.Windows.Forms.Button
        Me.CmdCopy = New System.Windows.Forms.Button
        Me.CmdOpen = New System.Windows.Forms.Button
        Me.CmdNext = New System.Windows.Forms.Button
        Me.CmdExport = New System.Windows.Forms.Button
        Me.CmdPrep = New System.Windows.Forms.Button
        Me.Timer_Main = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.PnlTable = New System.Windows.Forms.Panel
        Me.lbF12 = New System.Windows.Forms.Label
        Me.LbF11 = New System.Windows.Forms.Label
        Me.LbF10 = New System.Windows.Forms.Label
        Me.LbF9 = New System.Windows.Forms.Label
        Me.LbF8 = New System.Windows.Forms.Label
        Me.LbF7 = New System.Windows.Forms.Label
        Me.LbF6 = New System.Windows.Forms.Label
        Me.LbF5 = New System.Windows.Forms.Label
        Me.LbF4 = New System.Windows.Forms.Label
        Me.FgTable = New System.Windows.Forms.DataGridView
        Me.CfgCurve = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgCheck = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.CfgTest = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgSerie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgConc = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgPm = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgdPdt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgTv = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgTdi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgIE = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgXPar = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgTu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgPu = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgComment = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Lb_TestNo = New System.Windows.Forms.Label
        Me.FgEval = New System.Windows.Forms.DataGridView
        Me.CfgE0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgE1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgE2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgE3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgE4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlCmdCurve = New System.Windows.Forms.Panel
        Me.LblEval_A = New System.Windows.Forms.Label
        Me.LblEval_M = New System.Windows.Forms.Label
        Me.LblEval_AB = New System.Windows.Forms.Label
        Me.LblEval_B = New System.Windows.Forms.Label
        Me.LbXY_Cu = New System.Windows.Forms.Label
        Me.CuField = New System.Windows.Forms.PictureBox
        Me.GrField1 = New System.Windows.Forms.PictureBox
        Me.GrField0 = New System.Windows.Forms.PictureBox
        Me.ImageList_tab = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.FgProc = New System.Windows.Forms.DataGridView
        Me.CfgProc1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgTests1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgNo1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FgPmax = New System.Windows.Forms.DataGridView
        Me.CfgR0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgR9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LbFont = New System.Windows.Forms.Label
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.FgLOC = New System.Windows.Forms.DataGridView
        Me.CfgLOC0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLOC6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FgLEL = New System.Windows.Forms.DataGridView
        Me.CfgLEL0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgLEL6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColorDialog = New System.Windows.Forms.ColorDialog
        Me.FgdPdt = New System.Windows.Forms.DataGridView
        Me.CfgD0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgD9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FgKmax = New System.Windows.Forms.DataGridView
        Me.CfgK0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgK9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PicPrint = New System.Windows.Forms.PictureBox
        Me.PnlPmax = New System.Windows.Forms.Panel
        Me.PnldPdt = New System.Windows.Forms.Panel
        Me.PnlKmax = New System.Windows.Forms.Panel
        Me.PnlLEL = New System.Windows.Forms.Panel
        Me.PnlLOC = New System.Windows.Forms.Panel
        Me.PnlProc = New System.Windows.Forms.Panel
        Me.PnlProcFill = New System.Windows.Forms.Panel
        Me.PnlProcTop = New System.Windows.Forms.Panel
        Me.SbUser = New System.Windows.Forms.StatusStrip
        Me.Sbp_User = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Level = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Slave = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Comm = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_IOL = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Pv = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Pz = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_RTD = New System.Windows.Forms.ToolStripStatusLabel
        Me.Sbp_Release = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.MnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSep1 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuExit2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCalculate = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuInflParam = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPart = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuExtrapol = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuIO = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuPiezo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSystem = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSett = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuProc = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuCAN = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp_Quick = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp_Manual = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuHelp_Annex = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuInfo = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuSep5 = New System.Windows.Forms.ToolStripSeparator
        Me.MnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.MnuFlash = New System.Windows.Forms.ToolStripMenuItem
        Me.Cmd_Audit = New System.Windows.Forms.Button
        Me.Cmd_Graph = New System.Windows.Forms.Button
        Me.Cmd_Curve = New System.Windows.Forms.Button
        Me.Cmd_Table = New System.Windows.Forms.Button
        Me.Cmd_Info = New System.Windows.Forms.Button
        Me.PnlTabInfo = New System.Windows.Forms.Panel
        Me.PnlSI3 = New System.Windows.Forms.Panel
        Me.PnlCommenta = New System.Windows.Forms.Panel
        Me.PnlComment = New System.Windows.Forms.Panel
        Me.ProdText_comment = New System.Windows.Forms.TextBox
        Me.PnlSI4 = New System.Windows.Forms.Panel
        Me.PnlSI5 = New System.Windows.Forms.Panel
        Me.PnlSI2 = New System.Windows.Forms.Panel
        Me.PnlProduct0a = New System.Windows.Forms.Panel
        Me.PnlProduct0 = New System.Windows.Forms.Panel
        Me.PnlProdText_0 = New System.Windows.Forms.Panel
        Me.ProdText_0 = New System.Windows.Forms.TextBox
        Me.LbProduct = New System.Windows.Forms.Label
        Me.PnlProduct1a = New System.Windows.Forms.Panel
        Me.PnlProduct1 = New System.Windows.Forms.Panel
        Me.PnlProdText_1 = New System.Windows.Forms.Panel
        Me.ProdText_1 = New System.Windows.Forms.TextBox
        Me.PnlProdText_5 = New System.Windows.Forms.Panel
        Me.ProdText_5 = New System.Windows.Forms.TextBox
        Me.LbProd1 = New System.Windows.Forms.Label
        Me.LbProd2 = New System.Windows.Forms.Label
        Me.PnlProdText_3 = New System.Windows.Forms.Panel
        Me.ProdText_3 = New System.Windows.Forms.TextBox
        Me.LbProd5 = New System.Windows.Forms.Label
        Me.LbProd4 = New System.Windows.Forms.Label
        Me.PnlProdText_2 = New System.Windows.Forms.Panel
        Me.ProdText_2 = New System.Windows.Forms.TextBox
        Me.LbProd3 = New System.Windows.Forms.Label
        Me.PnlProdText_4 = New System.Windows.Forms.Panel
        Me.ProdText_4 = New System.Windows.Forms.TextBox
        Me.PnlTestedBya = New System.Windows.Forms.Panel
        Me.PnlTestedBy = New System.Windows.Forms.Panel
        Me.Lb_site = New System.Windows.Forms.Label
        Me.Lb_Imported = New System.Windows.Forms.Label
        Me.LbImported = New System.Windows.Forms.Label
        Me.PnlSite = New System.Windows.Forms.Panel
        Me.TxtSite = New System.Windows.Forms.TextBox
        Me.PnlPlant = New System.Windows.Forms.Panel
        Me.TxtPlant = New System.Windows.Forms.TextBox
        Me.Lb_plant = New System.Windows.Forms.Label
        Me.LbDate = New System.Windows.Forms.Label
        Me.LbCreated = New System.Windows.Forms.Label
        Me.Lb_CurrentFile = New System.Windows.Forms.Label
        Me.LbCurrentFile = New System.Windows.Forms.Label
        Me.Lb_apparatus = New System.Windows.Forms.Label
        Me.LbApparatus = New System.Windows.Forms.Label
        Me.PnlSI1 = New System.Windows.Forms.Panel
        Me.PnlCmd = New System.Windows.Forms.Panel
        Me.PnlRemote = New System.Windows.Forms.Panel
        Me.Bu1 = New System.Windows.Forms.Button
        Me.ImageList_Remote = New System.Windows.Forms.ImageList(Me.components)
        Me.Bu2 = New System.Windows.Forms.Button
        Me.Bu3 = New System.Windows.Forms.Button
        Me.PnlTopCmds = New System.Windows.Forms.Panel
        Me.Chk_windialog = New System.Windows.Forms.CheckBox
        Me.PnlTabCurve = New System.Windows.Forms.Panel
        Me.PnlSc1 = New System.Windows.Forms.Panel
        Me.PnlPrep = New System.Windows.Forms.Panel
        Me.Lb_date = New System.Windows.Forms.Label
        Me.FgPrep = New System.Windows.Forms.DataGridView
        Me.ColDes = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColSet = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColEff = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDev = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlEval = New System.Windows.Forms.Panel
        Me.Lb_comment = New System.Windows.Forms.Label
        Me.PnlSc2 = New System.Windows.Forms.Panel
        Me.Cmd_dPdt = New System.Windows.Forms.Button
        Me.PnlSc4 = New System.Windows.Forms.Panel
        Me.PnlSc3 = New System.Windows.Forms.Panel
        Me.PnlSc0 = New System.Windows.Forms.Panel
        Me.PnlTabGraph = New System.Windows.Forms.Panel
        Me.PnlSG2 = New System.Windows.Forms.Panel
        Me.PnlSG1 = New System.Windows.Forms.Panel
        Me.PnlSG0 = New System.Windows.Forms.Panel
        Me.PnlTabTable = New System.Windows.Forms.Panel
        Me.PnlST3 = New System.Windows.Forms.Panel
        Me.PnlST2 = New System.Windows.Forms.Panel
        Me.PnlST1 = New System.Windows.Forms.Panel
        Me.PnlTabAudit = New System.Windows.Forms.Panel
        Me.PnlSA5 = New System.Windows.Forms.Panel
        Me.FgAudit = New System.Windows.Forms.DataGridView
        Me.CfgAudit_0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgAudit_1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgAudit_2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgAudit_3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgAudit_4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgAudit_5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlSA4 = New System.Windows.Forms.Panel
        Me.PnlSA2 = New System.Windows.Forms.Panel
        Me.FgUsers = New System.Windows.Forms.DataGridView
        Me.CfgU0 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgU1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CfgU2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PnlSA3 = New System.Windows.Forms.Panel
        Me.PnlSA1 = New System.Windows.Forms.Panel
        Me.PnlBottomResults = New System.Windows.Forms.Panel
        Me.PnlResTop = New System.Windows.Forms.Panel
        Me.PnlR1 = New System.Windows.Forms.Panel
        Me.PnlR2 = New System.Windows.Forms.Panel
        Me.PnlR0 = New System.Windows.Forms.Panel
        Me.PicBelnonor = New System.Windows.Forms.PictureBox
        Me.PnlTabs = New System.Windows.Forms.Panel
        Me.PrintDialog = New System.Windows.Forms.PrintDialog
        Me.myPrinter = New System.Drawing.Printing.PrintDocument
        CType(Me.Pic_unlocked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_locked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTable.SuspendLayout()
        CType(Me.FgTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgEval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlCmdCurve.SuspendLayout()
        CType(Me.CuField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrField1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrField0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgProc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgPmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgLOC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgLEL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgdPdt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FgKmax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPmax.SuspendLayout()
        Me.PnldPdt.SuspendLayout()
        Me.PnlKmax.SuspendLayout()
        Me.PnlLEL.SuspendLayout()
        Me.PnlLOC.SuspendLayout()
        Me.PnlProc.SuspendLayout()
        Me.PnlProcFill.SuspendLayout()
        Me.SbUser.SuspendLayout()
        Me.MainMenu.SuspendLayout()
        Me.PnlTabInfo.SuspendLayout()
        Me.PnlSI3.SuspendLayout()
        Me.PnlCommenta.SuspendLayout()
        Me.PnlComment.SuspendLayout()
        Me.PnlSI2.SuspendLayout()
        Me.PnlProduct0a.SuspendLayout()
        Me.PnlProduct0.SuspendLayout()
        Me.PnlProdText_0.SuspendLayout()
        Me.PnlProduct1a.SuspendLayout()
        Me.PnlProduct1.SuspendLayout()
        Me.PnlProdText_1.SuspendLayout()
        Me.PnlProdText_5.SuspendLayout()
        Me.PnlProdText_3.SuspendLayout()
        Me.PnlProdText_2.SuspendLayout()
        Me.PnlProdText_4.SuspendLayout()
        Me.PnlTestedBya.SuspendLayout()
        Me.PnlTestedBy.SuspendLayout()
        Me.PnlSite.SuspendLayout()
        Me.PnlPlant.SuspendLayout()
        Me.PnlCmd.SuspendLayout()
        Me.PnlRemote.SuspendLayout()
        Me.PnlTopCmds.SuspendLayout()
        Me.PnlTabCurve.SuspendLayout()
        Me.PnlSc1.SuspendLayout()
        Me.PnlPrep.SuspendLayout()
        CType(Me.FgPrep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlEval.SuspendLayout()
        Me.PnlSc2.SuspendLayout()
        Me.PnlTabGraph.SuspendLayout()
        Me.PnlSG2.SuspendLayout()
        Me.PnlSG1.SuspendLayout()
        Me.PnlTabTable.SuspendLayout()
        Me.PnlST3.SuspendLayout()
        Me.PnlTabAudit.SuspendLayout()
        Me.PnlSA5.SuspendLayout()
        CType(Me.FgAudit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlSA2.SuspendLayout()
        CType(Me.FgUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBottomResults.SuspendLayout()
        CType(Me.PicBelnonor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTabs.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdOver
        '
        Me.CmdOver.BackColor = System.Drawing.SystemColors.Control
        Me.CmdOver.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOver.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOver.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOver.Image = CType(resources.GetObject("CmdOver.Image"), System.Drawing.Image)
        Me.CmdOver.Location = New System.Drawing.Point(8, 9)
        Me.CmdOver.Name = "CmdOver"
        Me.CmdOver.Size = New System.Drawing.Size(42, 42)
        Me.CmdOver.TabIndex = 58
        Me.CmdOver.TabStop = False
        Me.CmdOver.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOver, " show overview ")
        Me.CmdOver.UseVisualStyleBackColor = False
        Me.CmdOver.Visible = False
        '
        'CmdPart
        '
        Me.CmdPart.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPart.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPart.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdPart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPart.Image = CType(resources.GetObject("CmdPart.Image"), System.Drawing.Image)
        Me.CmdPart.Location = New System.Drawing.Point(8, 9)
        Me.CmdPart.Name = "CmdPart"
        Me.CmdPart.Size = New System.Drawing.Size(42, 42)
        Me.CmdPart.TabIndex = 59
        Me.CmdPart.TabStop = False
        Me.CmdPart.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdPart, " show partview ")
        Me.CmdPart.UseVisualStyleBackColor = False
        '
        'CmdNextCurve
        '
        Me.CmdNextCurve.BackColor = System.Drawing.SystemColors.Control
        Me.CmdNextCurve.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNextCurve.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdNextCurve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNextCurve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNextCurve.Image = CType(resources.GetObject("CmdNextCurve.Image"), System.Drawing.Image)
        Me.CmdNextCurve.Location = New System.Drawing.Point(308, 9)
        Me.CmdNextCurve.Name = "CmdNextCurve"
        Me.CmdNextCurve.Size = New System.Drawing.Size(42, 42)
        Me.CmdNextCurve.TabIndex = 166
        Me.CmdNextCurve.TabStop = False
        Me.CmdNextCurve.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdNextCurve, " next   (page down) ")
        Me.CmdNextCurve.UseVisualStyleBackColor = False
        '
        'CmdPreviousCurve
        '
        Me.CmdPreviousCurve.BackColor = System.Drawing.SystemColors.Control
        Me.CmdPreviousCurve.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPreviousCurve.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdPreviousCurve.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPreviousCurve.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPreviousCurve.Image = CType(resources.GetObject("CmdPreviousCurve.Image"), System.Drawing.Image)
        Me.CmdPreviousCurve.Location = New System.Drawing.Point(264, 9)
        Me.CmdPreviousCurve.Name = "CmdPreviousCurve"
        Me.CmdPreviousCurve.Size = New System.Drawing.Size(42, 42)
        Me.CmdPreviousCurve.TabIndex = 165
        Me.CmdPreviousCurve.TabStop = False
        Me.CmdPreviousCurve.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdPreviousCurve, " previous   (page up) ")
        Me.CmdPreviousCurve.UseVisualStyleBackColor = False
        '
        'CmdEval_B
        '
        Me.CmdEval_B.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEval_B.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEval_B.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdEval_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEval_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEval_B.ForeColor = System.Drawing.Color.Blue
        Me.CmdEval_B.Image = CType(resources.GetObject("CmdEval_B.Image"), System.Drawing.Image)
        Me.CmdEval_B.Location = New System.Drawing.Point(117, 9)
        Me.CmdEval_B.Name = "CmdEval_B"
        Me.CmdEval_B.Size = New System.Drawing.Size(42, 42)
        Me.CmdEval_B.TabIndex = 168
        Me.CmdEval_B.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmdEval_B, " evaluate channel B only ")
        Me.CmdEval_B.UseVisualStyleBackColor = False
        '
        'CmdEval_AB
        '
        Me.CmdEval_AB.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEval_AB.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEval_AB.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdEval_AB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEval_AB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEval_AB.ForeColor = System.Drawing.Color.Green
        Me.CmdEval_AB.Image = CType(resources.GetObject("CmdEval_AB.Image"), System.Drawing.Image)
        Me.CmdEval_AB.Location = New System.Drawing.Point(160, 9)
        Me.CmdEval_AB.Name = "CmdEval_AB"
        Me.CmdEval_AB.Size = New System.Drawing.Size(42, 42)
        Me.CmdEval_AB.TabIndex = 169
        Me.CmdEval_AB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmdEval_AB, " evaluate both channels ")
        Me.CmdEval_AB.UseVisualStyleBackColor = False
        '
        'CmdEval_M
        '
        Me.CmdEval_M.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEval_M.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEval_M.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdEval_M.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEval_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEval_M.ForeColor = System.Drawing.Color.Gray
        Me.CmdEval_M.Image = CType(resources.GetObject("CmdEval_M.Image"), System.Drawing.Image)
        Me.CmdEval_M.Location = New System.Drawing.Point(203, 9)
        Me.CmdEval_M.Name = "CmdEval_M"
        Me.CmdEval_M.Size = New System.Drawing.Size(42, 42)
        Me.CmdEval_M.TabIndex = 170
        Me.CmdEval_M.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmdEval_M, " manual evaluation ")
        Me.CmdEval_M.UseVisualStyleBackColor = False
        '
        'CmdEval_A
        '
        Me.CmdEval_A.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEval_A.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEval_A.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdEval_A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEval_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEval_A.ForeColor = System.Drawing.Color.Red
        Me.CmdEval_A.Image = CType(resources.GetObject("CmdEval_A.Image"), System.Drawing.Image)
        Me.CmdEval_A.Location = New System.Drawing.Point(74, 9)
        Me.CmdEval_A.Name = "CmdEval_A"
        Me.CmdEval_A.Size = New System.Drawing.Size(42, 42)
        Me.CmdEval_A.TabIndex = 171
        Me.CmdEval_A.TabStop = False
        Me.ToolTip1.SetToolTip(Me.CmdEval_A, " evaluate channel A only ")
        Me.CmdEval_A.UseVisualStyleBackColor = False
        '
        'CmdImport
        '
        Me.CmdImport.BackColor = System.Drawing.Color.Transparent
        Me.CmdImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdImport.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.CmdImport.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdImport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdImport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdImport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdImport.Image = CType(resources.GetObject("CmdImport.Image"), System.Drawing.Image)
        Me.CmdImport.Location = New System.Drawing.Point(450, 92)
        Me.CmdImport.Margin = New System.Windows.Forms.Padding(2)
        Me.CmdImport.Name = "CmdImport"
        Me.CmdImport.Size = New System.Drawing.Size(60, 42)
        Me.CmdImport.TabIndex = 173
        Me.CmdImport.TabStop = False
        Me.CmdImport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdImport, " import data into a new TELTEFEN8-file ")
        Me.CmdImport.UseVisualStyleBackColor = False
        Me.CmdImport.Visible = False
        '
        'Pic_unlocked
        '
        Me.Pic_unlocked.Image = CType(resources.GetObject("Pic_unlocked.Image"), System.Drawing.Image)
        Me.Pic_unlocked.Location = New System.Drawing.Point(370, 92)
        Me.Pic_unlocked.Name = "Pic_unlocked"
        Me.Pic_unlocked.Size = New System.Drawing.Size(33, 42)
        Me.Pic_unlocked.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_unlocked.TabIndex = 23
        Me.Pic_unlocked.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic_unlocked, " unlocked ")
        Me.Pic_unlocked.Visible = False
        '
        'Pic_locked
        '
        Me.Pic_locked.Image = CType(resources.GetObject("Pic_locked.Image"), System.Drawing.Image)
        Me.Pic_locked.Location = New System.Drawing.Point(370, 92)
        Me.Pic_locked.Name = "Pic_locked"
        Me.Pic_locked.Size = New System.Drawing.Size(33, 42)
        Me.Pic_locked.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Pic_locked.TabIndex = 24
        Me.Pic_locked.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Pic_locked, " locked ")
        Me.Pic_locked.Visible = False
        '
        'CmdPrint
        '
        Me.CmdPrint.BackColor = System.Drawing.Color.Transparent
        Me.CmdPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPrint.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdPrint.Image = CType(resources.GetObject("CmdPrint.Image"), System.Drawing.Image)
        Me.CmdPrint.Location = New System.Drawing.Point(13, 257)
        Me.CmdPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(42, 42)
        Me.CmdPrint.TabIndex = 2
        Me.CmdPrint.TabStop = False
        Me.CmdPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdPrint, " report ")
        Me.CmdPrint.UseVisualStyleBackColor = False
        '
        'CmdNew
        '
        Me.CmdNew.BackColor = System.Drawing.Color.Transparent
        Me.CmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNew.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdNew.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNew.Image = CType(resources.GetObject("CmdNew.Image"), System.Drawing.Image)
        Me.CmdNew.Location = New System.Drawing.Point(13, 107)
        Me.CmdNew.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(42, 42)
        Me.CmdNew.TabIndex = 134
        Me.CmdNew.TabStop = False
        Me.CmdNew.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdNew, " new file ")
        Me.CmdNew.UseVisualStyleBackColor = False
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = System.Drawing.Color.Transparent
        Me.CmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSave.Image = CType(resources.GetObject("CmdSave.Image"), System.Drawing.Image)
        Me.CmdSave.Location = New System.Drawing.Point(13, 157)
        Me.CmdSave.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(42, 42)
        Me.CmdSave.TabIndex = 159
        Me.CmdSave.TabStop = False
        Me.CmdSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdSave, " save file as ... ")
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdCopy
        '
        Me.CmdCopy.BackColor = System.Drawing.Color.Transparent
        Me.CmdCopy.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdCopy.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdCopy.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdCopy.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCopy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdCopy.Image = CType(resources.GetObject("CmdCopy.Image"), System.Drawing.Image)
        Me.CmdCopy.Location = New System.Drawing.Point(13, 57)
        Me.CmdCopy.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdCopy.Name = "CmdCopy"
        Me.CmdCopy.Size = New System.Drawing.Size(42, 42)
        Me.CmdCopy.TabIndex = 138
        Me.CmdCopy.TabStop = False
        Me.CmdCopy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdCopy, " copy - files ")
        Me.CmdCopy.UseVisualStyleBackColor = False
        '
        'CmdOpen
        '
        Me.CmdOpen.BackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdOpen.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdOpen.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdOpen.Image = CType(resources.GetObject("CmdOpen.Image"), System.Drawing.Image)
        Me.CmdOpen.Location = New System.Drawing.Point(13, 7)
        Me.CmdOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdOpen.Name = "CmdOpen"
        Me.CmdOpen.Size = New System.Drawing.Size(42, 42)
        Me.CmdOpen.TabIndex = 142
        Me.CmdOpen.TabStop = False
        Me.CmdOpen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdOpen, " open file  ")
        Me.CmdOpen.UseVisualStyleBackColor = False
        '
        'CmdNext
        '
        Me.CmdNext.BackColor = System.Drawing.Color.Transparent
        Me.CmdNext.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdNext.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdNext.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdNext.Image = CType(resources.GetObject("CmdNext.Image"), System.Drawing.Image)
        Me.CmdNext.Location = New System.Drawing.Point(13, 520)
        Me.CmdNext.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdNext.Name = "CmdNext"
        Me.CmdNext.Size = New System.Drawing.Size(42, 103)
        Me.CmdNext.TabIndex = 140
        Me.CmdNext.TabStop = False
        Me.CmdNext.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdNext, " next test  ")
        Me.CmdNext.UseVisualStyleBackColor = False
        Me.CmdNext.Visible = False
        '
        'CmdExport
        '
        Me.CmdExport.BackColor = System.Drawing.Color.Transparent
        Me.CmdExport.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdExport.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdExport.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdExport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdExport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdExport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdExport.Image = CType(resources.GetObject("CmdExport.Image"), System.Drawing.Image)
        Me.CmdExport.Location = New System.Drawing.Point(13, 207)
        Me.CmdExport.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdExport.Name = "CmdExport"
        Me.CmdExport.Size = New System.Drawing.Size(42, 42)
        Me.CmdExport.TabIndex = 160
        Me.CmdExport.TabStop = False
        Me.CmdExport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CmdExport, " export")
        Me.CmdExport.UseVisualStyleBackColor = False
        '
        'CmdPrep
        '
        Me.CmdPrep.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.CmdPrep.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdPrep.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.CmdPrep.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.CmdPrep.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.CmdPrep.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.CmdPrep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdPrep.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrep.ForeColor = System.Drawing.Color.Black
        Me.CmdPrep.Image = CType(resources.GetObject("CmdPrep.Image"), System.Drawing.Image)
        Me.CmdPrep.Location = New System.Drawing.Point(308, 10)
        Me.CmdPrep.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdPrep.Name = "CmdPrep"
        Me.CmdPrep.Size = New System.Drawing.Size(42, 24)
        Me.CmdPrep.TabIndex = 235
        Me.CmdPrep.TabStop = False
        Me.CmdPrep.UseVisualStyleBackColor = False
        '
        'Timer_Main
        '
        Me.Timer_Main.Interval = 10
        '
        'PnlTable
        '
        Me.PnlTable.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.PnlTable.Controls.Add(Me.lbF12)
        Me.PnlTable.Controls.Add(Me.LbF11)
        Me.PnlTable.Controls.Add(Me.LbF10)
        Me.PnlTable.Controls.Add(Me.LbF9)
        Me.PnlTable.Controls.Add(Me.LbF8)
        Me.PnlTable.Controls.Add(Me.LbF7)
        Me.PnlTable.Controls.Add(Me.LbF6)
        Me.PnlTable.Controls.Add(Me.LbF5)
        Me.PnlTable.Controls.Add(Me.LbF4)
        Me.PnlTable.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlTable.Location = New System.Drawing.Point(1, 381)
        Me.PnlTable.Name = "PnlTable"
        Me.PnlTable.Size = New System.Drawing.Size(1066, 23)
        Me.PnlTable.TabIndex = 134
        '
        'lbF12
        '
        Me.lbF12.BackColor = System.Drawing.Color.Transparent
        Me.lbF12.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbF12.Location = New System.Drawing.Point(716, 1)
        Me.lbF12.Name = "lbF12"
        Me.lbF12.Size = New System.Drawing.Size(61, 16)
        Me.lbF12.TabIndex = 26
        Me.lbF12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF11
        '
        Me.LbF11.BackColor = System.Drawing.Color.Transparent
        Me.LbF11.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF11.Location = New System.Drawing.Point(655, 1)
        Me.LbF11.Name = "LbF11"
        Me.LbF11.Size = New System.Drawing.Size(61, 16)
        Me.LbF11.TabIndex = 25
        Me.LbF11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF10
        '
        Me.LbF10.BackColor = System.Drawing.Color.Transparent
        Me.LbF10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF10.Location = New System.Drawing.Point(594, 1)
        Me.LbF10.Name = "LbF10"
        Me.LbF10.Size = New System.Drawing.Size(61, 16)
        Me.LbF10.TabIndex = 24
        Me.LbF10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF9
        '
        Me.LbF9.BackColor = System.Drawing.Color.Transparent
        Me.LbF9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF9.Location = New System.Drawing.Point(527, 1)
        Me.LbF9.Name = "LbF9"
        Me.LbF9.Size = New System.Drawing.Size(61, 16)
        Me.LbF9.TabIndex = 23
        Me.LbF9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF8
        '
        Me.LbF8.BackColor = System.Drawing.Color.Transparent
        Me.LbF8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF8.Location = New System.Drawing.Point(460, 1)
        Me.LbF8.Name = "LbF8"
        Me.LbF8.Size = New System.Drawing.Size(61, 16)
        Me.LbF8.TabIndex = 22
        Me.LbF8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF7
        '
        Me.LbF7.BackColor = System.Drawing.Color.Transparent
        Me.LbF7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF7.Location = New System.Drawing.Point(393, 1)
        Me.LbF7.Name = "LbF7"
        Me.LbF7.Size = New System.Drawing.Size(61, 16)
        Me.LbF7.TabIndex = 21
        Me.LbF7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF6
        '
        Me.LbF6.BackColor = System.Drawing.Color.Transparent
        Me.LbF6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF6.Location = New System.Drawing.Point(326, 1)
        Me.LbF6.Name = "LbF6"
        Me.LbF6.Size = New System.Drawing.Size(61, 16)
        Me.LbF6.TabIndex = 20
        Me.LbF6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF5
        '
        Me.LbF5.BackColor = System.Drawing.Color.Transparent
        Me.LbF5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF5.Location = New System.Drawing.Point(259, 1)
        Me.LbF5.Name = "LbF5"
        Me.LbF5.Size = New System.Drawing.Size(61, 16)
        Me.LbF5.TabIndex = 19
        Me.LbF5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LbF4
        '
        Me.LbF4.BackColor = System.Drawing.Color.Transparent
        Me.LbF4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbF4.Location = New System.Drawing.Point(192, 1)
        Me.LbF4.Name = "LbF4"
        Me.LbF4.Size = New System.Drawing.Size(61, 16)
        Me.LbF4.TabIndex = 18
        Me.LbF4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FgTable
        '
        Me.FgTable.AllowUserToAddRows = False
        Me.FgTable.AllowUserToDeleteRows = False
        Me.FgTable.AllowUserToResizeColumns = False
        Me.FgTable.AllowUserToResizeRows = False
        Me.FgTable.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgTable.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.FgTable.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.FgTable.ColumnHeadersHeight = 26
        Me.FgTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.FgTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CfgCurve, Me.CfgCheck, Me.CfgTest, Me.CfgSerie, Me.CfgConc, Me.CfgPm, Me.CfgdPdt, Me.CfgTv, Me.CfgTdi, Me.CfgIE, Me.CfgXPar, Me.CfgTu, Me.CfgPu, Me.CfgComment})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.FgTable.DefaultCellStyle = DataGridViewCellStyle4
        Me.FgTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FgTable.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.FgTable.EnableHeadersVisualStyles = False
        Me.FgTable.GridColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.FgTable.Location = New System.Drawing.Point(1, 1)
        Me.FgTable.MultiSelect = False
        Me.FgTable.Name = "FgTable"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(235, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.FgTable.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.FgTable.RowHeadersVisible = False
        Me.FgTable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.FgTable.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.FgTable.RowTemplate.Height = 20
        Me.FgTable.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.FgTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.FgTable.ShowCellErrors = False
        Me.FgTable.ShowCellToolTips = False
        Me.FgTable.ShowEditingIcon = False
        Me.FgTable.ShowRowErrors = False
        Me.FgTable.Size = New System.Drawing.Size(1066, 380)
        Me.FgTable.TabIndex = 133
        Me.FgTable.Visible = False
        '
        'CfgCurve
        '
        Me.CfgCurve.Frozen = True
        Me.CfgCurve.HeaderText = "curve"
        Me.CfgCurve.Name = "CfgCurve"
        Me.CfgCurve.ReadOnly = True
        Me.CfgCurve.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgCurve.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgCurve.Width = 40
        '
        'CfgCheck
        '
        Me.CfgCheck.Frozen = True
        Me.CfgCheck.HeaderText = "ok"
        Me.CfgCheck.Name = "CfgCheck"
        Me.CfgCheck.ReadOnly = True
        Me.CfgCheck.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgCheck.Width = 40
        '
        'CfgTest
        '
        Me.CfgTest.Frozen = True
        Me.CfgTest.HeaderText = "test  "
        Me.CfgTest.Name = "CfgTest"
        Me.CfgTest.ReadOnly = True
        Me.CfgTest.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgTest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgTest.Width = 52
        '
        'CfgSerie
        '
        Me.CfgSerie.Frozen = True
        Me.CfgSerie.HeaderText = "series  "
        Me.CfgSerie.Name = "CfgSerie"
        Me.CfgSerie.ReadOnly = True
        Me.CfgSerie.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgSerie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgSerie.Width = 52
        '
        'CfgConc
        '
        Me.CfgConc.Frozen = True
        Me.CfgConc.HeaderText = "conc.  "
        Me.CfgConc.Name = "CfgConc"
        Me.CfgConc.ReadOnly = True
        Me.CfgConc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgConc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgConc.Width = 67
        '
        'CfgPm
        '
        Me.CfgPm.Frozen = True
        Me.CfgPm.HeaderText = "Pm  "
        Me.CfgPm.Name = "CfgPm"
        Me.CfgPm.ReadOnly = True
        Me.CfgPm.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgPm.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgPm.Width = 67
        '
        'CfgdPdt
        '
        Me.CfgdPdt.Frozen = True
        Me.CfgdPdt.HeaderText = "dP/dt  "
        Me.CfgdPdt.Name = "CfgdPdt"
        Me.CfgdPdt.ReadOnly = True
        Me.CfgdPdt.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgdPdt.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgdPdt.Width = 67
        '
        'CfgTv
        '
        Me.CfgTv.Frozen = True
        Me.CfgTv.HeaderText = "tv  "
        Me.CfgTv.Name = "CfgTv"
        Me.CfgTv.ReadOnly = True
        Me.CfgTv.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgTv.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgTv.Width = 67
        '
        'CfgTdi
        '
        Me.CfgTdi.Frozen = True
        Me.CfgTdi.HeaderText = "tdi"
        Me.CfgTdi.Name = "CfgTdi"
        Me.CfgTdi.ReadOnly = True
        Me.CfgTdi.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgTdi.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgTdi.Width = 67
        '
        'CfgIE
        '
        Me.CfgIE.Frozen = True
        Me.CfgIE.HeaderText = "IE  "
        Me.CfgIE.Name = "CfgIE"
        Me.CfgIE.ReadOnly = True
        Me.CfgIE.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgIE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgIE.Width = 67
        '
        'CfgXPar
        '
        Me.CfgXPar.Frozen = True
        Me.CfgXPar.HeaderText = ""
        Me.CfgXPar.Name = "CfgXPar"
        Me.CfgXPar.ReadOnly = True
        Me.CfgXPar.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgXPar.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgXPar.Width = 67
        '
        'CfgTu
        '
        Me.CfgTu.Frozen = True
        Me.CfgTu.HeaderText = ""
        Me.CfgTu.Name = "CfgTu"
        Me.CfgTu.ReadOnly = True
        Me.CfgTu.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CfgTu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CfgTu.Width = 67
        '
        'CfgPu
        '
        Me.CfgPu.Frozen = True
        Me.CfgPu.HeaderText = ""
        Me.CfgPu.Name = "CfgPu"
        Me.CfgPu.ReadOnly = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
