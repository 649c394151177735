' Builds three grids on the form and runs one request/response exchange through SendCommand.
' FgCNTSTA is a fixed 4x9 table of control and status bit names. FgReq is an editable byte grid
' and FgResp a read-only one; each shows 48 bytes as three rows of sixteen cells after a label
' column. Byte index ii sits at row ii\16 and column (ii Mod 16)+1, and the fgItem helpers apply
' that mapping. Refresh reads the request bytes, sets a checksum, sends the bytes, then polls the
' reply byte by byte into FgResp.
Imports System.Windows.Forms

Partial Public Class C_TEC
    Inherits System.Windows.Forms.Form

    '========================
    ' RUN IOL
    '
    Private Sub ShowIOL()
        ' When IOLstep is 0, Start is shown and Refresh, Clear and OK are enabled; for any other
        ' value only Stop is shown and those three buttons are disabled.
        Dim started As Boolean = (IOLstep = 0)
        CmdStart.Visible = started
        CmdStop.Visible = Not started
        CmdRefresh.Enabled = started
        CmdClear.Enabled = started
        CmdOK.Enabled = started
    End Sub

    Private Sub New_CNTSTA_Grid()
        ' With On Error Resume Next, any failing step is skipped and the rest of the layout still
        ' runs.
        On Error Resume Next
        '
        With Me.FgCNTSTA
            .SuspendLayout()
            ' All nine columns get a ninth of the grid width, including the label column 0.
            Dim wid As Double = .Width / 9
            .Rows.Clear()
            .Rows.Add(4) '<- 4 rows
            Dim c As Integer
            For c = 0 To 8
                .Columns(c).Width = wid
            Next
            Dim r As Integer
            For r = 0 To 3
                .Rows(r).Height = row_height
                .Rows(r).Cells(0).Style = Style_dgray
                ' Only the bit cells 1 to 8 are made read-only; the row labels in column 0 keep
                ' their default setting.
                For c = 1 To 8
                    .Rows(r).Cells(c).Style = Style_empty
                    .Rows(r).Cells(c).ReadOnly = True
                Next
            Next
            .Rows(0).Cells(0).Value = "control 1  (W)"
            .Rows(1).Cells(0).Value = "control 0  (W)"
            .Rows(2).Cells(0).Value = "status  1  (R)"
            .Rows(3).Cells(0).Value = "status  0  (R)"

            .Rows(0).Cells(1).Value = "port mode change"
            .Rows(0).Cells(2).Value = "start to operate"
            .Rows(0).Cells(3).Value = "DS delete"
            .Rows(0).Cells(4).Value = "event acknowledge"
            .Rows(0).Cells(5).Value = "PDout valid"
            .Rows(0).Cells(6).Value = "PDout invalid"
            .Rows(0).Cells(7).Value = "DS enabled"
            .Rows(0).Cells(8).Value = "DS disabled"

            .Rows(1).Cells(1).Value = "OD start"
            .Rows(1).Cells(2).Value = "OD stop"
            .Rows(1).Cells(3).Value = "DU start"
            .Rows(1).Cells(4).Value = "DU stop"
            .Rows(1).Cells(5).Value = "PD start"
            .Rows(1).Cells(6).Value = "PD stop"
            .Rows(1).Cells(7).Value = "- - -"
            .Rows(1).Cells(8).Value = "- - -"

            .Rows(2).Cells(1).Value = "ready to operate"
            .Rows(2).Cells(2).Value = "operating"
            .Rows(2).Cells(3).Value = "event indication"
            .Rows(2).Cells(4).Value = "PDin status"
            .Rows(2).Cells(5).Value = "ODE status"
            .Rows(2).Cells(6).Value = "DU status"
            .Rows(2).Cells(7).Value = "PDE status"
            .Rows(2).Cells(8).Value = "DS uploaded"

            ' Row 3 shows that columns run from the higher bit number to the lower, left to right.
            .Rows(3).Cells(1).Value = "fault bit 3"
            .Rows(3).Cells(2).Value = "fault bit 2"
            .Rows(3).Cells(3).Value = "fault bit 1"
            .Rows(3).Cells(4).Value = "fault bit 0"
            .Rows(3).Cells(5).Value = "ISDU bit 3"
            .Rows(3).Cells(6).Value = "ISDU bit 2"
            .Rows(3).Cells(7).Value = "ISDU bit 1"
            .Rows(3).Cells(8).Value = "ISDU bit 0"

            ' The height fits exactly the four rows plus the header, so the table never scrolls.
            .Height = 4 * row_height + .ColumnHeadersHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub
    '
    Private Sub New_Request_Grid()
        On Error Resume Next

        With FgReq
            .SuspendLayout()
            ' The width is split into 18 units: 1.9 for the label column and 1 for each of 16 byte
            ' columns. For a 900-pixel grid this gives 95 + 16 × 50 = 895 pixels.
            Dim wid As Double = FgReq.Width / 18
            .Rows.Clear()
            ' Rows 0 to iRowMax hold bytes, and one more row is added as a blank read-only filler
            ' row.
            .Rows.Add(iRowMax + 2)
            .Columns(0).Width = 1.9 * wid
            Dim c As Integer
            For c = 1 To 16
                .Columns(c).Width = wid
            Next
            Dim r As Integer
            For r = 0 To iRowMax
                .Rows(r).Height = row_height
                .Rows(r).Cells(0).Style = Style_dgray
                For c = 1 To 16
                    ' Request byte cells are not set read-only here, so the user can type values
                    ' into them.
                    .Rows(r).Cells(c).Style = Style_white
                Next
            Next
            For c = 0 To 16
                .Rows(iRowMax + 1).Cells(c).Style = Style_empty
                .Rows(iRowMax + 1).Cells(c).ReadOnly = True
            Next
            .Rows(0).Cells(0).Value = " 0 ... 15"
            .Rows(1).Cells(0).Value = "16 ... 31"
            .Rows(2).Cells(0).Value = "32 ... 47"
            .Height = 3 * row_height + .ColumnHeadersHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    Private Sub New_Response_Grid()
        On Error Resume Next
        '
        With FgResp
            .SuspendLayout()
            ' The widths are taken from FgReq, so the response columns line up with the request
            ' columns.
            Dim wid As Double = FgReq.Width / 18
            .Rows.Clear()
            .Rows.Add(iRowMax + 2)
            .Columns(0).Width = 1.9 * wid
            Dim c As Integer
            For c = 1 To 16
                .Columns(c).Width = wid
            Next
            Dim r As Integer
            For r = 0 To iRowMax
                .Rows(r).Height = row_height
                .Rows(r).Cells(0).Style = Style_dgray
                For c = 1 To 16
                    .Rows(r).Cells(c).Style = Style_white
                    .Rows(r).Cells(c).ReadOnly = True
                Next
            Next
            For c = 0 To 16
                .Rows(iRowMax + 1).Cells(c).Style = Style_empty
                .Rows(iRowMax + 1).Cells(c).ReadOnly = True
            Next

            .Rows(0).Cells(0).Value = " 0 ... 15"
            .Rows(1).Cells(0).Value = "16 ... 31"
            .Rows(2).Cells(0).Value = "32 ... 47"
            .Height = 3 * row_height + .ColumnHeadersHeight
            .FirstDisplayedCell = .Rows(0).Cells(0)
            .Visible = True
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Always writes into FgReq, in columns 0 to 11 of row rr, so the row label is overwritten too.
    ''' Missing array elements fail silently.
    ''' </summary>
    Private Sub ShowRow(ByVal rr As Integer, ByRef txtarray() As String)
        On Error Resume Next
        '
        With FgReq
            Dim c As Integer
            For c = 0 To 11
                .Rows(rr).Cells(c).Value = txtarray(c)
            Next
        End With
    End Sub

    ''' <summary>
    ''' An empty cell reads as "00". Text containing "&amp;H" or "0x" in any case has that marker
    ''' removed and is parsed as hex, so "0x1F" becomes "1F". Any other text is parsed as decimal.
    ''' </summary>
    Private Function Get_Byte(ByRef fg As DataGridView, ByVal rr As Integer, ByVal cc As Integer) As Byte
        Dim s As String
        If (fg.Rows(rr).Cells(cc).Value Is Nothing) Then
            s = "00"
        Else
            s = fg.Rows(rr).Cells(cc).Value.ToString.Trim
        End If
        If s.ToUpper.Contains("&H") Then
            s = Replace(s.ToUpper, "&H", "")
            Return ALL_GBL.HexToByte(s)
        End If
        If s.ToUpper.Contains("0X") Then
            s = Replace(s.ToUpper, "0X", "")
            Return ALL_GBL.HexToByte(s)
        End If
        Return DecimalToByte(s)
    End Function

    ''' <summary>
    ''' Reads from FgReq whatever grid is passed. For example, ii = 20 reads row 1, column 5. An
    ''' index of 48 or more falls through and returns 0.
    ''' </summary>
    Private Function Get_fgItem(ByRef fg As DataGridView, ByVal ii As Integer) As Byte
        If (ii < 16) Then
            Return Get_Byte(Me.FgReq, 0, ii + 1)
        ElseIf (ii < 32) Then
            Return Get_Byte(Me.FgReq, 1, ii - 15)
        ElseIf (ii < 48) Then
            Return Get_Byte(Me.FgReq, 2, ii - 31)
        End If
    End Function

    ''' <summary>
    ''' Writes the byte as decimal text. An index of 48 or more changes nothing.
    ''' </summary>
    Private Sub Set_fgItem(ByRef fg As DataGridView, ByVal ii As Integer, ByVal data As Byte)
        If (ii < 16) Then
            fg.Rows(0).Cells(ii + 1).Value = CStr(data)
        ElseIf (ii < 32) Then
            fg.Rows(1).Cells(ii - 15).Value = CStr(data)
        ElseIf (ii < 48) Then
            fg.Rows(2).Cells(ii - 31).Value = CStr(data)
        End If
    End Sub

    Private Sub Set_fgItemString(ByRef fg As DataGridView, ByVal ii As Integer, ByVal txt As String)
        If (ii < 16) Then
            fg.Rows(0).Cells(ii + 1).Value = txt
        ElseIf (ii < 32) Then
            fg.Rows(1).Cells(ii - 15).Value = txt
        ElseIf (ii < 48) Then
            fg.Rows(2).Cells(ii - 31).Value = txt
        End If
    End Sub

    Private Sub Clear_fgItem(ByRef fg As DataGridView, ByVal ii As Integer)
        If (ii < 16) Then
            fg.Rows(0).Cells(ii + 1).Value = ""
        ElseIf (ii < 32) Then
            fg.Rows(1).Cells(ii - 15).Value = ""
        ElseIf (ii < 48) Then
            fg.Rows(2).Cells(ii - 31).Value = ""
        End If
    End Sub

    Private Sub CmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles CmdRefresh.Click
        ' The success result is not used here.
        TEC_send_request_get_response()
    End Sub

    Private Function TEC_send_request_get_response() As Boolean
        Dim bOK As Boolean = False
        Dim lenresp As Integer
        Dim i, k As Integer
        Dim sent_bytes(47) As Byte
        Dim fcnt As Integer
        Dim resp_bytes(47) As Byte
        '
        For i = 0 To 47
            sent_bytes(i) = Get_fgItem(Me.FgReq, i)
        Next
        ' Byte 1 of the request is the total packet length, including the final checksum byte. A
        ' length outside 3 to 48 sends nothing and returns False.
        lenresp = sent_bytes(1)  '<- protocol: packet length
        If (lenresp >= 3) And (lenresp <= 48) Then
            '
            ' write data into memory
            Dim crc As Byte = 0
            ' The XOR of bytes 0 to length-2 goes into the last byte, so the whole packet XORs to
            ' 0. For example, with length 3 and bytes 0x10, 0x03, the value 0x13 is stored at
            ' index 2 and shown in FgReq.
            For i = 0 To lenresp - 2
                crc = crc Xor sent_bytes(i)
            Next
            sent_bytes(lenresp - 1) = crc
            Set_fgItem(Me.FgReq, lenresp - 1, crc)
            ' Only the first length bytes are sent, one SendCommand call each, in order.
            For i = 0 To lenresp - 1
                SendCommand(mi, 3, 902, sent_bytes(i))
            Next
            '
            ' activate request
            SendCommand(mi, 3, 815, 1092)

            ' receive response
            ' first read the length of the packet
            k = 0
            ' fcnt is a ceiling until byte 1 of the reply gives the real length.
            fcnt = 47 ' max expected
            crc = 0
            ' The buffer and FgResp are cleared first, so no values from an earlier reply remain.
            For i = 0 To 47
                resp_bytes(i) = 0
                Clear_fgItem(Me.FgResp, i)
            Next
            i = 0
            Do
                ' Each attempt sends 85 through address 901. A successful ReadFunTask then leaves
                ' one reply byte in comByte.
                SendCommand(mi, 3, 901, 85)
                '
                If ReadFunTask(mi, 8208) Then
                    ' A byte of 85 is thrown away while nothing has been stored yet. Once k > 0,
                    ' 85 is kept as data.
                    If (comByte <> 85) Or (k > 0) Then
                        resp_bytes(k) = comByte
                        crc = crc Xor resp_bytes(k)
                        ' The length byte ends the loop once k reaches it.
                        If k = 1 Then
                            fcnt = comByte
                        End If
                        ' At the last byte, a running XOR of zero shows "OK" and sets the result.
                        ' A nonzero checksum falls to the last branch instead. For example, the
                        ' reply 0x20, 0x04, 0x41, 0x65 XORs to 0, so index 3 shows "OK".
                        If ((k = fcnt - 1) And (crc = 0)) Then
                            Set_fgItemString(Me.FgResp, k, "OK")
                            bOK = True
                        ElseIf ((k > 1) And (k < fcnt - 1)) Then
                            ' Bytes between the length byte and the checksum are shown as decimal,
                            ' as hex or as a quoted character, by the option chosen. For example,
                            ' 0x41 shows as 65, 0x41 or 'A'.
                            If OptDec.Checked Then
                                Set_fgItem(Me.FgResp, k, comByte)
                            ElseIf OptHex.Checked Then
                                Set_fgItemString(Me.FgResp, k, "0x" + Hex(comByte))
                            Else
                                Set_fgItemString(Me.FgResp, k, "'" & Convert.ToChar(comByte) & "'")
                            End If
                        Else
                            ' Bytes 0 and 1, and a checksum that fails, are shown in decimal.
                            Set_fgItem(Me.FgResp, k, comByte)
                        End If
                        k = k + 1
                    End If
                End If
                ' i counts every read attempt, including skipped 85s and failed reads.
                i = i + 1
            Loop Until ((i >= 47) Or (k >= fcnt))
            ' The same 815 command used to start the request is written again after polling ends.
            ' Polling ends after 47 attempts or fcnt stored bytes, whichever comes first.
            SendCommand(mi, 3, 815, 1092)
            ' True only when the reply's checksum came out as zero.
            TEC_send_request_get_response = bOK
        End If
    End Function

    Private Sub CmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles CmdClear.Click
        ' clear response
        Dim i As Integer
        ' Only the grid text is cleared; no stored bytes are reset.
        For i = 0 To 47
            Set_fgItemString(Me.FgResp, i, "")
        Next
    End Sub

End Class
