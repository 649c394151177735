' Declares shared module-level tables: one VxPx_Record array and five Param_Record arrays.
Option Strict Off
Option Explicit On

Partial Module C_GEN

	''' <summary>
	''' An upper bound of 256 gives 257 elements, indexed 0 through 256.
	''' </summary>
	Public VxPx(256) As VxPx_Record

	''' <summary>
	''' Each bound of 2000 gives 2001 elements, indexed 0 through 2000.
	''' </summary>
	Public TORDAVEX_Param(2000) As Param_Record
	Public KXW_Param(2000) As Param_Record
	Public MMC_Param(2000) As Param_Record
	Public MTC_Param(2000) As Param_Record
	Public SIP_Param(2000) As Param_Record

End Module
