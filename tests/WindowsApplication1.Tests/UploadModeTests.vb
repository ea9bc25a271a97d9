Public Class UploadModeTests
	Implements IDisposable

	Private ReadOnly wizard As Form3
	Private ReadOnly folder As String = NewFolder()
	Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

	Public Sub New()
		Dim cameras As New Dictionary(Of String, Color())
		cameras("A moving") = {Color.Black, Color.White}
		cameras("B still") = {Color.Gray, Color.Gray}
		wizard = StartForms(cameras)
		wizard.uploadModeRadio.Checked = True
		wizard.modeNextButton.PerformClick()
		wizard.saveFolderBox.Text = folder
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		Finish()
		Threading.Thread.CurrentThread.CurrentCulture = culture
	End Sub

	Private ReadOnly Property Log As String
		Get
			Return MyForms.vcxForm2.txtStatus.Text
		End Get
	End Property

	Private Sub Begin(ByVal user As String, ByVal password As String)
		wizard.usernameBox.Text = user
		wizard.passwordBox.Text = password
		wizard.TabControl1.SelectedTab = wizard.TabPage3
		wizard.monitorButton.PerformClick()
	End Sub

	Private Function Files(ByVal subfolder As String) As String()
		Return If(Directory.Exists(Path.Combine(folder, subfolder)), Directory.GetFiles(Path.Combine(folder, subfolder)), New String() {})
	End Function

	<Fact>
	Public Sub LoginPageRefusesAngleBracketsGoesOnOtherwiseAndGoesBack()
		For Each login In {({"bob<x", "pw1"}), ({"bob", "pw>1"})}
			wizard.usernameBox.Text = login(0)
			wizard.passwordBox.Text = login(1)
			wizard.loginNextButton.PerformClick()
			Assert.Same(wizard.TabPage0, wizard.TabControl1.SelectedTab)
			Assert.Equal("", wizard.usernameBox.Text & wizard.passwordBox.Text)
		Next
		Assert.Equal(2, Dialogs.Where(Function(d) d.EndsWith("Invalid Username entered.")).Count())
		For Each login In {({"carol", ""}), ({"carol", "secret9"})}
			wizard.TabControl1.SelectedTab = wizard.TabPage0
			wizard.usernameBox.Text = login(0)
			wizard.passwordBox.Text = login(1)
			wizard.loginNextButton.PerformClick()
			Assert.Same(wizard.TabPage1, wizard.TabControl1.SelectedTab)
		Next
		wizard.TabControl1.SelectedTab = wizard.TabPage0
		wizard.loginBackButton.PerformClick()
		Assert.Same(wizard.TabPage4, wizard.TabControl1.SelectedTab)
	End Sub

	<Fact>
	Public Sub TheLoginCheckRefusesWhatTheAccountServerRefuses()
		Account("unpaid", "pw", False, 50000000, 0)
		Account("wrongpw", "right", True, 50000000, 0)
		Account("full", "pw", True, 1000, 2000)
		For Each login In {({"", "pw"}), ({"a<b", "pw"}), ({"nobody", "pw"}), ({"wrongpw", "wrong"}), ({"unpaid", "pw"}), ({"full", "pw"})}
			Begin(login(0), login(1))
			Pump(100)
			Assert.Equal("BEGIN MONITORING", wizard.monitorButton.Text)
		Next
		Assert.Equal(2, Dialogs.Where(Function(d) d.EndsWith("Invalid Username entered.")).Count())
		Assert.Contains(Dialogs, Function(d) d.Contains("Login name invalid."))
		Assert.Contains(Dialogs, Function(d) d.Contains("Password invalid."))
		Assert.Contains("Account has not been activated or has expired.", Log)
		Assert.Contains("Your space limit of .00meg has been exceeded.", Log)
		Assert.Equal("Space limit exceeded", wizard.loginStatusLabel.Text)
	End Sub

	<Fact>
	Public Sub MotionTakesAPendingPhotoAndSendsOneTextMessage()
		Account("mover", "pw", True, 50000000, 0)
		wizard.phoneNumberBox.Text = "447700900123"
		Begin("mover", "pw")
		Assert.Equal("DISCONNECT", wizard.monitorButton.Text)
		Assert.Contains(Dialogs, Function(d) d.StartsWith("Form6"))
		PumpUntil(Function() Log.Contains("Photo saved as " & folder & "\Pending\mover"))
		Pump(1500)
		Assert.Contains("A text message has been sent to 447700900123" & vbNewLine & "You have 9 messages left", Log)
		Assert.Single(Log.Split({"A text message has been sent"}, StringSplitOptions.None).Skip(1))
	End Sub

	<Fact>
	Public Sub APendingPhotoIsUploadedRecordedAndMovedToSent()
		' Month names of other lengths than three letters.
		Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
		Account("uploader", "pw", True, 50000000, 0)
		Begin("uploader", "pw")
		PumpUntil(Function() Files("Sent").Length > 0)
		wizard.cams.SelectedIndex = 1
		PumpUntil(Function() Files("Pending").Length = 0)
		Dim sent As String = Files("Sent")(0)
		Dim uploaded As String = Path.Combine(Environment.GetEnvironmentVariable("STUB_FTP_DIR"), Path.GetFileName(sent))
		Assert.Equal(File.ReadAllBytes(sent), File.ReadAllBytes(uploaded))
		Assert.Contains("Connected to upload server", Log)
		Assert.Contains("Photoname added to online db.", Log)
		Assert.Contains("meg of space remaining.", Log)

		' A photo taken while an upload waits on the window keeps its own name, and each photo reaches the server.
		Dim before As Integer = Files("Sent").Length
		Threading.Thread.Sleep(1000)
		Tick(wizard.regularPhotoTimer)
		Tick(wizard.pendingUploadTimer)
		Threading.Thread.Sleep(2000)
		Tick(wizard.regularPhotoTimer)
		PumpUntil(Function() Files("Sent").Length = before + 2 AndAlso Files("Pending").Length = 0)
		For Each sent In Files("Sent")
			Assert.Equal(File.ReadAllBytes(sent), File.ReadAllBytes(Path.Combine(Environment.GetEnvironmentVariable("STUB_FTP_DIR"), Path.GetFileName(sent))))
		Next
	End Sub

	<Fact>
	Public Sub UploadStopsMonitoringWhenTheSpaceRunsOutOrTheAccountExpires()
		Account("small", "pw", True, 1000, 0)
		Begin("small", "pw")
		PumpUntil(Function() wizard.loginStatusLabel.Text = "Space limit exceeded." AndAlso Log.EndsWith("Disconnected" & vbNewLine))
		Assert.False(wizard.monitorButton.Enabled)
		Assert.False(wizard.uploadMotionTimer.Enabled)
		Assert.Contains("has been exceeded.", Log)

		wizard.monitorButton.Enabled = True
		wizard.monitorButton.Text = "BEGIN MONITORING"
		Account("lapsing", "pw", True, 50000000, 0)
		Begin("lapsing", "pw")
		Account("lapsing", "pw", False, 50000000, 0)
		PumpUntil(Function() Dialogs.Any(Function(d) d.Contains("Your account has expired.")))
		Assert.Equal("BEGIN MONITORING", wizard.monitorButton.Text)
		Assert.False(wizard.uploadMotionTimer.Enabled)

		' The test starts this upload itself, so that no tick of the timer starts another one meanwhile.
		Account("nospace", "pw", True, 0, 0)
		Begin("nospace", "pw")
		wizard.pendingUploadTimer.Enabled = False
		PumpUntil(Function() Files("Pending").Any(Function(photo) Path.GetFileName(photo).StartsWith("nospace")))
		Tick(wizard.pendingUploadTimer)
		PumpUntil(Function() Log.Contains("Error writing space allocations."))
		PumpUntil(Function() Log.EndsWith("Disconnected" & vbNewLine & "A problem occured when attempting to add filename to database" & vbNewLine))
		Assert.Equal("BEGIN MONITORING", wizard.monitorButton.Text)
		Assert.False(wizard.uploadMotionTimer.Enabled)
		Assert.DoesNotContain(Dialogs, Function(d) d.StartsWith("Form5"))
	End Sub

	<Fact>
	Public Sub InactivityClosesTheConnectionAndDisconnectWaitsForTheUploadThenReports()
		Account("idle", "pw", True, 50000000, 0)
		wizard.cams.SelectedIndex = 1
		Begin("idle", "pw")
		Tick(wizard.inactivityTimer)
		Tick(wizard.inactivityTimer)
		Assert.Contains("Inactivity confirmed. Closing connections", Log)
		Assert.Contains("Motion sensing active..", Log)

		Dim uploading As Reflection.FieldInfo = GetType(Form3).GetField("uploadInProgress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
		uploading.SetValue(wizard, True)
		AnswerNext(Function(dialog)
					   uploading.SetValue(wizard, False)
					   Return False
				   End Function)
		wizard.monitorButton.PerformClick()
		Assert.Contains(Dialogs, Function(d) d.StartsWith("Form5"))
		Assert.Contains(Dialogs, Function(d) d.Contains("Your Pending folder is"))
		Assert.EndsWith("Disconnected" & vbNewLine, Log)
		Assert.Equal("BEGIN MONITORING", wizard.monitorButton.Text)
	End Sub
End Class
