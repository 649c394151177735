' Declares the main form's controls and the private state it keeps between events: password level,
' timing values, the position and text of a cell being edited, per-button codes and remote-control
' values. Option Strict Off lets implicit narrowing conversions and late binding compile in this
' part.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class K_MAIN
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public OpenFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' WithEvents lets handlers bind to this button's events through Handles clauses.
    ''' </summary>
    Friend WithEvents Bu1 As System.Windows.Forms.Button
    Friend WithEvents ImageList_Remote As System.Windows.Forms.ImageList
    Friend WithEvents Lb_date As System.Windows.Forms.Label
    Friend WithEvents MnuHelp_Quick As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Chk_windialog As System.Windows.Forms.CheckBox
    Friend WithEvents MnuFlash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuPart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuExtrapol As System.Windows.Forms.ToolStripMenuItem
	
    '*** current password level
    Private prev_psw As Integer
    Private StartDelay As Long


    '*** edition cell parameters
    Private Edit_Txt As String
    Private Edit_Tno As Integer
    Private Edit_Col As Integer
    Private Edit_Row As Integer

    '*** 0.22 form initialized?

    '*** 0.41 procedure loaded at default conditions?

    Private sensA As Single
    Private sensB As Single

    '*** IOL
    Private IOL_time As Long

    '*** inputs/outputs
    Private Const cInactive As Integer = 0 '*** disabled
    ''' <summary>
    ''' cOn and cPushed are the only state values above cOff.
    ''' </summary>
    Private Const cOff As Integer = 1
    Private Const cOn As Integer = 2
    Private Const cPushed As Integer = 3


    ''' <summary>
    ''' These codes are consecutive from 0, and iUNDEF holds the highest value, 4.
    ''' </summary>
    Private Const iNNN As Integer = 0
    Private Const iVAC As Integer = 1
    Private Const iAIRC As Integer = 2
    Private Const iCLEAN As Integer = 3
    Private Const iUNDEF As Integer = 4

    '*** IO Labels
    Private Bu1Valve As Integer '*** valve
    Private Bu2Valve As Integer '   AIR/VAC switch
    Private Bu3Valve As Integer '   CLEAN switch
    ''' <summary>
    ''' The Bu fields form matching sets, with one valve, one pressing condition and one R value for
    ''' each of three buttons.
    ''' </summary>
    Private Bu1PC As Integer '*** pressing condition
    Private Bu2PC As Integer
    Private Bu3PC As Integer
    Private Bu1R As Integer
    Private Bu2R As Integer
    Private Bu3R As Integer

    Private RemoteCtrl As Integer
    Private prevRemote As Integer
    Private NewStateOut As Integer
    Private AV_on_flag As Boolean
    Private AV_on_time As Long


End Class
