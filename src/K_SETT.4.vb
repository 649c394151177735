Partial Friend Class K_SETT
    Inherits System.Windows.Forms.Form

   Private Const cRights As Integer = 10

   ''' <summary>
   ''' Because of On Error Resume Next, a failing lookup or assignment leaves that control's old
   ''' text in place and moves on. Init_Users and Init_Rights at the end still run even if earlier
   ''' lines failed, so no error ever reaches the caller.
   ''' </summary>
   Private Sub Translate_Form()
      ' traduction des informations du formulaire selon la
      '   variable gLanguage
      ' #Obs : La procédure de traduction a été testée avec un
      '   fichier ayant le contenu suivant :
      '        Ligne     Valeur
      '          1       FRENCH
      '          2       ANGLAIS
      '          3       CULTURE
      '          4       CULTUREC
      '          5       NOT TEST
      '          6       CONFIG
      '          6       PLEKSEP4
      '          8       PAUSE
      ' #dem : mettre en commentaire l'appel de la procédure
      '   de traduction (dans "Form_Load") afin de ne pas
      '   écraser involontairement les données traduites

      On Error Resume Next

      ' Each number is a fixed position in the text table read by xInfo. The trailing comments
      ' give the expected text, so if the table is renumbered, these captions silently show the
      ' wrong words.
      LbMe.Text = xInfo(480)  'Paramètres Système
      CmdBack.Text = xInfo(80)   ' back
      CmdNext.Text = xInfo(76)   ' next

      ' Indexes 483 and 484 are reused by LbInfo and LbHeadSetup2, so editing one table entry
      ' changes both places.
      CmdSetup1.Text = xInfo(483)  ' Informations
      CmdSetup2.Text = xInfo(484)  ' Environnement PC
      CmdSetup3.Text = xInfo(485)  ' Interface USB
      CmdSetup4.Text = xInfo(486)  ' Connexion simulateur
      CmdSetup5.Text = xInfo(487)  ' Utilisateurs
      CmdSetup6.Text = xInfo(488)  ' Description logiciel


      ' Index 47 is shared with LbHeadDriver.
      CmdDriver.Text = xInfo(47)   ' Driver
      CmdCAN.Text = xInfo(50)   ' CAN
      CmdUsers.Text = xInfo(571)  ' modifier mot de passe utilisat.

      CmdRights.Text = xInfo(452)  ' modifier droits utilisat.
      'modifier droits utilisat. Droits autorisés:
      '  0. Master 1. Créer 2. Editer 3. Indexer 4. Lancer 5. Capter
      '  6. Calculs 7. Imprimer 8. Delete  9. Synchro 10. Set Up
      CmdPeakInstall.Text = xInfo(135)  ' Installer
      '(installation driver MCC pour mesure crête USB)
      CmdPeakCancel.Text = xInfo(43)   ' Supprimer
      CmdID.Text = xInfo(53)    ' Nouvel ID
      CmdTrNew.Text = xInfo(546)    ' Nouvel Utilisateur
      CmdTrEdit.Text = xInfo(540)    ' Modifier Utilisateurs

      ' The two-space prefix is applied to every option, check box and drop-down item in this
      ' routine. Keep it when adding new ones so the texts line up.
      Opt311.Text = "  " & xInfo(616) ' Indépendant
      Opt310.Text = "  " & xInfo(615) ' Automatique

      Opt_TELTEFEN.Text = "  " & xInfo(278)  ' TELTEFEN
      Opt_TELTEFEN_simulated.Text = "  " & xInfo(282)  ' TELTEFEN simulé

      Chk_master.Text = "  " & xInfo(244)    ' Auto Master
      Chk_autologin.Text = "  " & xInfo(23)    ' Auto Login
      Chk_electronic.Text = "  " & xInfo(143)    ' signature électronique (40 CFR Part 11)

      OS32.Text = xInfo(635)   ' OS 32
      OS64.Text = xInfo(636)   ' OS 64

      LbInfo.Text = xInfo(483)   ' information
      LbFormat.Text = xInfo(212)   ' format année

      LbHeadSetup2.Text = xInfo(484)  ' environ. PC
      LbHeadManu.Text = xInfo(297)  ' Manu
      LbHeadInfo.Text = xInfo(420)  ' Info
      LbHeadReg.Text = xInfo(8)  ' Reg
      LbHeadDriver.Text = xInfo(47)  ' Driver

      LbC_1.Text = xInfo(40)   ' à réinit.
      LbC_3.Text = xInfo(41)   ' re-initialisé

      Lb0.Text = xInfo(369)   ' 0:Vide
      Lb1.Text = xInfo(495)   ' 1:Rempli
      Lb2.Text = xInfo(144)   ' 2:Calibré
      Lb3.Text = xInfo(492)   ' 3:Essai
      Lb4.Text = xInfo(575)   ' 4:Result.
      Lb5.Text = xInfo(355)   ' 5:Arrêt
      Lb6.Text = xInfo(427)   ' 6:Liquide
      LbIdty_1.Text = xInfo(276)   ' Identification:

      LbWin.Text = xInfo(345)   ' Windows
      LbCAN.Text = xInfo(46)
      LbPiezo.Text = xInfo(366)   ' Piezo
      LbSA.Text = xInfo(367)   ' Sensor A
      LbSB.Text = xInfo(368)   ' Sensor B
      ' LbUA and LbUB share one entry, as do both sensor lists below.
      LbUA.Text = xInfo(472)   ' Unit
      LbUB.Text = xInfo(472)   ' Unit
      LbSN.Text = xInfo(473)   ' S/N
      LbEquip.Text = xInfo(17)   ' Equipments
      LbV.Text = xInfo(162)
      LbI.Text = xInfo(63)
      LbN.Text = xInfo(161)
      LbPneum.Text = xInfo(381)   ' Pneumatic
      Label14.Text = xInfo(420)
      LbA.Text = xInfo(12)   ' Options
      LbInterface.Text = xInfo(260)   ' interface
      LbCanUsb.Text = xInfo(54)   ' Can Peak Usb
      Info3_3.Text = xInfo(256)   ' Vessel identification
      Info3_2.Text = xInfo(255)   ' Sensor 1 & 2
      Info4_2.Text = xInfo(258)   ' Installed Igniters
      Info4_1.Text = xInfo(257)   ' Nozzle selection

      LbPz.Text = xInfo(650)   ' Set point:
      LbPv.Text = xInfo(648)   ' Pv:
      LbTempCtrl.Text = xInfo(521)   ' Temp. Ctrl:
      LbPumpCtrl.Text = xInfo(421)   ' Pump Ctrl:
      LbInert21.Text = xInfo(249)   ' Inert 21:
      LbAir21.Text = xInfo(10)   ' Air 21:
      LbVacuum.Text = xInfo(576)   ' Vacuum:
      LbInertFuel.Text = xInfo(250)   ' Inert Fuel:
      LbAirPurge.Text = xInfo(11)   ' Air Purge:
      LbAmbientPressure.Text = xInfo(13)   ' Ambient Pressure:
      LbSafety.Text = xInfo(456)   ' Safety :
      LbVesselTemperature.Text = xInfo(586)   ' Vessel  Temperature:

      ' These repeat the indexes used for LbPv, LbPz, LbAir21, LbVacuum and LbTempCtrl, so both
      ' label groups always show the same words.
      Lb0Pv.Text = xInfo(648)   ' Pv:
      Lb0Pz.Text = xInfo(650)   ' Pz:
      Lb0Air21.Text = xInfo(10)   ' Air 21:
      Lb0Vacuum.Text = xInfo(576)  ' Vacuum:
      Lb0TempCtrl.Text = xInfo(521)  ' Temp Ctrl:

      LbPeak.Text = xInfo(449)  ' supprimer Peak by Peak

      ' Clearing first means calling this routine again, for example after a language change,
      ' replaces the items instead of appending a second copy.
      CboManual.Items.Clear()
      CboManual.Items.Add("  " & xInfo(146))  'Voir aussi
      CboManual.Items.Add("  " & xInfo(225))  ' Exploration
      ' This must follow the Add calls. On an empty list the assignment raises an error, which
      ' would be skipped here without notice. The other lists get no selection: Clear leaves their
      ' SelectedIndex at -1.
      CboManual.SelectedIndex = 0
      CboVessel.Items.Clear()
      ' The order of Add calls sets the index each choice gets, not the xInfo number. Here index 0
      ' is xInfo(4) (cylinder) and index 1 is xInfo(3) (sphere). Code that reads SelectedIndex
      ' depends on this order.
      CboVessel.Items.Add("  " & xInfo(4))   ' cyclindre
      CboVessel.Items.Add("  " & xInfo(3))   ' Sphère
      CboNozzle.Items.Clear()
      ' Index 0 of the nozzle list is the Hide entry, followed by Top = 1, Central = 2 and Others
      ' = 3.
      CboNozzle.Items.Add("  " & xInfo(436))  ' Hide
      CboNozzle.Items.Add("  " & xInfo(16))   ' Top
      CboNozzle.Items.Add("  " & xInfo(101))  ' Central
      CboNozzle.Items.Add("  " & xInfo(346))  ' Others
      CboIgniters.Items.Clear()
      ' Others (xInfo 346) is the last item in the igniter, nozzle and both sensor lists, at index
      ' 2, 3, 2 and 2 respectively.
      CboIgniters.Items.Add("  " & xInfo(498))  ' Top and central
      CboIgniters.Items.Add("  " & xInfo(493))  ' Precise
      CboIgniters.Items.Add("  " & xInfo(346))  ' Others
      CboAltitude.Items.Clear()
      CboAltitude.Items.Add("  " & xInfo(625))  ' altitude
      CboAltitude.Items.Add("  " & xInfo(609))  ' Depression
      CboSensor_A.Items.Clear()
      ' Both sensor lists are filled identically, so the same index means the same state for A and
      ' B: 0 not connected, 1 connected, 2 others.
      CboSensor_A.Items.Add("  " & xInfo(267))  ' Not connected
      CboSensor_A.Items.Add("  " & xInfo(268))  ' connected
      CboSensor_A.Items.Add("  " & xInfo(346))  ' Others
      CboSensor_B.Items.Clear()
      CboSensor_B.Items.Add("  " & xInfo(267))  ' not connected
      CboSensor_B.Items.Add("  " & xInfo(268))  ' connected
      CboSensor_B.Items.Add("  " & xInfo(346))  ' Others

      ' These run after all captions and lists are filled, and under the same error handling as
      ' the rest of this routine.
      Init_Users()
      Init_Rights()


   End Sub


End Class
