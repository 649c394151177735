' Declares part of a Windows Forms dialog: a button, a data grid and a combo box, a shared default
' instance that the constructor can set once, and private working fields and constants. Most
' fields are scratch copies of user, vessel, nozzle, igniter, altitude and sensor values. Dispose
' releases the designer's component container before the base form.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports Microsoft.Win32

Partial Friend Class K_SETT
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Public WithEvents CmdOK As System.Windows.Forms.Button
    Friend WithEvents FgUser As System.Windows.Forms.DataGridView
    Public WithEvents CboSelect As System.Windows.Forms.ComboBox

    Private Shared m_vb6FormDefInstance As K_SETT
    Private Shared m_InitializingDefInstance As Boolean

    Dim CurrentPosition As New Point
    Dim MouseButton As MouseButtons = MouseButtons.None
    Dim prev_psw As Integer
    Dim FormLoaded As Boolean = False
    Dim exit_check As Boolean = True
    Dim cbo_row As Integer
    Dim step_by_step As Boolean = False
    Dim CAN_cnt As Integer
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 21 entries, 0 to 20.
    ''' </summary>
    Dim cboDevice_ID(20) As Integer

    ''' <summary>
    ''' Ten distinct consecutive codes, 0 through 9.
    ''' </summary>
    Const cNone As Integer = 0
    Const cSetup1 As Integer = 1
    Const cSetup2 As Integer = 2
    Const cSetup3 As Integer = 3
    Const cSetup4 As Integer = 4
    Const cSetup5 As Integer = 5
    Const cSetup6 As Integer = 6
    Const cDriver As Integer = 7
    Const cCAN As Integer = 8
    Const cUsers As Integer = 9

    Dim myTab As Integer
    Dim AdmLogin As Integer

    Dim tmpSignature As String
    Dim tmpUsername As String
    Dim tmpPassword As String
    Dim tmpRepeated As String
    Dim tmpStatus As Integer
    Dim tmpSite As String
    Dim tmpPlant As String

    Dim tmpEmail As String

    Dim tmpManu As Integer
    Dim tmpMaster As Boolean
    Dim tmpAdvSettings As Boolean
    Dim tmpAutoLogin As Boolean
    Dim tmpTELTEFEN As Integer
    Dim tmpDevice_ID As Integer
    Dim tmpSimulated As Boolean
    ''' <summary>
    ''' Bounds 8 and 32 give a 9 by 33 grid of flags.
    ''' </summary>
    Dim tmpAR(8, 32) As Boolean
    Dim tmpUser(9) As UserStruct
    Dim tmpsIdty As String
    Dim FormatWIN3(30) As String
    Dim tmpNozzle As String
    Dim tmpVessel_sn As String

    Dim tmpIgniters As String

    Dim tmpVessel_serial As Integer
    Dim tmpVessel_unit As Integer
    Dim tmpVessel_type As Integer
    Dim tmpNozzle_type As Integer
    Dim tmpIgniters_type As Integer

    Dim tmpAltitude_type As Integer
    Dim tmpAltitude As Single
    Dim tmpSensorA_type As Integer
    Dim tmpSensitivity_A As Single
    Dim tmpSensorB_type As Integer
    Dim tmpSensitivity_B As Single
    Dim tmpRTD As Boolean

    Dim tmpPnType As Integer

    ''' <summary>
    ''' Equals the upper bound of tmpUser, so a loop from 0 to user_rows visits all 10 entries.
    ''' </summary>
    Const user_rows As Integer = 9
    Const access_rows As Integer = 6

    Public Sub New()
        MyBase.New()
        ' Only the first qualifying instance becomes the default; later ones leave it unchanged.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing for an assembly without an entry point, and the empty
                ' Catch swallows the resulting exception, so no default is set.
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly().EntryPoint.DeclaringType Is Me.GetType() Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' components stays Nothing when the designer created no components, so this check avoids a
        ' null call.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

End Class
