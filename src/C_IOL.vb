<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class C_IOL
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer adds no component that needs disposing,
            ' so the check must remain before calling Dispose on it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its handle and controls even if
            ' disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls declared above, because
    ''' they stay Nothing until it creates them.
    ''' </summary>
    Public Sub New()
        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' A new Point starts at (0, 0), and MouseButton starts as None, meaning no button is held.
    ''' </summary>
    Dim CurrentPosition As New System.Drawing.Point
    Dim MouseButton As MouseButtons = MouseButtons.None
    Dim prev_psw As Integer
    Dim FormLoaded As Boolean = False
    Dim TriggerBusy As Boolean = False
    Dim TriggerEnabled As Boolean = False
    Dim NextStatus As Long
    Dim ll As Integer, mm As Integer, mi As Integer
    Dim trigger_time As Long
    Dim IOLstep As Integer
    Dim prevIOLstep As Integer
    Dim IsduStep As Integer
    Dim IsduPtr As Integer
    Dim IsduNo As Byte
    Dim IsduBytes As Byte
    Dim writePortno As Byte
    Dim IsduIndex As Integer
    Dim IsduRow As Integer
    Dim writeIndex As Integer
    Dim writeType As Integer
    Dim writeStep As Integer
    ''' <summary>
    ''' A Single keeps only about 7 significant digits, so larger or finer values written through it
    ''' lose precision.
    ''' </summary>
    Dim writeNumber As Single
    Dim myRowHeight As Integer                  ' User row height
    Dim myRefresh(0 To 4) As Boolean            ' Refresh request flag of port (0-3), input (4)
    Dim myMaxPtr(0 To 4) As Integer             ' Last access pointer of port (0-3), input (4)
    Dim myMaxVar(0 To 4) As Integer             ' Number of read variables of port (0-3), input (4)
    ''' <summary>
    ''' Slots stay Nothing until a grid is assigned, so any loop over them must skip or fill empty
    ''' slots first.
    ''' </summary>
    Dim myGrid(0 To 4) As DataGridView          ' Display grids of port (0-3), input (4)
    Dim myRow(0 To 4) As Integer                ' Displayed row pointer of port (0-3), input (4)
    ''' <summary>
    ''' VB gives the upper bound here, so (4) makes 5 elements, indexes 0 to 4, matching the size of
    ''' the (0 To 4) arrays above.
    ''' </summary>
    Dim ISDU_Rport(4) As UShort                 ' Keeps READ ISDU Port Number per Axis
    Dim ISDU_Wport(4) As UShort                 ' Keeps WRITE ISDU Port Number per Axis
    Dim ISDU_Rindex(4) As Integer               ' Keeps last READ ISDU index per Port
    Dim ISDU_Windex(4) As Integer               ' Keeps last WRITE ISDU index per Port
    Dim ISDU_type As Integer
    Dim ISDU_command As Byte
    Dim ISDU_default As Boolean
    Dim LVA_operating As Boolean
    Dim LVB_operating As Boolean
    Dim LVA_ioraw As Integer
    Dim LVB_ioraw As Integer
    Dim LVA_ioP As Single
    Dim LVB_ioP As Single
    Dim LVA_scale As Byte
    Dim LVB_scale As Byte
    Dim LVA_option As Byte
    Dim LVB_option As Byte
    Dim LVA_status_1 As Byte
    Dim LVB_status_1 As Byte
    Dim LVA_status_0 As Byte
    Dim LVB_status_0 As Byte
    Dim PA_operating As Boolean
    Dim PB_operating As Boolean
    Dim PA_raw As Integer
    Dim PB_raw As Integer
    Dim PA_status_1 As Byte
    Dim PB_status_1 As Byte
    Dim PA_status_0 As Byte
    Dim PB_status_0 As Byte
    Dim IOL_command As Byte
    Dim repetitions As Integer
    ''' <summary>
    ''' Each parallel table holds 5 rows (0 to 4) by 17 slots (0 to 16), 85 entries in all, and the
    ''' same pair of indexes must address the same item in every table. String slots start as
    ''' Nothing rather than empty, while numeric slots start at 0.
    ''' </summary>
    Dim IOL_text(0 To 4, 0 To 16) As String
    Dim IOL_type(0 To 4, 0 To 16) As Integer
    Dim IOL_index(0 To 4, 0 To 16) As Integer
    Dim IOL_defInt(0 To 4, 0 To 16) As Integer
    ''' <summary>
    ''' Defaults exist in both Single and Integer form for the same slot, so both tables must be
    ''' kept in step when one is changed.
    ''' </summary>
    Dim IOL_default(0 To 4, 0 To 16) As Single
    Dim IOL_min(0 To 4, 0 To 16) As Integer
    Dim IOL_max(0 To 4, 0 To 16) As Integer

End Class
