' Builds a request in the FgReq grid when OK is clicked, one grid row per field, and lets the form
' be dragged by its PnlMe panel. CmdOK_Click first blanks both FgReq and FgResp, then picks a
' function code FID from CboMaster when it is visible, otherwise from CboPort. Row 0 always gets
' req_FID(FID), row 1 usually a length, and later rows take fixed values or numbers parsed from
' the text boxes. The three mouse handlers share MouseButton and CurrentPosition, and each does
' nothing while movable is False.
Option Strict Off
Option Explicit On 
Partial Public Class C_TEC
    Inherits System.Windows.Forms.Form

    Private Sub CmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdOK.Click
        Dim i, j As Integer

        ' 11 + 36 gives 47, so rows 0 to 47 are blanked. Every row written below is at most 40, so
        ' no field from an earlier request can linger.
        For i = 0 To 11 + 36
            Call Set_fgItemString(FgReq, i, "")
            Call Set_fgItemString(FgResp, i, "")
        Next

        If CboMaster.Visible Then
            ' Master list indices 0 to 3 are used directly as FID. The port branch adds 4, so the
            ' two FID ranges do not overlap.
            FID = CboMaster.SelectedIndex
            Call Set_fgItem(FgReq, 0, req_FID(FID))

            Select Case FID
                Case 0
                    ' FIDs 0 to 2 take their length from req_length, while FID 3 writes 13
                    ' directly.
                    Call Set_fgItem(FgReq, 1, req_length(FID))
                    Call Set_fgItem(FgReq, 2, 0)

                Case 1
                    Call Set_fgItem(FgReq, 1, req_length(FID))
                    Call Set_fgItem(FgReq, 2, 0)
                    Call Set_fgItem(FgReq, 3, 20)
                    Call Set_fgItem(FgReq, 4, 0)
                    Call Set_fgItem(FgReq, 5, 20)

                Case 2
                    Call Set_fgItem(FgReq, 1, req_length(FID))

                Case 3
                    Call Set_fgItem(FgReq, 1, 13)
                    Call Set_fgItem(FgReq, 2, 0)
                    Call Set_fgItem(FgReq, 3, 0)
                    Call Set_fgItem(FgReq, 4, 0)
                    Call Set_fgItem(FgReq, 5, 0)
                    Call Set_fgItem(FgReq, 6, 0)
                    Call Set_fgItem(FgReq, 7, 0)
                    Call Set_fgItem(FgReq, 8, 0)
                    Call Set_fgItem(FgReq, 9, 0)
                    Call Set_fgItem(FgReq, 10, 0)
                    Call Set_fgItem(FgReq, 11, 0)

            End Select
        Else
            ' Port list items map to FID 4 to 12. With nothing selected, SelectedIndex is -1 and
            ' FID becomes 3, so no case below matches and only row 0 is filled.
            FID = CboPort.SelectedIndex + 4
            Call Set_fgItem(FgReq, 0, req_FID(FID))

            Select Case FID
                Case 4
                    Call Set_fgItem(FgReq, 1, 42)
                    ' PortNo is shared state, not read from this form's controls. Values other
                    ' than 0 to 3 leave rows 3 onward blank after the clear above.
                    Call Set_fgItem(FgReq, 2, PortNo)

                    Select Case PortNo
                        ' Rows 3 to 5 and 12 to 40 are the same in all four port variants, which
                        ' differ only in rows 6 to 11. Port 2 differs from port 0 only in rows 8
                        ' and 11, and ports 1 and 3 differ only in row 8.
                        Case 2
                            Call Set_fgItem(FgReq, 3, 4)
                            Call Set_fgItem(FgReq, 4, 0)
                            Call Set_fgItem(FgReq, 5, 0)
                            Call Set_fgItem(FgReq, 6, 8)
                            Call Set_fgItem(FgReq, 7, 6)
                            Call Set_fgItem(FgReq, 8, 0)
                            Call Set_fgItem(FgReq, 9, 0)
                            Call Set_fgItem(FgReq, 10, 1)
                            Call Set_fgItem(FgReq, 11, 0)
                            Call Set_fgItem(FgReq, 12, 0)
                            For i = 13 To 34
                                Call Set_fgItem(FgReq, i, 0)
                            Next
                            Call Set_fgItem(FgReq, 35, 0)
                            Call Set_fgItem(FgReq, 36, 1)
                            Call Set_fgItem(FgReq, 37, 1)
                            Call Set_fgItem(FgReq, 38, 1)
                            Call Set_fgItem(FgReq, 39, 17)
                            Call Set_fgItem(FgReq, 40, 0)

                        Case 0
                            Call Set_fgItem(FgReq, 3, 4)
                            Call Set_fgItem(FgReq, 4, 0)
                            Call Set_fgItem(FgReq, 5, 0)
                            Call Set_fgItem(FgReq, 6, 8)
                            Call Set_fgItem(FgReq, 7, 6)
                            Call Set_fgItem(FgReq, 8, 6)
                            Call Set_fgItem(FgReq, 9, 0)
                            Call Set_fgItem(FgReq, 10, 1)
                            Call Set_fgItem(FgReq, 11, 1)
                            Call Set_fgItem(FgReq, 12, 0)
                            For i = 13 To 34
                                Call Set_fgItem(FgReq, i, 0)
                            Next
                            Call Set_fgItem(FgReq, 35, 0)
                            Call Set_fgItem(FgReq, 36, 1)
                            Call Set_fgItem(FgReq, 37, 1)
                            Call Set_fgItem(FgReq, 38, 1)
                            Call Set_fgItem(FgReq, 39, 17)
                            Call Set_fgItem(FgReq, 40, 0)

                        Case 1
                            Call Set_fgItem(FgReq, 3, 4)
                            Call Set_fgItem(FgReq, 4, 0)
                            Call Set_fgItem(FgReq, 5, 0)
                            Call Set_fgItem(FgReq, 6, 31)
                            Call Set_fgItem(FgReq, 7, 4)
                            Call Set_fgItem(FgReq, 8, 12)
                            Call Set_fgItem(FgReq, 9, 0)
                            Call Set_fgItem(FgReq, 10, 0)
                            Call Set_fgItem(FgReq, 11, 0)
                            Call Set_fgItem(FgReq, 12, 0)
                            For i = 13 To 34
                                Call Set_fgItem(FgReq, i, 0)
                            Next
                            Call Set_fgItem(FgReq, 35, 0)
                            Call Set_fgItem(FgReq, 36, 1)
                            Call Set_fgItem(FgReq, 37, 1)
                            Call Set_fgItem(FgReq, 38, 1)
                            Call Set_fgItem(FgReq, 39, 17)
                            Call Set_fgItem(FgReq, 40, 0)

                        Case 3
                            Call Set_fgItem(FgReq, 3, 4)
                            Call Set_fgItem(FgReq, 4, 0)
                            Call Set_fgItem(FgReq, 5, 0)
                            Call Set_fgItem(FgReq, 6, 31)
                            Call Set_fgItem(FgReq, 7, 4)
                            Call Set_fgItem(FgReq, 8, 16)
                            Call Set_fgItem(FgReq, 9, 0)
                            Call Set_fgItem(FgReq, 10, 0)
                            Call Set_fgItem(FgReq, 11, 0)
                            Call Set_fgItem(FgReq, 12, 0)
                            For i = 13 To 34
                                Call Set_fgItem(FgReq, i, 0)
                            Next
                            Call Set_fgItem(FgReq, 35, 0)
                            Call Set_fgItem(FgReq, 36, 1)
                            Call Set_fgItem(FgReq, 37, 1)
                            Call Set_fgItem(FgReq, 38, 1)
                            Call Set_fgItem(FgReq, 39, 17)
                            Call Set_fgItem(FgReq, 40, 0)

                    End Select

                ' FIDs 5 and 7 to 12 all send the same two fields, length 4 and the port number.
                ' They are told apart only by the req_FID value in row 0.
                Case 5
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 6
                    ' Row 1 is set further down, once it is known whether this is a read or a
                    ' write and how many data bytes follow.
                    Call Set_fgItem(FgReq, 2, PortNo)

                    i = GetInteger(TxtIndex.Text)
                    ' The index is split high byte first. For example, 0x1018 puts 16 in row 4 and
                    ' 24 in row 5.
                    Call Set_fgItem(FgReq, 4, CByte((i And &HFF00) >> 8))
                    Call Set_fgItem(FgReq, 5, CByte(i And &HFF))

                    j = GetInteger(TxtSubindex.Text)
                    ' Only the low byte of the subindex is kept, so 0x1FF is sent as 255.
                    Call Set_fgItem(FgReq, 6, CByte(j And &HFF))

                    If ChkWrite.Checked Then
                        ' Row 3 is 0 for a write and 1 for a read.
                        Call Set_fgItem(FgReq, 3, 0)

                        ' Row 1 is 8 plus the number of data bytes: 12 for four, 10 for two, 9 for
                        ' one, and 8 for a read with no data. Any CboBytes text other than 4 or 2
                        ' falls to the one-byte case.
                        Select Case GetInteger(CboBytes.Text)
                            Case 4
                                i = GetInteger(TxtData.Text)
                                ' The data goes most significant byte first, so 0x12345678 fills
                                ' rows 7 to 10 with 18, 52, 86 and 120. Masking after the shift
                                ' drops the sign bits of a negative value, so each CByte gets 0 to
                                ' 255.
                                Call Set_fgItem(FgReq, 7, CByte((i >> 24) And &HFF))
                                Call Set_fgItem(FgReq, 8, CByte((i And &HFF0000) >> 16))
                                Call Set_fgItem(FgReq, 9, CByte((i And &HFF00) >> 8))
                                Call Set_fgItem(FgReq, 10, CByte(i And &HFF))

                                Call Set_fgItem(FgReq, 1, 12)

                            Case 2
                                ' The GetShort result is stored in an Integer. If it arrives
                                ' sign-extended, the masks still pick out its two low bytes: -2
                                ' gives 255 in row 7 and 254 in row 8.
                                i = GetShort(TxtData.Text)
                                Call Set_fgItem(FgReq, 7, CByte((i And &HFF00) >> 8))
                                Call Set_fgItem(FgReq, 8, CByte(i And &HFF))

                                Call Set_fgItem(FgReq, 1, 10)

                            Case Else
                                Call Set_fgItem(FgReq, 1, 9)
                                ' The single byte is written exactly as GetByte returns it, with
                                ' no masking.
                                Call Set_fgItem(FgReq, 7, GetByte(TxtData.Text))
                        End Select
                    Else
                        Call Set_fgItem(FgReq, 3, 1)
                        Call Set_fgItem(FgReq, 1, 8)
                    End If

                Case 7
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 8
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 9
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 10
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 11
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

                Case 12
                    Call Set_fgItem(FgReq, 1, 4)
                    Call Set_fgItem(FgReq, 2, PortNo)

            End Select
        End If

    End Sub

    Private Sub pnlMe_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseDown
        ' Dragging is only possible while movable is True. The same check guards the move and
        ' release handlers.
        If movable = False Then Exit Sub

        MouseButton = eventArgs.Button
        ' eventArgs.X and Y are relative to PnlMe, so CurrentPosition keeps the grab point inside
        ' the panel rather than on the screen.
        CurrentPosition.X = eventArgs.X
        CurrentPosition.Y = eventArgs.Y
    End Sub

    Private Sub pnlMe_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseMove
        If movable = False Then Exit Sub

        Select Case MouseButton
            Case System.Windows.Forms.MouseButtons.Left
                ' The form is placed so the grab point stays under the cursor. A grab at (30, 10)
                ' with the cursor at screen (500, 300) sets Left to 470 and Top to 290.
                Me.Top = System.Windows.Forms.Cursor.Position.Y - CurrentPosition.Y
                Me.Left = System.Windows.Forms.Cursor.Position.X - CurrentPosition.X

        End Select
    End Sub

    Private Sub pnlMe_MouseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles PnlMe.MouseUp
        If movable = False Then Exit Sub

        ' Resetting to 0, which is MouseButtons.None, stops later mouse moves from moving the form
        ' until the next press.
        MouseButton = 0
    End Sub

End Class
