Imports System.Reflection

' Starts the program's own forms as its start joins them (Form2 as main window, Form3 beside it) on camera frames
' that the test makes, pumps their messages, and answers the modal dialogs they open.
Friend Module Harness
	Public ReadOnly Dialogs As New List(Of String)
	Private answer As Func(Of Form, Boolean)
	Private ReadOnly noted As New HashSet(Of Form)
	Private WithEvents watcher As Timer

	Public Function NewFolder() As String
		Dim dir As String = Path.Combine(Path.GetTempPath(), "wa1-" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(dir)
		Return dir
	End Function

	' One camera a name; each of its frames a plain image of one colour.
	Public Function MakeCameras(ByVal cameras As Dictionary(Of String, Color())) As String
		Dim root As String = NewFolder()
		For Each camera In cameras
			Directory.CreateDirectory(Path.Combine(root, camera.Key))
			For i As Integer = 0 To camera.Value.Length - 1
				Using frame As New Bitmap(64, 48), g As Graphics = Graphics.FromImage(frame)
					g.Clear(camera.Value(i))
					frame.Save(Path.Combine(root, camera.Key, "frame" & i & ".png"), Imaging.ImageFormat.Png)
				End Using
			Next
		Next
		Return root
	End Function

	Public Function StartForms(ByVal cameras As Dictionary(Of String, Color())) As Form3
		Environment.SetEnvironmentVariable("VIDEOCAPX_CAMERAS", MakeCameras(cameras))
		Dialogs.Clear()
		answer = Nothing
		watcher = New Timer With {.Interval = 50, .Enabled = True}
		Dim main As New Form2
		main.Show()
		Pump(200)
		Return MyForms.vcxForm3
	End Function

	Public Sub Finish()
		watcher.Dispose()
		MyForms.vcxForm3.Close()
		MyForms.vcxForm2.Close()
		Pump(100)
	End Sub

	Public Sub Pump(ByVal milliseconds As Integer)
		Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
		Do
			Application.DoEvents()
			Threading.Thread.Sleep(10)
		Loop While Date.Now < until
	End Sub

	' The next modal dialog goes to this handler (True when it has dealt with it) before being noted and closed.
	Public Sub AnswerNext(ByVal handler As Func(Of Form, Boolean))
		answer = handler
	End Sub

	' What a tick of the timer does, run now, as its own tick runs it.
	Public Sub Tick(ByVal timer As Timer)
		GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
	End Sub

	Public Function Field(ByVal owner As Object, ByVal name As String) As Object
		Dim type As Type = owner.GetType()
		Do While type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) Is Nothing
			type = type.BaseType
		Loop
		Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
	End Function

	' Each dialog is noted once; Form5 closes itself, as it does for the program.
	Private Sub watcher_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watcher.Tick
		For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
			If Not f.Modal OrElse Not f.Visible OrElse noted.Contains(f) Then Continue For
			noted.Add(f)
			Dim text As String = If(TryCast(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f), String), String.Join(" | ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
			Dialogs.Add(f.GetType().Name & ": " & text)
			Dim handler As Func(Of Form, Boolean) = answer
			answer = Nothing
			If handler IsNot Nothing AndAlso handler(f) OrElse TypeOf f Is Form5 Then Continue For
			If f.InvokeRequired Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close)) Else f.Close()
		Next
	End Sub

	' The account server's billing stand-in pays no account: a test's own call sets the account, paid or not.
	Public Sub Account(ByVal user As String, ByVal password As String, ByVal paid As Boolean, ByVal allowance As Integer, ByVal used As Integer)
		Dim args As String = String.Join(" ", {Environment.GetEnvironmentVariable("STUB_DB"), user, password, If(paid, 1, 0), allowance, used})
		Using python As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "- " & args) With {.UseShellExecute = False, .RedirectStandardInput = True})
			python.StandardInput.Write("import sqlite3, sys" & vbLf & "with sqlite3.connect(sys.argv[1]) as db:" & vbLf &
				"    db.execute('INSERT OR REPLACE INTO accounts (username, password, paid, allowance, used) VALUES (?, ?, ?, ?, ?)', sys.argv[2:])" & vbLf)
			python.StandardInput.Close()
			python.WaitForExit()
			Assert.Equal(0, python.ExitCode)
		End Using
	End Sub

	Public Sub PumpUntil(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 15)
		Dim until As Date = Date.Now.AddSeconds(seconds)
		Do Until done() OrElse Date.Now > until
			Pump(50)
		Loop
		Assert.True(done())
	End Sub
End Module
