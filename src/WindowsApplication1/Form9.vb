Public Class Form9

	<System.Runtime.InteropServices.DllImport("msvcr71.dll", CallingConvention:= _
	  System.Runtime.InteropServices.CallingConvention.Cdecl)> _
	  Public Shared Function _controlfp( _
	  ByVal n As Integer, _
	  ByVal mask As Integer _
	  ) As Integer
	End Function

	Public Const _RC_NEAR As Integer = &H0
	Public Const _PC_53 As Integer = &H10000
	Public Const _EM_INVALID As Integer = &H10
	Public Const _EM_ZERODIVIDE As Integer = &H8
	Public Const _EM_OVERFLOW As Integer = &H4
	Public Const _EM_UNDERFLOW As Integer = &H2
	Public Const _EM_INEXACT As Integer = &H1
	Public Const _EM_DENORMAL As Integer = &H80000
	Public Const _CW_DEFAULT As Integer = (_RC_NEAR + _PC_53 + _
		_EM_INVALID + _EM_ZERODIVIDE + _EM_OVERFLOW + _
		_EM_UNDERFLOW + _EM_INEXACT + _EM_DENORMAL)

	Public Sub New()
		MyBase.New()
		_controlfp(_CW_DEFAULT, &HFFFFF)
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

	Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

	End Sub
End Class
