Option Strict Off
Option Explicit On

Module K_INIT

    ''' <summary>
    ''' Sets up the KXW parameter table: cleared, then filled by C_GEN.KXW_Param_Assignments.
    ''' </summary>
    Public Sub Init_KXW_Param(ByRef myParam() As Param_Record)
        KXW_Param_Clear()
        KXW_Param_Assignments()
        myParam = KXW_Param
    End Sub

End Module
