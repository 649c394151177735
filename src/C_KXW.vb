Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports System
Imports System.Windows.Forms

Partial Friend Class C_KXW
  Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  Public ToolTip1 As System.Windows.Forms.ToolTip
  Public WithEvents Trigger As System.Windows.Forms.Label
  Friend WithEvents PnlMe As System.Windows.Forms.Panel
  Friend WithEvents PnlIO As System.Windows.Forms.Panel
  Friend WithEvents PnlK321 As System.Windows.Forms.Panel
  Friend WithEvents PnlK321_1 As System.Windows.Forms.Panel
  Friend WithEvents LbK321 As System.Windows.Forms.Label
  Friend WithEvents ImageList_Exit As System.Windows.Forms.ImageList
  Public WithEvents CmdExit As System.Windows.Forms.Button
  Public WithEvents Lb_serial As System.Windows.Forms.Label
  Public WithEvents Lb_setup As System.Windows.Forms.Label
  Public WithEvents TxtDate_setup As System.Windows.Forms.TextBox
  Public WithEvents TxtSerial As System.Windows.Forms.TextBox
  Public WithEvents TxtName_setup As System.Windows.Forms.TextBox
  Public WithEvents Lb_setup_by As System.Windows.Forms.Label
  Public WithEvents Lb_unit As System.Windows.Forms.Label
  Public WithEvents TxtUnit As System.Windows.Forms.TextBox
  Public WithEvents CmdNow As System.Windows.Forms.Button
  Public WithEvents Lb_cali As System.Windows.Forms.Label
  Public WithEvents TxtName_cali As System.Windows.Forms.TextBox
  Public WithEvents TxtDate_cali As System.Windows.Forms.TextBox
  Public WithEvents Lb_cali_by As System.Windows.Forms.Label
  Friend WithEvents PnlK321Cmds As System.Windows.Forms.Panel
  Friend WithEvents PnlParamCmds As System.Windows.Forms.Panel
  Friend WithEvents PnlParam As System.Windows.Forms.Panel
  Friend WithEvents PnlParam1 As System.Windows.Forms.Panel
  Friend WithEvents LbPara As System.Windows.Forms.Label
  Friend WithEvents LbKXW As System.Windows.Forms.Label
  Public WithEvents CmdReset As System.Windows.Forms.Button
  Public WithEvents CmdParamPrint As System.Windows.Forms.Button
  Public WithEvents CmdParamFileSave As System.Windows.Forms.Button
  Public WithEvents CmdParamfileOpen As System.Windows.Forms.Button
  Public WithEvents CmdLoadParam As System.Windows.Forms.Button
  Public WithEvents CmdWriteParam As System.Windows.Forms.Button
  Friend WithEvents Lbrev As System.Windows.Forms.Label
  Friend WithEvents Txt_nr As System.Windows.Forms.TextBox
  Friend WithEvents Lbnr As System.Windows.Forms.Label
  Public WithEvents CmdWritePcb As System.Windows.Forms.Button

  ''' <summary>
  ''' Shared across all instances, so it holds at most one default form for the whole process.
  ''' </summary>
  Private Shared m_vb6FormDefInstance As C_KXW
  Private Shared m_InitializingDefInstance As Boolean

  ' communicate coordinates to mouse up to get form movement
  Dim CurrentPosition As New Point
  Dim MouseButton As New MouseButtons

  ' ***************************************************************
  '   PRIVATE VARIABLES AND CONSTANTS
  ' ***************************************************************

  ' halt flag set to true to get out of main loop
  Private prev_psw As Integer
  Private exitmode As Boolean = False
  Private reset_request As Boolean = False
  Private K321_simulated As Boolean = False

  Private FormLoaded As Boolean = False
  Private TriggerBusy As Boolean = False

  Private ll As Integer, mm As Integer, mi As Integer
  Private Sstep As Integer, Tstep As Integer
  ''' <summary>
  ''' Byte limits the status to 0 through 255.
  ''' </summary>
  Private KXW_status As Byte

  ''' <summary>
  ''' Long is 64 bits in Visual Basic .NET, so these counters are wider than the Integer fields
  ''' above.
  ''' </summary>
  Private gate_time As Long, ctime As Long
  Private toggle As Integer

  Private param_loaded As Boolean = False
  Private write_pcb As Boolean = False
  Private write_K321 As Boolean = False
  Private write_param As Boolean = False

  ' ***************************************************************
  '   CONTROL SIGNALS and PARAMETER FIELDS
  ' ***************************************************************
  'bits in IO_valid byte:
  Private IO_valid As Integer
  ''' <summary>
  ''' These masks are tested against IO_valid; a value of 5 has the SES and ZG bits set, and 16
  ''' marks a faulty KXW.
  ''' </summary>
  Const bit_SESB As UInt16 = &H1  '1 on - valid SES signal
  Const bit_MZB As UInt16 = &H2  '2 on - valid MZ signal
  Const bit_ZGB As UInt16 = &H4  '4 on - valid ZG signal
  Const bit_WIREB As UInt16 = &H8  '8 on   - valid WIRE signal
  Const bit_SAFEB As UInt16 = &H10 '16 on -faulty KXW
  'Bits in Param_Control1 byte:
  Private Const bit_LED_FAIL As UInt16 = 1
  ''' <summary>
  ''' Each LED and relay has its own bit; a control value of 18 has the HVGN and SES bits set.
  ''' </summary>
  Private Const bit_LED_HVGN As UInt16 = 2
  Private Const bit_LED_HVYE As UInt16 = 4
  Private Const bit_LED_WIRE As UInt16 = 8
  Private Const bit_LED_SES As UInt16 = 16
  ''' <summary>
  ''' The value 32 has no constant, so that bit of the control field goes unnamed here.
  ''' </summary>
  Private Const bit_REL_SNC As UInt16 = 64
  Private Const bit_REL_CNO As UInt16 = 128
  ''' <summary>
  ''' GATE and ENA lie above 255, so the control field needs at least 16 bits to hold them.
  ''' </summary>
  Private Const bit_GATE As UInt16 = 256
  Private Const bit_ENA As UInt16 = 512
  ''' <summary>
  ''' bN is bit N of a port word, as used with BitisH, BitisL and SetBit.
  ''' </summary>
  Private Const b0 As UInt16 = &H1
  Private Const b1 As UInt16 = &H2
  Private Const b2 As UInt16 = &H4
  Private Const b3 As UInt16 = &H8
  Private Const b4 As UInt16 = &H10
  Private Const b6 As UInt16 = &H40
  Private Const b7 As UInt16 = &H80
  Private Const b8 As UInt16 = &H100
  Private Const b9 As UInt16 = &H200
  Private Const bit0 As UInt16 = b0
  Private Const bit1 As UInt16 = b1
  ''' <summary>
  ''' Type bits of a FUN code (And &amp;H7000).
  ''' </summary>
  Private Enum Special
    FloatingPoint = FUN_F
  End Enum

  '********************************************************************************************************
  ' Calibration VARIABLES both in K321 and this program

  Private caliState As Int32
  ''' <summary>
  ''' caliState holds one of these values at a time, so every state constant must stay distinct.
  ''' </summary>
  Private Const cIdle As Integer = 0
  Private Const cCharge As Integer = 20
  Private Const cValue As Integer = 30
  Private Const cCalibrate As Integer = 40
  Private Const cDefault As Integer = 50

  Private Const cReset As Integer = 60
  Private Const cSpark As Integer = 70
  ''' <summary>
  ''' The write, load and save states are set far apart from the step values 0 to 70.
  ''' </summary>
  Private Const cWrite_Setup As Integer = 800
  Private Const cWrite_Pcb As Integer = 900
  Private Const cLoad_Param As Integer = 1000
  Private Const cSave_Param As Integer = 4000

  Dim VMON As Single
  Dim VMON_sim As Single
  Dim VMON_ctrl As Single
  Dim VMON_new As Single
  Dim VMON_gain As Single
  ''' <summary>
  ''' Byte limits this value to 0 through 255.
  ''' </summary>
  Dim VMON_cali As Byte
  Dim VMON_raw As Integer

  Public Sub New()
    MyBase.New()
    ' Only the first qualifying instance becomes the default; later instances leave the shared
    ' field unchanged.
    If m_vb6FormDefInstance Is Nothing Then
      ' When the shared initializing flag is set, this instance becomes the default without the
      ' start-up form check.
      If m_InitializingDefInstance Then
        m_vb6FormDefInstance = Me
      Else
        ' Any failure of the entry point check is swallowed so that building the form never fails
        ' here.
        Try
          'For the start-up form, the first instance created is the default instance.
          If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
            m_vb6FormDefInstance = Me
          End If
        Catch
        End Try
      End If
    End If
    'This call is required by the Windows Form Designer.
    InitializeComponent()
  End Sub

  'Form overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
    ' The component list is disposed only on an explicit Dispose, not when called from the
    ' finalizer.
    If Disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    ' The base form is always disposed, whichever path was taken above.
    MyBase.Dispose(Disposing)
  End Sub

End Class
