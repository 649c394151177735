<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class K_NEXT
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Point is a structure, so this starts at (0, 0). New MouseButtons() is the enum's zero value,
    ''' MouseButtons.None.
    ''' </summary>
    Dim CurrentPosition As New Point()
    Dim MouseButton As New System.Windows.Forms.MouseButtons()

    'System Process Step 

    Dim ProcStep As Integer


    'result field color
    Const cR_inactive As Integer = 0
    Const cR_active As Integer = 1
    Const cR_next As Integer = 2
    Const cR_OK As Integer = 3
    Const cR_red As Integer = 4

    Const cNone As Integer = 0
    Const cOK As Integer = 1
    Dim doCalc As Boolean
    Dim doOK As Boolean
    Dim doBreak As Boolean
    Dim StateInSetup As Integer

    Dim IO_remote As Byte           'scanned remote
    Dim myRemote As Byte            'my programming bit (?)
    Dim new_remote As Byte          'new selection for remote

    'valve feedback
    Const cNA As Integer = 0
    Const cOpen As Integer = 1
    Const cClosed As Integer = 2
    Const cCheck As Integer = 3
    Const cStateOff As Integer = 4

    'initialization state
    Const iInit As Integer = 0
    Const iComm As Integer = 1
    Const iAuto As Integer = 2
    Const iTest As Integer = 3
    Const iData As Integer = 4
    Const iCali As Integer = 5

    'initialization steps
    Const iRinseSphere As Integer = 6
    Const iRinseValve As Integer = 7
    Const iSetup As Integer = 8
    Const iStart As Integer = 9


    'processing state
    Const iPrepMix As Integer = 12
    Const iPrep310 As Integer = 13
    Const iDisp310 As Integer = 15
    Const iExis As Integer = 16

    'ZA processing
    Const cProc As Integer = 0

    Const cPvVac As Integer = 1
    Const cPvAir As Integer = 2
    Const cPvGas As Integer = 3

    Const cPzEv As Integer = 4
    Const cPzMix As Integer = 5

    ''' <summary>
    ''' iCboNone is 0, so an Int16 that was never set reads as not connected to a parameter.
    ''' </summary>
    Const iCboNone As Int16 = 0      'enumerator: combobox not connected to parameter
    Const iCboChem As Int16 = 1
    Const iCboWire As Int16 = 2
    Const iCboPerm As Int16 = 3
    Const iCboCond As Int16 = 4

    ''' <summary>
    ''' The Byte fields accept the Integer constants above only because each value fits in 0 to 255.
    ''' </summary>
    Dim Pv_type As Byte
    Dim Pz_type As Byte

    Dim Pv_step As Byte
    Dim Pz_step As Byte

    Dim PvVacStep As Integer
    Dim PvAirStep As Integer
    Dim PvGasStep As Integer
    Dim PzEvStep As Integer
    Dim PzMixStep As Integer

    Dim PvVacOK As Boolean
    Dim PvAirOK As Boolean
    Dim PvGasOK As Boolean
    Dim PzEvOK As Boolean
    Dim PzMixOK As Boolean

    Dim autoVacOK As Boolean
    Dim autoAirOK As Boolean
    Dim autoGasOK As Boolean
    Dim autoEvOK As Boolean
    Dim autoMixOK As Boolean

    Dim usePvVac As Boolean
    Dim usePvAir As Boolean
    Dim usePvGas As Boolean
    Dim usePzEv As Boolean
    Dim usePzMix As Boolean

    ''' <summary>
    ''' Single keeps about seven significant digits, which limits how finely setpoint, difference
    ''' and hysteresis can be told apart.
    ''' </summary>
    Dim Pv_setpoint As Single   'ZA setpoint
    Dim Pv_diff As Single       'ZA difference (I)
    Dim Pv_hyst As Single       'ZA Hysteresis (M)
    Dim Pz_setpoint As Single   'ZA setpoint
    Dim Pz_diff As Single       'ZA difference (I)
    Dim Pz_hyst As Single       'ZA Hysteresis (M)

    Dim SetValve As Integer

    ''' <summary>
    ''' Long is 64 bits in VB.NET.
    ''' </summary>
    Dim ProcWait As Long    '... in step 150
    Dim VacWait As Long     '... in step 220
    Dim AirWait As Long     '... in 421
    Dim GasWait As Long     '... in 321
    Dim EvWait As Long      '... in 520
    Dim MixWait As Long     '... in 630

    ''' <summary>
    ''' These String fields start as Nothing, not as an empty string. The &amp; operator treats
    ''' Nothing as empty, but calling a member such as Length on one before it is assigned throws.
    ''' </summary>
    Dim ErrText As String
    Dim ErrCalc As String
    Dim ErrParam As String
    Dim BreakText As Integer
    Dim prev_psw As Integer
    ''' <summary>
    ''' Boolean fields default to False anyway. PnlFlowVisi and SerVisi are the only flags here that
    ''' start True.
    ''' </summary>
    Dim MsgOK As Boolean = False


    Dim FormLoaded As Boolean = False
    Dim PnlFlowVisi As Boolean = True
    Dim concVisi As Boolean = False
    Dim XParVisi As Boolean = False
    Dim SerVisi As Boolean = True
    Dim tvVisi As Boolean = False
    Dim IeVisi As Boolean = False


    'Count-Variables
    Dim ni, oi As Int16
    Dim cptr As Integer                 'measurement pointer
    Dim PacketNo As Integer             'No. of measurements in one data packet
    Dim PacketMax As Integer            'No. of measurements before data-export

    Dim LVA_sens As Single              'Sensor coeff
    Dim LVA_sens_api As Single          'Sensor coeff API
    Dim LVB_sens As Single              'Sensor coeff
    Dim LVB_sens_api As Single          'Sensor coeff API

    Dim txs As Long                     'start
    Dim txe As Long                     'end
    Dim tmax As Single                  'total time

    Dim FloodTimer As Boolean
    Dim tdiff As Double

    Dim Pss_start As Long               'start FACTOR Pss
    Dim Pss_final As Long               'final FACTOR Pss

    ''' <summary>
    ''' The value is held in milliseconds.
    ''' </summary>
    Dim tiSett_half As Long             'ready value in ms
    Dim tpSett_quarter As Long

    Dim Simex As Boolean
    Dim tv_adjusted As Boolean

    Dim LVA_FUN As Integer              'LPV function code
    Dim LVB_FUN As Integer              'LPZ function code

    Dim Cbogm3_visi As Boolean
    Dim Bu1_released As Boolean
    Dim OKwait As Integer

    ''' <summary>
    ''' Both Pd1 and Pd2 are Int16. A differential pressure outside -32768 to 32767 cannot be stored
    ''' here without overflow.
    ''' </summary>
    Dim Pd1, Pd2 As Int16               'differential pressure in plate
    Dim tz_ptr As Integer               'set start for Pz measurement to 0
    ''' <summary>
    ''' Both tvIgn1 and tvIgn2 are Integer.
    ''' </summary>
    Dim tvIgn1, tvIgn2 As Integer       'duration time for ignition

    Dim newVctrl As Single              'current adjusted control voltage
    Dim ReadyStatus As Integer          'status single steps

    Dim FsType As Int16                 'PnlCAG enabled
    Dim with_pump As Boolean
    Dim with_dust As Boolean
    Dim with_fuelgas As Boolean
    Dim with_inertgas As Boolean

    Dim useEXIS As Boolean
    Dim simEXIS As Boolean

    ''' <summary>
    ''' The opening and closing pressures pair with the minimum times below. tv_open applies with
    ''' pressure 0, and tv_closed applies with Pv well above Pv_closed.
    ''' </summary>
    Dim Pv_open As Single           'LVA pressure to open valve delivered by control system
    Dim tv_open As Long             'mimimum open time for LVA: with pressure 0 !!
    Dim Pv_closed As Single         'LVA pressure to close valve delivered by control system
    Dim tv_closed As Long           'mimimum closed time for LVA: with pressure Pv >> Pv_closed

    ''' <summary>
    ''' The WithEvents control fields are Nothing until InitializeComponent assigns them, so any
    ''' code that touches a control belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose still runs if disposing the component container
        ' throws. The container is released only when disposing is True, that is, from an explicit
        ' Dispose call rather than from finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
