Public Class Form5

	Private Sub closeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeTimer.Tick
		closeTimer.Enabled = False
		Me.Close()
	End Sub
End Class
