Public Class StartTests

	<Fact>
	Public Sub TheSplashComesFirstThenTheMainWindowWithTheCameraAndTheWizardBesideIt()
		Dim cameras As New Dictionary(Of String, Color())
		cameras("Porch") = {Color.Red}
		Environment.SetEnvironmentVariable("VIDEOCAPX_CAMERAS", MakeCameras(cameras))
		Dim app As New Global.WindowsApplication1.My.MyApplication
		Dim seen As New List(Of String)
		Dim watch As New Timer With {.Interval = 50, .Enabled = True}
		AddHandler watch.Tick, Sub()
								   For Each f As Form In Application.OpenForms
									   If f.Visible AndAlso Not seen.Contains(f.Name) Then seen.Add(f.Name)
								   Next
								   If MyForms.vcxForm3 IsNot Nothing AndAlso MyForms.vcxForm3.Visible AndAlso app.SplashScreen Is Nothing Then
									   watch.Stop()
									   Dim main As Form2 = MyForms.vcxForm2
									   Assert.Equal(Color.Red.ToArgb(), CType(main.vcx.BackgroundImage, Bitmap).GetPixel(1, 1).ToArgb())
									   Assert.True(main.txtStatus.Multiline And main.txtStatus.ReadOnly)
									   Assert.True(MyForms.vcxForm3.Left >= main.Right, main.Bounds.ToString() & MyForms.vcxForm3.Bounds.ToString())
									   MyForms.vcxForm3.Close()
									   main.Close()
								   End If
							   End Sub
		app.Run(New String() {})
		Assert.Equal({"Form9", "Form2", "Form3"}, seen)
	End Sub

	Private Shared Function Visible(ByVal title As String) As Boolean
		Using search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --name ""^" & title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
			search.StandardOutput.ReadToEnd()
			search.WaitForExit()
			Return search.ExitCode = 0
		End Using
	End Function

	<Fact>
	Public Sub CloseOnTheModePageEndsTheProgram()
		' The wizard always opens at the same place, so CLOSE stands where it stands in the test's own wizard.
		Dim cameras As New Dictionary(Of String, Color())
		cameras("Porch") = {Color.Red}
		Dim wizard As Form3 = StartForms(cameras)
		Dim close As Point = wizard.closeButton.PointToScreen(New Point(wizard.closeButton.Width \ 2, wizard.closeButton.Height \ 2))
		Finish()
		Using program As Process = Process.Start(New ProcessStartInfo("mono", "WindowsApplication1.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
			Dim until As Date = Date.Now.AddSeconds(60)
			Do Until (Visible("Begin Monitoring Wizard") And Not Visible("Loading")) OrElse Date.Now > until
				Threading.Thread.Sleep(250)
			Loop
			Process.Start("xdotool", "mousemove " & close.X & " " & close.Y & " click 1").WaitForExit()
			Dim ended As Boolean = program.WaitForExit(10000)
			If Not ended Then program.Kill()
			Assert.True(ended)
			Assert.Equal(0, program.ExitCode)
		End Using
	End Sub
End Class
