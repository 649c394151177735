' Runs indexed-parameter (ISDU) reads and writes and a checksummed request/response exchange
' against the unit selected by mi, using SendFunTask, ReadFunTask and SendCommand. The read and
' write functions are step machines: JJ holds the current step, each loop pass retries that step
' after a 2 ms pause, and the step only advances when its calls succeed. A deadline from RealTime,
' compared with Now.Ticks, ends the loop early. Results pass through shared module state: read
' values land in the API_ variables, and the framed exchange uses the Req and Resp buffers.
Option Strict Off
Option Explicit On
Module C_IOLAPI
    ''' <summary>
    ''' Req and Resp hold 48 bytes each (indexes 0 to 47). Byte 1 of a frame is its total length,
    ''' and the last byte is its XOR checksum.
    ''' </summary>
    Public Req(47) As Byte, Resp(47) As Byte
    Public API_int8 As Byte, API_int16 As Short, API_int32 As Integer, API_float As Single
    Public Const tCtrl As Integer = 1
    Public Const tFail As Integer = 2
    Public Const tIsdu As Integer = 3
    ''' <summary>
    ''' tByte, tShor, tLong, tFloa and tStri choose the value width that the ISDU functions use for
    ''' their parameter numbers and command codes.
    ''' </summary>
    Public Const tByte As Integer = 4
    Public Const tShor As Integer = 5
    Public Const tLong As Integer = 6
    Public Const tFloa As Integer = 7
    Public Const tStri As Integer = 8

    Public Function Read_ISDU_API(ByVal mi As Integer, ByVal port As Integer, ByVal index As Integer, ByVal type As Integer) As Boolean
        ' With On Error Resume Next, a runtime error skips to the next statement. A failing call
        ' leaves JJ unchanged, so the same step is retried on the next pass.
        On Error Resume Next
        Dim Actregcom As UShort, Tcontrol As Long, JJ As Integer, ok As Boolean
        Tcontrol = RealTime(2#)
        ok = False
        JJ = 1
        Do
            ' When the deadline passes, the loop exits with ok still False, so step 7 (writing 0
            ' to 5453) is skipped.
            Select Case Now.Ticks
                Case Is > Tcontrol
                    Exit Do
            End Select
            Wait_ms(2)
            Select Case JJ
                Case 1
                    If SendFunTask(mi, 5453, CUShort(1)) Then JJ = JJ + 1
                Case 2
                    If SendFunTask(mi, 5460, port) Then
                        If SendFunTask(mi, 9558, index) Then
                            If SendCommand(mi, tIsdu, &H384, &HD) Then JJ = JJ + 1
                        End If
                    End If
                Case 3
                    ' Waits until 5454 reads 0, then pauses 200 ms before the typed command in
                    ' step 4.
                    If ReadFunTask(mi, 5454) Then If comByte = 0 Then Wait_ms(200) : JJ = JJ + 1
                Case 4
                    If SendFunTask(mi, 5460, port) Then
                        If SendFunTask(mi, 9558, index) Then
                            ' For a type not listed, such as tFloa, the command code is &H11.
                            Select Case type
                                Case tByte
                                    Actregcom = &HE
                                Case tShor
                                    Actregcom = &HF
                                Case tLong
                                    Actregcom = &H10
                                Case tStri
                                    Actregcom = &H10
                                Case Else
                                    Actregcom = &H11
                            End Select
                            ' This step advances only if 5455 reads 0 right after the command.
                            If SendCommand(mi, tIsdu, &H384, Actregcom) Then If ReadFunTask(mi, 5455) Then If comByte = 0 Then JJ = JJ + 1
                        End If
                    End If
                Case 5
                    If ReadFunTask(mi, 5454) Then If comByte = 0 Then JJ = JJ + 1
                Case 6
                    Select Case type
                        Case tByte
                            ' Step 6 reads the result from the parameter that matches the width.
                            ' For example, tShor reads 9562 into API_int16. A type with no case
                            ' here never advances, so the call ends at the deadline.
                            If ReadFunTask(mi, 5464) Then API_int8 = comByte : JJ = JJ + 1
                        Case tShor
                            If ReadFunTask(mi, 9562) Then API_int16 = comShort : JJ = JJ + 1
                        Case tLong
                            If ReadFunTask(mi, 13660) Then API_int32 = comInt32 : JJ = JJ + 1
                        Case tStri
                            If ReadFunTask(mi, 13660) Then API_int32 = comInt32 : JJ = JJ + 1
                        Case tFloa
                            If ReadFunTask(mi, 17758) Then API_float = comSingle : JJ = JJ + 1
                    End Select
                Case 7
                    ' Only this step sets ok, so True means every step finished before the
                    ' deadline.
                    If SendFunTask(mi, 5453, CUShort(0)) Then ok = True : JJ = 0
            End Select
        Loop Until JJ = 0
        Read_ISDU_API = ok
    End Function

    Public Function Write_ISDU_API(ByVal mi As Integer, ByVal port As Integer, ByVal index As Integer, ByVal type As Integer, ByVal data As Object) As Boolean
        On Error Resume Next
        Dim Actregcom As Byte, Tcontrol As Long, JJ As Integer, ok As Boolean
        Tcontrol = RealTime(2#)
        ok = False
        JJ = 1
        Do
            Select Case Now.Ticks
                Case Is > Tcontrol
                    Exit Do
            End Select
            Wait_ms(2)
            Select Case JJ
                Case 1
                    If SendFunTask(mi, 5453, CUShort(1)) Then JJ = JJ + 1
                Case 2
                    ' Unlike a read, a write sets port, index and value in separate steps, each
                    ' retried on its own.
                    If SendFunTask(mi, 5461, port) Then JJ = JJ + 1
                Case 3
                    If SendFunTask(mi, 9559, index) Then JJ = JJ + 1
                Case 4
                    Select Case type
                        Case tByte
                            Actregcom = &H12
                            If SendFunTask(mi, 5465, data) Then JJ = JJ + 1
                        Case tShor
                            Actregcom = &H13
                            If SendFunTask(mi, 9563, data) Then JJ = JJ + 1
                        Case tLong
                            Actregcom = &H14
                            If SendFunTask(mi, 13661, data) Then JJ = JJ + 1
                        Case tFloa
                            Actregcom = &H15
                            If SendFunTask(mi, 17759, data) Then JJ = JJ + 1
                    End Select
                Case 5
                    ' Actregcom was set in step 4 for the same type, and that step must succeed
                    ' before this one runs.
                    If SendCommand(mi, tIsdu, &H384, Actregcom) Then
                        Do
                            Wait_ms(50)
                            ReadFunTask(mi, 5454)
                        Loop Until comByte = 0 Or Now.Ticks > Tcontrol
                        If comByte <> 0 Then Exit Do
                        ' The write counts as successful only if 5455 reads 0. Step 6 then keeps
                        ' this result.
                        If ReadFunTask(mi, 5455) Then ok = (comByte = 0) : JJ = JJ + 1
                    End If
                Case 6
                    If SendFunTask(mi, 5453, CUShort(0)) Then JJ = 0
            End Select
        Loop Until JJ = 0
        Write_ISDU_API = ok
    End Function

    ''' <summary>
    ''' Maps 0 to 2, 1 to 0, 2 to 1 and anything else to 3. Get_IsduNo reverses this, for example
    ''' Get_IsduNo(Get_PortNo(1)) = Get_IsduNo(0) = 1.
    ''' </summary>
    Public Function Get_PortNo(ByVal IsduNo As Short) As UShort
        Select Case IsduNo
            Case 0
                Get_PortNo = 2
            Case 1
                Get_PortNo = 0
            Case 2
                Get_PortNo = 1
            Case Else
                Get_PortNo = 3
        End Select
    End Function

    Public Function Get_IsduNo(ByVal PortNo As Short) As UShort
        Select Case PortNo
            Case 2
                Get_IsduNo = 0
            Case 0
                Get_IsduNo = 1
            Case 1
                Get_IsduNo = 2
            Case Else
                Get_IsduNo = 3
        End Select
    End Function

    Public Function Send_request_get_response(ByVal API_mi As Integer) As Boolean
        Dim i As Integer, J As Integer, ddd As Boolean = False, LenReq As Integer
        Dim bcc As Byte = 0, lenResp As Integer
        ' Req(1) gives the frame length including the checksum. Lengths below 3 send nothing and
        ' return False.
        LenReq = Req(1)
        If LenReq >= 3 Then
            ' XORs every byte before the last into it. For example, with LenReq = 4, Req(3) =
            ' Req(0) Xor Req(1) Xor Req(2).
            For i = 0 To LenReq - 2 : bcc = bcc Xor Req(i) : Next
            Req(LenReq - 1) = bcc
            For i = 0 To LenReq - 1
                SendCommand(API_mi, tIsdu, 902, Req(i))
            Next
            SendCommand(API_mi, tIsdu, 815, &H444)
            SendCommand(API_mi, tIsdu, 816, &H43B)
            '---------
            J = 0 : lenResp = 47
            For i = 0 To 47 : Resp(i) = 0 : Next
            i = 0
            bcc = 0
            ' Makes at most 47 polls. Before the first byte is stored, any &H55 reads are skipped.
            ' The byte at J = 1 replaces the default length of 47.
            Do
                SendCommand(API_mi, tIsdu, 901, &H55)
                If ReadFunTask(API_mi, 8208) Then
                    If comByte <> &H55 Or J > 0 Then
                        Resp(J) = comByte : bcc = bcc Xor Resp(J)
                        If J = 1 Then lenResp = comByte
                        ' The checksum byte makes the running XOR of the whole frame 0 when the
                        ' frame is intact. A good checksum is stored as 0 and sets the result to
                        ' True.
                        If J = lenResp - 1 And bcc = 0 Then Resp(J) = 0 : ddd = True
                        If J > 1 And J < lenResp - 1 Then Resp(J) = comByte
                        J = J + 1
                    End If
                End If
                i = i + 1
            Loop Until i >= 47 Or J >= lenResp
            SendCommand(API_mi, tIsdu, 815, &H444)
            SendCommand(API_mi, tIsdu, 816, &H43B)
            Send_request_get_response = ddd
        End If
    End Function

End Module
