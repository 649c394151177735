' Runs two cleaning procedures as step machines driven by the shared ProcStep counter, and keeps
' the form's message label, progress panel and three buttons in step with them. Each call to
' Proc_Clean310 or Proc_Clean311 does the work for the current ProcStep and usually moves it on,
' so the caller must keep calling until ProcStep reaches PS_exit. Valve, condition and wait
' helpers receive the step to go to next. Show_Status switches FloodTimer, which decides whether
' each call ends by updating the progress bar. Show_Remote stores a remote-mode code in IO_remote,
' which Show_Automatic and Remote_Automatic later read.
Partial Friend Class K_NEXT
   Inherits System.Windows.Forms.Form

#Region "Déclarations variables"

   ''' <summary>
   ''' Equals the Show_Status code 14, whose case shows the message from xInfo(164) on a pale yellow
   ''' background.
   ''' </summary>
   Private Const iEvac310 As Integer = 14
   ''' <summary>
   ''' Equals the Show_Status code 33, whose case shows the red error message from xInfo(424).
   ''' </summary>
   Private Const iLimitPv As Integer = 33
   ''' <summary>
   ''' Equals the Show_Status code 34, whose case shows the red error message from xInfo(430).
   ''' </summary>
   Private Const iLimitPz As Integer = 34
   ''' <summary>
   ''' Equals the Show_Status code 35, whose case shows the red error message from xInfo(517).
   ''' </summary>
   Private Const iPiFail As Integer = 35
#End Region

   ' CLEANING (310)
   Private Sub Proc_Clean310()

      ' A runtime error inside a step is skipped and execution carries on with the next statement,
      ' so faults inside a step never reach the caller.
      On Error Resume Next

      ' There are three paths. Without dust or when a break is requested, the procedure only sends
      ' the home command, checks and exits. With cleaning settings off, it homes, checks and
      ' clears the status. Otherwise it runs the full three-pulse cleaning cycle.
      If (with_dust = False Or doBreak = True) Then
         Select Case ProcStep
            Case PS_clean310
               'HOME
               K_GBL.TORDAVEX_StateOut = 0
               Show_Status(0)
               Show_PZ_image(False, 0, 0)

               ' ProcStep moves on only when SendFunTask returns True. On False the same step runs
               ' again on the next call and the command is sent again.
               If I_CAN.SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
                  ProcStep = ProcStep + 1
               End If

            Case PS_clean310 + 1
               ' PS_exit is passed as the target, so this path finishes as soon as the condition
               ' check lets the step advance.
               Check_Cond(2, 0, 0, 2, 0, PS_exit)
               Exit Sub
         End Select
      ElseIf K_USER.CleanSett = False Then
         Select Case ProcStep
            Case PS_clean310
               K_GBL.TORDAVEX_StateOut = 0
               Show_Status(0)
               Show_PZ_image(False, 0, 0)

               If I_CAN.SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
                  ProcStep = ProcStep + 1
               End If

            Case PS_clean310 + 1
               ' The target is step +2, which clears the message and ends the procedure.
               Check_Cond(2, 0, 1, 2, 0, ProcStep + 1)
            Case PS_clean310 + 2
               Show_Status(0)
               ProcStep = PS_exit
         End Select
      Else
         Select Case ProcStep
            Case PS_clean310
               K_GBL.TORDAVEX_StateOut = 0

               If I_CAN.SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
                  ProcStep = ProcStep + 1
               End If

            Case PS_clean310 + 1
               Check_Cond(2, 0, 1, 2, 0, ProcStep + 1)
            Case PS_clean310 + 2
               ' The target skips step +3, which has no case. The following lines prepare timings
               ' for the cycle: with tiSett = 10, tiSett_half = 5000 ms and tpSett_quarter is
               ' computed now for later use.
               Set_valve_AV(0, ProcStep + 2)
               tiSett_half = CLng(1000 * K_USER.tiSett / 2)
               tpSett_quarter = CLng(1000 * K_USER.tpSett / 4)
               Pss_start = Now.Ticks
               ' The factor 3 matches the three discharge-open periods, each made of two
               ' tiSett_half waits, which together last 3 × tiSett seconds.
               Pss_final = RealTime(3 * K_USER.tiSett)
               ' Status 6 sets FloodTimer to CleanSett, which is True on this path, so the
               ' progress bar is updated from here on.
               Show_Status(6)
            Case PS_clean310 + 4
               ' First pulse: the DIS valve opens here, stays open for two half waits, and closes
               ' at step +7.
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean310 + 5
               ' The wait is split into two steps so that the progress update at the end of the
               ' sub also runs halfway through each open period.
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 6
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 7
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean310 + 8
               ' Second pulse (steps +8 to +12) repeats the AV, open, wait, wait, close pattern.
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean310 + 9
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean310 + 10
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 11
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 12
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean310 + 13
               ' Third pulse (steps +13 to +17) repeats the same pattern once more.
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean310 + 14
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean310 + 15
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 16
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 17
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean310 + 18
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean310 + 19
               ' A fixed 500 ms pause sits between the last two AV calls.
               Wait_ms(500)
               ProcStep = ProcStep + 1
            Case PS_clean310 + 20
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean310 + 21
               ' Status 0 hides the panel and sets FloodTimer to False before the procedure exits.
               Show_Status(0)
               ProcStep = PS_exit
         End Select

         ' Progress is elapsed ticks over the planned span, in percent. If the current time lies
         ' exactly halfway between Pss_start and Pss_final, the value is 50.
         If FloodTimer = True Then PssValue(100 * (Now.Ticks - Pss_start) / (Pss_final - Pss_start))
      End If
   End Sub

   ' EMPTY CONTAINER AFTER SETTLING (311)
   Private Sub Proc_Clean311()

      ' As in Proc_Clean310, errors inside a step are skipped so execution continues with the next
      ' statement.
      On Error Resume Next

      ' Unlike Proc_Clean310, a CleanSett of False also takes the short home-and-exit path here.
      If (with_dust = False) Or K_USER.CleanSett = False Or doBreak = True Then
         Select Case ProcStep
            Case PS_clean311
               K_GBL.TORDAVEX_StateOut = 0
               Show_Status(0)
               Show_PZ_image(False, 0, 0)

               If I_CAN.SendFunTask(80, 9300, K_GBL.TORDAVEX_StateOut) Then
                  ProcStep = ProcStep + 1
               End If

            Case PS_clean311 + 1
               ' When a break is requested the condition check is skipped and the procedure ends
               ' straight away.
               If doBreak = False Then
                  Check_Cond(2, 0, 1, 2, 0, PS_exit)
               Else
                  ProcStep = PS_exit
               End If
               Exit Sub
         End Select
      Else
         Select Case ProcStep
            Case PS_clean311
               ' This path starts by switching the AIR valve on before the condition check at step
               ' +1.
               Set_valve_AIR(True, 0, ProcStep + 1)
               Show_PV_image(True, 2, 0)
            Case PS_clean311 + 1
               Check_Cond(2, 0, 1, 2, 0, ProcStep + 1)
            Case PS_clean311 + 2
               ' Step +3 is skipped as in Proc_Clean310. tpSett_quarter is computed here but used
               ' only in the settling waits at steps +23 to +26.
               Set_valve_AV(0, ProcStep + 2)
               tiSett_half = CLng(1000 * K_USER.tiSett / 2)
               tpSett_quarter = CLng(1000 * K_USER.tpSett / 4)
               Pss_start = Now.Ticks
               Pss_final = RealTime(3 * K_USER.tiSett)
               Show_Status(6)
               Show_PZ_image(True, 4, 0)
            Case PS_clean311 + 4
               ' Same three-pulse discharge pattern as Proc_Clean310, steps +4 to +20.
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean311 + 5
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 6
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 7
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean311 + 8
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean311 + 9
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean311 + 10
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 11
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 12
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean311 + 13
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean311 + 14
               Set_valve_DIS(True, 0, ProcStep + 1)
            Case PS_clean311 + 15
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 16
               Wait_ms(tiSett_half)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 17
               Set_valve_DIS(False, 0, ProcStep + 1)
            Case PS_clean311 + 18
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean311 + 19
               Wait_ms(500)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 20
               Set_valve_AV(0, ProcStep + 1)
            Case PS_clean311 + 21
               ' After the pulses, a condition check with different arguments gates the settling
               ' phase.
               Check_Cond(2, 0, 1, 1, 0, ProcStep + 1)
            Case PS_clean311 + 22
               ' Status 7 turns on the progress panel and FloodTimer. The progress span is then
               ' restarted so it covers only the settling time.
               Show_Status(7)
               Pss_start = Now.Ticks
               ' Four quarter waits follow, adding up to tpSett. For example, tpSett = 20 gives
               ' 5000 ms per quarter, and each quarter lets the progress bar update once.
               Pss_final = RealTime(K_USER.tpSett)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 23
               Wait_ms(tpSett_quarter)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 24
               Wait_ms(tpSett_quarter)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 25
               Wait_ms(tpSett_quarter)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 26
               Wait_ms(tpSett_quarter)
               ProcStep = ProcStep + 1
            Case PS_clean311 + 27
               Show_Status(0)
               ProcStep = PS_exit

         End Select

         ' Same percentage calculation as Proc_Clean310, measured against whichever span was set
         ' last: the pulse span or the settling span.
         If FloodTimer = True Then PssValue(100 * (Now.Ticks - Pss_start) / (Pss_final - Pss_start))
      End If
   End Sub

   ' DISPLAY MESSAGE ON THE TEST FORM
   Private Sub Show_Status(ByVal Status As Integer)

      ' Each case sets the text, colours and visibility of Lb_Msg, MsgOK, the progress panel and
      ' FloodTimer together. A code with no case leaves all of them unchanged. Only codes 3, 7 and
      ' possibly 6 turn FloodTimer on, and FloodTimer gates the progress update in the clean
      ' procedures.
      Select Case Status
            ' Все сообщения невидимы
         Case 0, 16
            Lb_Msg.Text = ""
            Lb_Msg.BackColor = System.Drawing.Color.Transparent
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = False
            ' MsgOK is True only for codes 8, 9 and 10.
            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False
         Case 10 ' комплект успешно
            Lb_Msg.Text = K_TRANS.xInfo(434)
            Lb_Msg.BackColor = ALL_GBL.gradientEnd
            Lb_Msg.ForeColor = ALL_GBL.white
            Lb_Msg.Visible = True

            MsgOK = True
            PnlPssFrame.Visible = False

            FloodTimer = False
         Case 1 'Начать И изоляции
            Lb_Msg.Text = K_TRANS.xInfo(265)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False
         Case 8 'Старт И осушка {Продолжить}
            Lb_Msg.Text = K_TRANS.xInfo(479)
            Lb_Msg.BackColor = ALL_GBL.gradientEnd
            Lb_Msg.ForeColor = ALL_GBL.white

            ' The label is shown only when Bu1 has a caption, and Show_Remote sets that caption.
            ' Calling Show_Remote first therefore decides whether this message appears.
            Lb_Msg.Visible = (Bu1.Text.Trim <> "")

            MsgOK = True
            PnlPssFrame.Visible = False

            FloodTimer = False
         '###########################################################
         ' 310
         Case 11 'Пуск 310 готов
            Lb_Msg.Text = K_TRANS.xInfo(14)
            Lb_Msg.BackColor = ALL_GBL.gradientEnd
            Lb_Msg.ForeColor = ALL_GBL.white
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False
         Case 12 ' Поместите панель и выполните выброс газа 311
            Lb_Msg.Text = K_TRANS.xInfo(405)
            Lb_Msg.BackColor = System.Drawing.Color.LemonChiffon
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False


         Case 13 ' Поместите панель и нажмите ОК, чтобы запустить выброс газа
            Lb_Msg.Text = K_TRANS.xInfo(66)
            Lb_Msg.BackColor = System.Drawing.Color.LemonChiffon
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 14 ' Откройте клапан О2
            Lb_Msg.Text = K_TRANS.xInfo(164)
            Lb_Msg.BackColor = System.Drawing.Color.LemonChiffon
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False
         Case 15 'Спринклерная насадка рабочей камеры
            Lb_Msg.Text = K_TRANS.xInfo(198)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False
      '############################################################
         Case 2 'Загрузить топливо #
            Lb_Msg.Text = K_TRANS.xInfo(24)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 9 ' Устройство очистки форсунки начинает захват топлива Dust
            Lb_Msg.Text = K_TRANS.xInfo(502)
            Lb_Msg.BackColor = ALL_GBL.gradientEnd
            Lb_Msg.ForeColor = ALL_GBL.white
            Lb_Msg.Visible = True

            MsgOK = True
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 3 '"Аэрация топлива"
            Lb_Msg.Text = K_TRANS.xInfo(528)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            ' The bar is reset to 0 before the panel is shown, so a fresh progress display starts
            ' empty.
            PssValue(0)
            PnlPssFrame.Visible = True

            FloodTimer = True


         Case 4   '"Фидер пылевой форсунки"
            Lb_Msg.Text = K_TRANS.xInfo(535)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            ' The panel is shown at 0 but FloodTimer stays False, so the clean procedures don't
            ' advance this bar.
            PssValue(0)
            PnlPssFrame.Visible = True

            FloodTimer = False

         Case 5 'Потеря давления ## АЕ
            ' PiEff of the current test (index ni) is formatted as a whole number in the InfoCi
            ' culture. For example, 12.6 is shown as "13".
            Lb_Msg.Text = K_TRANS.xInfo(62) & " = " & K_FILE_8.Ktests(ni).PiEff.ToString("####0", K_TRANS.InfoCi) & " mbar ?"
            Lb_Msg.BackColor = ALL_GBL.gradientEnd
            Lb_Msg.ForeColor = ALL_GBL.white
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 6 'Засыпка топлива начинается #
            Lb_Msg.Text = K_TRANS.xInfo(453)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            ' Both the panel and the progress timer follow the cleaning setting, so with CleanSett
            ' False the message appears without a progress bar.
            PnlPssFrame.Visible = K_USER.CleanSett
            FloodTimer = K_USER.CleanSett
         Case 7 'Время уплотнения
            Lb_Msg.Text = K_TRANS.xInfo(454)
            Lb_Msg.BackColor = ALL_GBL.cNextBackLight
            Lb_Msg.ForeColor = ALL_GBL.black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = True

            FloodTimer = True
         ' Сообщения об ошибках
         Case 30 ' Нн базе
            Lb_Msg.Text = K_TRANS.xInfo(414)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 31 ' error
            ' Shows ErrText as it stands, so ErrText must be set before this code is requested.
            Lb_Msg.Text = ErrText
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 32 ' Вручную вмешивение
            Lb_Msg.Text = K_TRANS.xInfo(410)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 33 ' Предельное давление
            Lb_Msg.Text = K_TRANS.xInfo(424)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 34
            Lb_Msg.Text = K_TRANS.xInfo(430)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

         Case 35
            Lb_Msg.Text = K_TRANS.xInfo(517)
            Lb_Msg.BackColor = ALL_GBL.LMixRed
            Lb_Msg.ForeColor = System.Drawing.Color.Black
            Lb_Msg.Visible = True

            MsgOK = False
            PnlPssFrame.Visible = False

            FloodTimer = False

      End Select

   End Sub

   ' Setting active state for remote control buttons
   Private Sub Show_Remote(ByVal remote As Byte)

      ' The code is stored before the buttons are updated, so Show_Automatic and Remote_Automatic
      ' later act on this same mode, even when the code has no case below.
      IO_remote = remote

      ' A code with no case here (for example 4 or 5) stores IO_remote but leaves the button
      ' captions and setpoint labels as they were.
      Select Case IO_remote
         ' В переходном состояниИ дистанционное управление выключено, элементы управления
         ' на экране дисплея становятся серыми
         Case 0, 19
            Bu3.Text = ""
            ' Image 0 with empty text is the inactive look. Active buttons use image 1 for Bu2 and
            ' Bu3, and image 2 or 3 for Bu1.
            Bu3.ImageIndex = 0
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = ""
            Bu1.ImageIndex = 0
         ' Маска дистанционного управления установлена в 2
         Case 2
            Bu3.Text = " " & K_TRANS.xInfo(33)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(36)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
         ' Маска дистанционного управления установлена в 1
         Case 1
            Bu3.Text = " " & K_TRANS.xInfo(30)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = ""
            Bu1.ImageIndex = 0
         Case 20
            Bu3.Text = ""
            Bu3.ImageIndex = 0
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
         Case 6 'Настройка маски дистанционного управления на 6
            Bu3.Text = " " & K_TRANS.xInfo(37)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(30)
            Bu2.ImageIndex = 1
            ' Not binds more loosely than =, so this reads as Not (kxw_control = 3). Bu1 is
            ' blanked only when useEXIS is True and kxw_control is not 3.
            If useEXIS And Not K_GBL.kxw_control = 3 Then
               Bu1.Text = ""
               Bu1.ImageIndex = 0
            Else
               Bu1.Text = " " & K_TRANS.xInfo(35)
               Bu1.ImageIndex = 3
            End If
            ' The vacuum setpoint is multiplied by 1000 and shown as a whole number. For example,
            ' 0.0456 becomes "46".
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            ' The pressure setpoint keeps two decimals. For example, 1.5 becomes "1.50".
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 16 'Настройка маски дистанционного управления на 16
            Bu3.Text = " " & K_TRANS.xInfo(37)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
         Case 17
            Bu3.Text = " " & K_TRANS.xInfo(30)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
         Case 18
            Bu3.Text = " " & K_TRANS.xInfo(31)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " OK"
            Bu1.ImageIndex = 3
            ' This mode shows PvSetFuel rather than PvSetVac, with a fixed " OK" caption on Bu1.
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetFuel).ToString("####0", K_TRANS.InfoCi)
         Case 7
            Bu3.Text = " " & K_TRANS.xInfo(37)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(32)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)
         Case 8
            Bu3.Text = " " & K_TRANS.xInfo(32)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(32)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
            ' Modes 8, 9 and 11 show the PvSetIgas setpoint in the PV label.
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetIgas).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)
         Case 9
            Bu3.Text = " " & K_TRANS.xInfo(32)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(30)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetIgas).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 10
            Bu3.Text = " " & K_TRANS.xInfo(37)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
         Case 11
            Bu3.Text = " " & K_TRANS.xInfo(32)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetIgas).ToString("####0", K_TRANS.InfoCi)
         Case 12
            Bu3.Text = ""
            Bu3.ImageIndex = 0
            Bu2.Text = " " & K_TRANS.xInfo(32)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            ' Modes 12 and 13 update only the PZ label and leave LPV_setpoint untouched.
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)
         Case 13
            Bu3.Text = ""
            Bu3.ImageIndex = 0
            Bu2.Text = " " & K_TRANS.xInfo(30)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 14
            Bu3.Text = " " & K_TRANS.xInfo(37)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(30)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(34)
            Bu1.ImageIndex = 2
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 15
            Bu3.Text = " " & K_TRANS.xInfo(31)
            Bu3.ImageIndex = 1
            Bu2.Text = " " & K_TRANS.xInfo(30)
            Bu2.ImageIndex = 1
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetFuel).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 3 'Настройка маски дистанционного управления на 3
            Bu3.Text = " " & K_TRANS.xInfo(30)
            Bu3.ImageIndex = 1
            Bu2.Text = ""
            Bu2.ImageIndex = 0
            Bu1.Text = " " & K_TRANS.xInfo(35)
            Bu1.ImageIndex = 3
      End Select

   End Sub

   ' устанавливает ACTIVE состояние для Remote Control кнопки
   Private Sub Show_Automatic()
      ' Refreshes the setpoint labels for the stored IO_remote without changing it. For codes 10,
      ' 11 and 12 the labels and setpoint fields written here are not the same as those written by
      ' Show_Remote for the same codes.
      Select Case IO_remote
         Case 6
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 16
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
         Case 17
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
         Case 18
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetFuel).ToString("####0", K_TRANS.InfoCi)
         Case 14
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 15
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetFuel).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
         Case 10
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetVac).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)
         Case 11
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetIgas).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetMix.ToString("###0.00", K_TRANS.InfoCi)
         Case 12
            LPV_setpoint.Text = (1000 * K_FILE_8.Ktests(ni).PvSetIgas).ToString("####0", K_TRANS.InfoCi)
            LPZ_setpoint.Text = K_FILE_8.Ktests(ni).PzSetAir.ToString("###0.00", K_TRANS.InfoCi)
      End Select
      ' Whatever the mode, all three buttons end up blank and inactive after the labels are
      ' refreshed.
      Bu3.Text = ""
      Bu3.ImageIndex = 0
      Bu2.Text = ""
      Bu2.ImageIndex = 0
      Bu1.Text = ""
      Bu1.ImageIndex = 0
   End Sub

   ' Не используется в настоящее время.
   ' Remote automatic changes remote mode
   Private Sub Remote_Automatic()
      ' Flags are only ever set to True here, never cleared, so flags set by an earlier call stay
      ' set. Codes with no case change nothing.
      Select Case IO_remote
         Case 6
            usePvVac = True
            usePzEv = True
         Case 16, 18
            usePvVac = True
            usePvGas = True
         Case 17
            usePvAir = True
            usePvGas = True
         Case 14, 15
            usePvVac = True
            usePvGas = True
            usePzEv = True
         ' Modes 10 to 13 turn on all four flags that this method touches.
         Case 10, 11, 12, 13
            usePvVac = True
            usePvGas = True
            usePzEv = True
            usePzMix = True
      End Select
   End Sub

End Class
