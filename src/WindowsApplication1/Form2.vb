Public Class Form2

	Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		MyForms.vcxForm2 = Me
		vcx.Connected = True
		vcx.Preview = True
		Dim vcxForm3 As New Form3
		MyForms.vcxForm3 = vcxForm3
		vcxForm3.Show()
	End Sub
End Class
