' Simulates the CAN module entry ID_N80 without hardware. The init routine marks the module
' present and valid and loads fixed values into it through SetFun. It also derives a simulated
' ambient pressure from Altitude and sets the input pressures, temperature and status flags. The
' buffer-read routine is then called in place of a real read: each call renews the expiry times,
' sets the same flags again and, while psw is 10, resets both pressures to the ambient value.
' Pambient_simulated is shared between the two, so the init routine has to run first.
Option Strict Off
Option Explicit On
Module I_SIMU

    '*****************************************************************************************************************************************************************************************************************
    ' Simulated TELTEFEN
    Public refresh_temperature As Long                                              ' updated after the TELTEFEN specific temperature refresh time

    Public Const VREF As Single = 4.096

    ''' <summary>
    ''' Must run before CAN_ReadBuffer_Simulated, which reads the Pambient_simulated value set here.
    ''' </summary>
    Public Sub Init_Simulated_TELTEFEN()
        CanMod(ID_N80).modul_exists = True
        CanMod(ID_N80).valid = True

        SetFun(ID_N80, 4126, 0)
        SetFun(ID_N80, 4128, 1)
        SetFun(ID_N80, 4129, 196)                                                   ' firmware version
        SetFun(ID_N80, 4130, 0)
        SetFun(ID_N80, 8230, 0)
        SetFun(ID_N80, 4136, 0)
        SetFun(ID_N80, 8234, 15104)
        SetFun(ID_N80, 8235, 8466)
        SetFun(ID_N80, 12345, 0)
        SetFun(ID_N80, 8790, 2112)
        SetFun(ID_N80, 8791, 1)
        SetFun(ID_N80, 9301, 4095)
        SetFun(ID_N80, 9302, 1023)
        SetFun(ID_N80, 17505, 0)
        SetFun(ID_N80, 17507, 0)
        SetFun(ID_N80, 5223, 0)
        SetFun(ID_N80, 5224, 0)
        SetFun(ID_N80, 5225, 0)
        SetFun(ID_N80, 5226, 0)
        SetFun(ID_N80, 17500, 0)
        SetFun(ID_N80, 5227, 0)
        SetFun(ID_N80, 17509, 0)
        SetFun(ID_N80, 17510, 0)
        SetFun(ID_N80, 17529, 0)
        SetFun(ID_N80, 17531, 0)
        SetFun(ID_N80, 5247, 0)
        SetFun(ID_N80, 5248, 0)
        SetFun(ID_N80, 5249, 0)
        SetFun(ID_N80, 5250, 0)
        SetFun(ID_N80, 17524, 0)
        SetFun(ID_N80, 5251, 0)
        SetFun(ID_N80, 17533, 0)
        SetFun(ID_N80, 17534, 0)
        SetFun(ID_N80, 5262, 0)
        SetFun(ID_N80, 5263, 0)
        SetFun(ID_N80, 13456, 0)
        SetFun(ID_N80, 9361, 0)
        SetFun(ID_N80, 13458, 0)
        SetFun(ID_N80, 13459, 0)
        SetFun(ID_N80, 5277, 0)
        SetFun(ID_N80, 5278, 0)
        SetFun(ID_N80, 13471, 0)
        SetFun(ID_N80, 9376, 0)
        SetFun(ID_N80, 13473, 0)
        SetFun(ID_N80, 13474, 0)

        ' Paras
        SetFun(ID_N80, 5291, 3)
        SetFun(ID_N80, 17580, 0.00122)
        SetFun(ID_N80, 5297, 3)
        SetFun(ID_N80, 17586, 1.01)
        SetFun(ID_N80, 17587, 2)

        ' Settings
        SetFun(ID_N80, 13494, 22001)
        SetFun(ID_N80, 13495, 1)
        SetFun(ID_N80, 13496, 44335)
        SetFun(ID_N80, 13497, 538985283)
        SetFun(ID_N80, 13498, 44335)
        SetFun(ID_N80, 13499, 538985283)

        ' Supply voltage
        SetFun(ID_N80, 17577, VREF)                                                 ' Vref (4.096 V)

        ' Ambient pressure
        Pambient_simulated = 1013 * ((1.0 - 0.0065 * Altitude / 288.15) ^ 5.255)
        ' The ambient value above is the standard barometric formula with Altitude in metres: 0 m
        ' gives 1013 and 1000 m gives about 899. Both pressures start at it.
        PBv = Pambient_simulated            ' initialize with ambient pressure
        PAz = Pambient_simulated

        ' Input temperature
        Tx = 21.45

        ' These are the same flag values that each CAN_ReadBuffer_Simulated call sets, so the
        ' simulated inputs read as ready and valid from the start.
        IOL_ready = 1
        IOL_Pv = True
        IOL_Pz = True
        RTD = True
        Pv_status = 1
        Pz_status = 1
        Tx_status = 1
        Pv_status_valid = True
        Pz_status_valid = True
        Tx_status_valid = True
    End Sub

    Public Sub CAN_ReadBuffer_Simulated()

        ' An error in any assignment is skipped and the following lines still run.
        On Error Resume Next

        CAN.used = True
        CAN.expired = RealTime(10)
        CanMod(ID_N80).expired = RealTime(10)
        CanMod(ID_N80).valid = True

        ' this always:
        comm = 1
        ' Set again on every call, so the simulated inputs stay reported as present and valid
        ' whatever changed them since the previous call.
        IOL_ready = 1
        IOL_Pv = True
        IOL_Pz = True
        RTD = True
        Pv_status = 1
        Pz_status = 1
        Tx_status = 1
        Pv_status_valid = True
        Pz_status_valid = True
        Tx_status_valid = True
        refresh_Pv = True
        refresh_Pz = True

        ' Only while psw is 10 are both pressures pulled back to the ambient value; otherwise they
        ' keep their last assigned value.
        If psw = 10 Then
            PBv = Pambient_simulated
            PAz = Pambient_simulated
        End If

    End Sub

End Module
