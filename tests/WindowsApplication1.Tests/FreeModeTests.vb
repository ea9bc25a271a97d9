<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class FreeModeTests
	Implements IDisposable

	Private ReadOnly wizard As Form3

	Public Sub New()
		Dim cameras As New Dictionary(Of String, Color())
		cameras("A moving") = {Color.Black, Color.White}
		cameras("B still") = {Color.Gray, Color.Gray}
		wizard = StartForms(cameras)
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		Finish()
	End Sub

	<Fact>
	Public Sub ModePageFreeThenNextLeadsToFileSettings()
		wizard.freeModeRadio.Checked = True
		wizard.modeNextButton.PerformClick()
		Assert.Same(wizard.TabPage1, wizard.TabControl1.SelectedTab)
		Assert.Equal("Non upload mode choosen", wizard.loginStatusLabel.Text)
		Assert.False(wizard.usernameBox.Enabled)
	End Sub

	<Fact>
	Public Sub FileSettingsRefusesAMissingFolderTakesAChosenOneAndShowsASavedPhoto()
		wizard.freeModeRadio.Checked = True
		wizard.modeNextButton.PerformClick()
		Dim startup As String = wizard.saveFolderBox.Text
		wizard.saveFolderBox.Text = "/no/such/folder"
		wizard.saveFolderBox.Focus()
		wizard.fileSettingsNextButton.Focus()
		Pump(300)
		Assert.Contains(Dialogs, Function(d) d.Contains("does not exist"))
		Assert.Equal(startup, wizard.saveFolderBox.Text)

		Dim chosen As String = NewFolder()
		AnswerNext(Function(dialog)
					   wizard.saveFolderDialog.SelectedPath = chosen
					   CType(Field(wizard.saveFolderDialog, "okButton"), Button).PerformClick()
					   Return True
				   End Function)
		wizard.changeFolderButton.PerformClick()
		Assert.Equal(chosen, wizard.saveFolderBox.Text)

		Directory.CreateDirectory(Path.Combine(chosen, "NonUpload"))
		Dim photo As String = Path.Combine(chosen, "NonUpload", "photo.jpg")
		Using image As New Bitmap(40, 30)
			image.Save(photo, Imaging.ImageFormat.Jpeg)
		End Using
		AnswerNext(Function(dialog)
					   CType(Field(wizard.viewPhotoDialog, "fileNameComboBox"), ComboBox).Text = photo
					   CType(Field(wizard.viewPhotoDialog, "openSaveButton"), Button).PerformClick()
					   Return True
				   End Function)
		wizard.viewPhotosButton.PerformClick()
		Assert.Equal(photo, MyForms.vcxForm8.Label1.Text)
		Assert.Equal(New Size(40, 30), MyForms.vcxForm8.PictureBox1.Image.Size)
		Assert.Contains(Dialogs, Function(d) d.StartsWith("Form8"))
	End Sub

	<Fact>
	Public Sub CameraPageListsTheCamerasReconnectsSetsSensitivityAndShowsTheSource()
		Dim camera As AxVIDEOCAPXLib.AxVideoCapX = MyForms.vcxForm2.vcx
		wizard.TabControl1.SelectedTab = wizard.TabPage2
		Assert.Equal({"A moving", "B still"}, wizard.cams.Items.Cast(Of String)())
		Assert.Equal(Color.Black.ToArgb(), CType(camera.BackgroundImage, Bitmap).GetPixel(1, 1).ToArgb())
		wizard.cams.SelectedIndex = 1
		Assert.Equal(1, camera.VideoDeviceToUse)
		Assert.True(camera.Connected)
		Assert.Equal(Color.Gray.ToArgb(), CType(camera.BackgroundImage, Bitmap).GetPixel(1, 1).ToArgb())

		wizard.sensitivityBar.Value = 40
		wizard.sensitivityBar.GetType().GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(wizard.sensitivityBar, {EventArgs.Empty})
		Assert.Equal("40", wizard.sensitivityBox.Text)

		wizard.Command6.PerformClick()
		Assert.Contains(Dialogs, Function(d) d.Contains("Camera: B still"))
	End Sub

	<Fact>
	Public Sub SmsPageNextAndBack()
		wizard.TabControl1.SelectedTab = wizard.TabPage5
		wizard.smsNextButton.PerformClick()
		Assert.Same(wizard.TabPage3, wizard.TabControl1.SelectedTab)
		wizard.TabControl1.SelectedTab = wizard.TabPage5
		wizard.smsBackButton.PerformClick()
		Assert.Same(wizard.TabPage2, wizard.TabControl1.SelectedTab)
	End Sub

	<Fact>
	Public Sub MonitoringInFreeModePhotographsMotionAndRegularlyThenReportsTheFolders()
		Dim folder As String = NewFolder()
		wizard.freeModeRadio.Checked = True
		wizard.modeNextButton.PerformClick()
		wizard.saveFolderBox.Text = folder
		wizard.vidsize.SelectedIndex = 0
		wizard.TabControl1.SelectedTab = wizard.TabPage3
		wizard.monitorButton.PerformClick()
		Assert.Contains(Dialogs, Function(d) d.StartsWith("Form6: Motion Detection will begin in 10 seconds"))
		Assert.Equal("STOP", wizard.monitorButton.Text)
		Assert.Equal(21600000, wizard.regularPhotoTimer.Interval)
		Dim photos As Func(Of String()) = Function() Directory.GetFiles(Path.Combine(folder, "NonUpload"))
		PumpUntil(Function() photos().Length >= 2)
		Using photo As Image = Image.FromFile(photos()(0))
			Assert.Equal(New Size(160, 120), photo.Size)
			Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, photo.RawFormat.Guid)
		End Using

		wizard.cams.SelectedIndex = 1
		Pump(600)
		Dim still As Integer = photos().Length
		Pump(1000)
		Assert.Equal(still, photos().Length)
		Tick(wizard.regularPhotoTimer)
		Assert.Equal(still + 1, photos().Length)

		wizard.monitorButton.PerformClick()
		Assert.Equal("BEGIN MONITORING", wizard.monitorButton.Text)
		Assert.Contains(Dialogs, Function(d) d.Contains("Your NonUpload folder is: ") And d.Contains("Your Sent folder is          : 0k"))
		Dim log As String = MyForms.vcxForm2.txtStatus.Text
		Assert.Contains("Awaiting motion detection..", log)
		Assert.Contains("Taking Regular Check Photo", log)
		Assert.Contains("Stopped.", log)
	End Sub
End Class
