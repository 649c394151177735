Option Strict Off
Option Explicit On

Friend Class S_FLASH
    Inherits System.Windows.Forms.Form

    Dim CurrentPosition As Point
    Dim MouseButton As MouseButtons = MouseButtons.None
    Dim prev_psw As Integer
    Dim FormLoaded As Boolean = False
    Dim myModule As Integer
    Dim FlashName As String = ""
    Dim Flash_busy As Boolean = False
    Dim Flash_cancel As Boolean = False

    ' S1-S3 records of the flash file: start address and data bytes of each record.
    Dim RecAddr As New List(Of Long)
    Dim RecData As New List(Of Byte())
    Dim RecBytes As Integer

    ' Loader frames, each acknowledged by the module sending the same frame back: FOCAN_Ctrl 1
    ' erase (bytes 2-5 start address, 6-8 byte count), 2 address (bytes 2-5), 3 end (bytes 2-5 sum
    ' of all data bytes); FOCAN_Data carries 1 to 8 data bytes for the next addresses.
    Const fErase As Byte = 1
    Const fAddress As Byte = 2
    Const fEnd As Byte = 3

    Private Sub S_FLASH_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        prev_psw = psw
        psw = psw_flash
        FormLoaded = False
        Me.Top = MainTop
        Me.Left = MainRight - Me.Width
        Me.BackColor = cSettForm
        Init_Panel_Color(PnlMe, cSettMe, cSettMeEnd, 4)

        ' K_CAN passes 0 and flashes its selected module; MnuFlash passes the module row (10 = 80).
        If flash_module = 0 Then
            myModule = Clay + (8 * Cmod)
        Else
            myModule = 8 * flash_module
        End If
        If myModule \ 8 = 11 Then
            FlashName = myPath & "C_KXW.mot"
        Else
            FlashName = FlashFile
        End If

        LbMe.Text = xInfo(566)      ' Update Flash
        CmdFile.Text = xInfo(204)   ' open Flash File
        CmdStart.Text = xInfo(206)  ' Flash
        LbStatus.Text = ""
        PrgBar.Value = 0
        Show_Flash()
        FormLoaded = True
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal kea As System.Windows.Forms.KeyEventArgs)
        Select Case kea.KeyCode
            Case Keys.Escape
                Me.Close()
        End Select
    End Sub

    Private Sub S_FLASH_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form stays open while a transfer runs; a confirmed cancel stops it after the current frame.
        If Flash_busy Then
            If MsgBox(xInfo(45), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Flash_cancel = True
            e.Cancel = True
            Exit Sub
        End If
        FormLoaded = False
        psw = prev_psw
    End Sub

    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        Me.Close()
    End Sub

    Private Sub Show_Flash()
        On Error Resume Next
        LbModule.Text = GetModuleName(myModule) & "   (" & CStr(myModule) & ")"
        LbID.Text = xInfo(205) & ":   " & GetFlashID(GetFunInt(myModule, FUN_flash_ID)) & "   " & Hex(GetFunInt(myModule, FUN_flash_rev)) & "   →   " & Hex(File_Rev())
        LbFile.Text = FlashName
        CmdStart.Enabled = IO.File.Exists(FlashName) And Not Flash_busy
    End Sub

    ''' <summary>
    ''' The revision of a flash file is its version in the update list (C_KMCA.mot 9513 = &amp;H2529);
    ''' 0 for a file not in the list.
    ''' </summary>
    Private Function File_Rev() As Integer
        File_Rev = 0
        For ii As Integer = 1 To last_myFile
            If String.Compare(myFile(ii).Filename, Get_FileName(FlashName), True) = 0 Then
                File_Rev = myFile(ii).ActVer
                Exit For
            End If
        Next
    End Function

    Private Sub CmdFile_Click(sender As Object, e As EventArgs) Handles CmdFile.Click
        On Error Resume Next
        sOpen.Title = xInfo(204)
        sOpen.DefaultExt = "mot"
        sOpen.Filter = "*.mot"
        If IO.File.Exists(FlashName) Then
            sOpen.FileName = FlashName
            sOpen.InitialDirectory = Get_Path(FlashName)
        Else
            sOpen.FileName = ""
            sOpen.InitialDirectory = myPath
        End If
        Menu_Branch(psw_all_open)
        If sOpen.ok = True Then
            FlashName = sOpen.FileName
            If myModule \ 8 <> 11 And FlashFile <> FlashName Then
                FlashFile = FlashName
                User_modified = True
            End If
        End If
        Show_Flash()
    End Sub

    Private Sub CmdStart_Click(sender As Object, e As EventArgs) Handles CmdStart.Click
        Dim modRev, fileRev As Integer
        If Not FormLoaded Or Flash_busy Then Exit Sub
        modRev = GetFunInt(myModule, FUN_flash_rev)
        fileRev = File_Rev()
        ' A module in boot mode takes any file.
        If fileRev > 0 And Not GetFlashID(GetFunInt(myModule, FUN_flash_ID)).Contains("BOOT") Then
            If fileRev = modRev Then
                MsgBox(xInfo(201), MsgBoxStyle.Information)     ' Flash is up to date
                Exit Sub
            ElseIf fileRev < modRev Then
                If MsgBox(xInfo(200), MsgBoxStyle.Question Or MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
            End If
        End If
        Flash_Run()
    End Sub

    ''' <summary>
    ''' Reads the S1-S3 records of FlashName into RecAddr/RecData; S0 and S5-S9 are skipped.
    ''' Anything else, or a record whose length or checksum does not fit, stops with xInfo(207).
    ''' </summary>
    Private Function Flash_Read() As Boolean
        Dim lines() As String
        Dim s As String
        Dim alen, cnt, sum, ii As Integer
        Dim bb() As Byte
        Dim addr As Long

        Flash_Read = False
        RecAddr.Clear()
        RecData.Clear()
        RecBytes = 0
        Try
            lines = IO.File.ReadAllLines(FlashName)
        Catch ex As Exception
            Error_Message(xInfo(194) & vbCrLf & FlashName)  ' File not found
            Exit Function
        End Try

        For ll As Integer = 0 To lines.Length - 1
            s = lines(ll).Trim
            If s = "" Then Continue For
            Select Case UCase(Mid(s, 1, 2))
                Case "S1" : alen = 2
                Case "S2" : alen = 3
                Case "S3" : alen = 4
                Case "S0", "S5", "S6", "S7", "S8", "S9" : Continue For
                Case Else : alen = 0
            End Select
            Try
                cnt = (s.Length - 2) \ 2
                ReDim bb(cnt - 1)
                sum = 0
                For ii = 0 To cnt - 1
                    bb(ii) = Convert.ToByte(s.Substring(2 + 2 * ii, 2), 16)
                    If ii < cnt - 1 Then sum += bb(ii)
                Next
                If alen = 0 Or bb(0) <> cnt - 1 Or bb(0) < alen + 1 Or ((sum And &HFF) Xor &HFF) <> bb(cnt - 1) Then Throw New FormatException
            Catch ex As Exception
                MsgBox(xInfo(207) & vbCrLf & Get_FileName(FlashName) & " : " & CStr(ll + 1), MsgBoxStyle.Exclamation, xInfo(163))
                Exit Function
            End Try
            addr = 0
            For ii = 1 To alen
                addr = addr * 256 + bb(ii)
            Next
            Dim dd(cnt - alen - 3) As Byte
            Array.Copy(bb, alen + 1, dd, 0, dd.Length)
            RecAddr.Add(addr)
            RecData.Add(dd)
            RecBytes += dd.Length
        Next
        Flash_Read = RecBytes > 0
    End Function

    ''' <summary>
    ''' Sends the prepared Flash_tx frame to the module and waits up to 1 s for its echo, which
    ''' CAN_Read_Processing puts into Flash_rx.
    ''' </summary>
    Private Function Flash_Send(ByVal FOCAN_ID As Integer) As Boolean
        Dim xtimer As Long
        Flash_Send = False
        If Not SendFOCAN(myModule, FOCAN_ID) Then Exit Function
        xtimer = RealTime(1)
        Do
            Application.DoEvents()
            CAN_ReadBuffer()
            If Flash_rx(0) > 0 Then
                Flash_Send = True
                For ii As Integer = 0 To Flash_tx(0)
                    If Flash_rx(ii) <> Flash_tx(ii) Then Flash_Send = False
                Next
                Exit Function
            End If
        Loop While Now.Ticks < xtimer And Not Flash_cancel
    End Function

    Private Function Flash_Ctrl(ByVal fcode As Byte, ByVal value As Long, ByVal count As Integer) As Boolean
        Flash_tx(0) = 8
        Flash_tx(1) = fcode
        Flash_tx(2) = CByte((value >> 24) And &HFF)
        Flash_tx(3) = CByte((value >> 16) And &HFF)
        Flash_tx(4) = CByte((value >> 8) And &HFF)
        Flash_tx(5) = CByte(value And &HFF)
        Flash_tx(6) = CByte((count >> 16) And &HFF)
        Flash_tx(7) = CByte((count >> 8) And &HFF)
        Flash_tx(8) = CByte(count And &HFF)
        Flash_Ctrl = Flash_Send(FOCAN_Ctrl)
    End Function

    ''' <summary>
    ''' Erases the module, sends every record and ends with the data sum. The result stays in
    ''' LbStatus; True when the module confirmed the end.
    ''' </summary>
    Friend Function Flash_Run() As Boolean
        Dim sent, nn, jj As Integer
        Dim sum, nextAddr As Long
        Dim data() As Byte
        Dim ok As Boolean

        Flash_Run = False
        LbStatus.Text = ""
        If Not Flash_Read() Then Exit Function

        Flash_busy = True
        Flash_cancel = False
        CmdStart.Enabled = False
        CmdFile.Enabled = False
        PrgBar.Value = 0
        PrgBar.Maximum = RecBytes
        LbStatus.Text = xInfo(206) & " ..."
        CAN.flash = True
        flashing_active = True
        flashing_expired = RealTime(5)

        ok = Flash_Ctrl(fErase, RecAddr(0), RecBytes)
        If Not ok Then LbStatus.Text = xInfo(202)      ' Erase error

        nextAddr = -1
        sent = 0
        sum = 0
        For rr As Integer = 0 To RecAddr.Count - 1
            If Not ok Then Exit For
            If RecAddr(rr) <> nextAddr Then ok = Flash_Ctrl(fAddress, RecAddr(rr), 0)
            data = RecData(rr)
            For jj = 0 To data.Length - 1 Step 8
                If Not ok Then Exit For
                nn = Math.Min(8, data.Length - jj)
                Flash_tx(0) = CByte(nn)
                For ii As Integer = 1 To 8
                    If ii <= nn Then Flash_tx(ii) = data(jj + ii - 1) Else Flash_tx(ii) = 0
                Next
                ok = Flash_Send(FOCAN_Data)
                For ii As Integer = 0 To nn - 1
                    sum += data(jj + ii)
                Next
                sent += nn
                PrgBar.Value = sent
            Next
            nextAddr = RecAddr(rr) + data.Length
        Next
        If ok Then ok = Flash_Ctrl(fEnd, sum And &HFFFFFFFFL, 0)

        CAN.flash = False
        flashing_expired = RealTime(5)
        Flash_busy = False
        CmdFile.Enabled = True
        If ok Then
            LbStatus.Text = xInfo(208)      ' Flash is updated
        ElseIf LbStatus.Text <> xInfo(202) Then
            LbStatus.Text = xInfo(203)      ' Flash error
        End If
        Show_Flash()
        Flash_Run = ok
    End Function

    Private Sub PnlMe_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseDown
        If Not movable Then Exit Sub
        MouseButton = e.Button
        CurrentPosition.X = e.X
        CurrentPosition.Y = e.Y
    End Sub

    Private Sub PnlMe_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseMove
        If Not movable Then Exit Sub
        If MouseButton = MouseButtons.Left Then
            Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
            Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X
        End If
    End Sub

    Private Sub PnlMe_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles PnlMe.MouseUp
        MouseButton = MouseButtons.None
    End Sub

End Class
