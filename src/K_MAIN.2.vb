Option Strict Off
Option Explicit On
Partial Friend Class K_MAIN
	Inherits System.Windows.Forms.Form

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose, not from the finalizer;
		' components may be Nothing.
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer

	''' <summary>
	''' WithEvents lets Handles clauses attach to this timer's events.
	''' </summary>
	Public WithEvents Timer_Main As System.Windows.Forms.Timer

	Dim Edit_Test As Boolean = False
	Dim FormLoaded As Boolean = False
	
	Dim ProcDefault As Boolean = False
	Dim ProcRefresh As Boolean = False
	Dim ProcValid As Boolean = False
End Class
