' Partial Windows Forms class that holds form-level state fields and byte bit-mask constants for
' control and status flags. The constructor builds the designer controls, and Dispose releases the
' component container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C_TEC
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "General"
    Dim CurrentPosition As New Point
    Dim MouseButton As MouseButtons = Windows.Forms.MouseButtons.None
    Dim prev_psw As Integer
    Dim exitmode As Boolean = False
    Dim FormLoaded As Boolean = False
    Dim TriggerBusy, TriggerEnabled As Boolean
    Dim ll, mm, mi As Integer
    Dim reset_request As Boolean = False
    Dim trigger_time As Long
    Dim IOLstep, item_sel, row_cnt, iRowMax As Integer
    Dim tabsel As String
    Dim busy As Boolean
    Dim host As Boolean
    Dim edit_value As String = ""
    Dim myModule As Integer
    Dim dataBytes, answerBytes As UInt16
    Dim FID As Integer
    Dim PortNo As Byte
    ''' <summary>
    ''' Each VB array declared with upper bound 20 has 21 slots, indices 0 through 20, and the three
    ''' arrays share that size.
    ''' </summary>
    Dim req_txt(20) As String
    Dim req_FID(20) As Integer
    Dim req_length(20) As Integer
#End Region

#Region "Constants"
    ''' <summary>
    ''' Each mask is a distinct power of two within one byte, so masks can be combined with Or and
    ''' tested with And without overlapping.
    ''' </summary>
    Const CONTROL_1_DATA_STORAGE_ACTIVATION_STOP As Byte = &H1
    Const CONTROL_1_DATA_STORAGE_ACTIVATION_START As Byte = &H2
    Const CONTROL_1_PROCESS_DATA_OUT_INVALID As Byte = &H4
    Const CONTROL_1_PROCESS_DATA_OUT_VALID As Byte = &H8
    Const CONTROL_1_EVENT_ACKNOWLEDGE As Byte = &H10
    Const CONTROL_1_DATA_STORAGE_DELETE As Byte = &H20
    Const CONTROL_1_START_TO_OPERATE As Byte = &H40
    Const CONTROL_1_CHANGE_OPERATING_MODE As Byte = &H80

    ''' <summary>
    ''' These masks use bits 2 through 7 of their byte.
    ''' </summary>
    Const CONTROL_0_PROCESS_DATA_EXCHANGE_STOP As Byte = &H4
    Const CONTROL_0_PROCESS_DATA_EXCHANGE_START As Byte = &H8
    Const CONTROL_0_DIAGNOSIS_UNIT_STOP As Byte = &H10
    Const CONTROL_0_DIAGNOSIS_UNIT_START As Byte = &H20
    Const CONTROL_0_ON_REQUEST_DATA_STOP As Byte = &H40
    Const CONTROL_0_ON_REQUEST_DATA_START As Byte = &H80

    Const STATUS_1_DATA_STORAGE_UPLOADED As Byte = &H1
    Const STATUS_1_PROCESS_DATA_EXCHANGE_STATUS As Byte = &H2
    Const STATUS_1_DIAGNOSIS_UNIT_STATUS As Byte = &H4
    Const STATUS_1_ON_REQUEST_DATA_STATUS As Byte = &H8
    Const STATUS_1_PROCESS_DATA_IN_VALIDITY As Byte = &H10
    Const STATUS_1_EVENT_INDICATION As Byte = &H20
    Const STATUS_1_OPERATING As Byte = &H40
    Const STATUS_1_READY_TO_OPERATE As Byte = &H80
#End Region

    ''' <summary>
    ''' InitializeComponent runs first so the designer-created controls exist before anything else
    ''' uses the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally, the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
