Public Class Form5

	Private Sub aa_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aa.Tick
		aa.Enabled = False
		Me.Close()
	End Sub
End Class
