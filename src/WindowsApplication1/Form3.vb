Imports System.IO
Imports System.Net
Imports System.Runtime.InteropServices

Public Class Form3

    <DllImport("msvcr71.dll", EntryPoint:="_controlfp", CallingConvention:=CallingConvention.Cdecl)>
    Public Shared Function _controlfp(ByVal n As Integer, ByVal mask As Integer) As Integer
    End Function

    Public Const _RC_NEAR As Integer = &H0
    Public Const _PC_53 As Integer = &H10000
    Public Const _EM_INVALID As Integer = &H10
    Public Const _EM_ZERODIVIDE As Integer = &H8
    Public Const _EM_OVERFLOW As Integer = &H4
    Public Const _EM_UNDERFLOW As Integer = &H2
    Public Const _EM_INEXACT As Integer = &H1
    Public Const _EM_DENORMAL As Integer = &H80000
    Public Const _CW_DEFAULT As Integer = _RC_NEAR Or _PC_53 Or _
        _EM_INVALID Or _EM_ZERODIVIDE Or _EM_OVERFLOW Or _
        _EM_UNDERFLOW Or _EM_INEXACT Or _EM_DENORMAL

    Private statusLength As Integer
    Private tempText As String
    Private hConnection As Integer
    Private hOpen As Integer
    Private hFile As Integer
    Private dwType As Integer
    Private dwSeman As Integer
    Private photoName As String
    Private spaceExceeded As Boolean
    Private uploadMode As Boolean
    Private textSent As Boolean
    Private uploadInProgress As Boolean
    Private localFileRemoved As Boolean
    Private checkingInactivity As Boolean
    Private connectionsClosed As Boolean
    Private startupDir As String
    Private connectionKey As String
    Private ftpServer As String
    Private ftpUser As String
    Private ftpPassword As String

    Public Sub New()

        MyBase.New()

        'This allows control of .net's default precision
        _controlfp(_CW_DEFAULT, &HFFFFF)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub uploadMotionTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles uploadMotionTimer.Tick
        Dim motion As Integer
        motion = MyForms.vcxForm2.vcx.DetectMotion()
        If motion > 100 - sensitivityBar.Value Then
            If uploadModeRadio.Checked = True Then
                If textSent = False Then
                    SendTextAlert()
                    textSent = True
                End If
            End If
            TakePendingPhoto()
        End If
    End Sub

    Private Sub openconnect()
        'Attempt to open connection to upload server
        On Error GoTo L0
        Dim connectionData As New ConnectionDataPage
        Dim attempts As Short
        attempts = 1
        connectionKey = CStr(connectionData.GetPage())
        ftpServer = CStr(connectionData.GetServer(connectionKey))
        ftpUser = CStr(connectionData.GetUser(connectionKey))
        ftpPassword = CStr(connectionData.GetPassword(connectionKey))
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        Status("Making initial connection to upload server..")
        hConnection = InternetConnect(hOpen, ftpServer, 0, ftpUser, ftpPassword, 1, dwSeman, 0)
        If hConnection = 0 Then
            Exit Sub
        End If
        Status("Connected to upload server at " & Format(Now, "ddMMyy HH:mm"))
        Exit Sub
L0:
        If attempts < 4 Then
            attempts = attempts + 1
            StopMonitoring()
            Status("Attempting to reconnect")
            Resume
        Else
            MsgBox("An error has occured whilst attempting to access the internet." & vbNewLine & "As a result the application will close.")
            End
        End If
    End Sub

    Private Sub TakePendingPhoto()
        Dim photoName As String = usernameBox.Text & Now.ToString("ddMMMyyyyHHmmss", Globalization.CultureInfo.InvariantCulture) & ".jpg"
        MyForms.vcxForm2.vcx.SaveFrameJPG(saveFolderBox.Text & "\Pending\" & photoName, 95)
        Status("Photo taken at " & photoName)
        Status("Photo saved as " & saveFolderBox.Text & "\Pending\" & photoName)
    End Sub

    Private Sub TakeNonUploadPhoto()
        photoName = usernameBox.Text & Format(Now, "ddMMMyyyyHHmmssff") & ".jpg"
        MyForms.vcxForm2.vcx.SaveFrameJPG(saveFolderBox.Text & "\NonUpload\" & photoName, 95)
        Status("Photo taken at " & photoName)
        Status("Photo saved as " & saveFolderBox.Text & "\NonUpload\" & photoName)
        Status("Idle..")
    End Sub

    Private Function fileupload()
        checkconnectstatus()
        If FtpPutFile(hConnection, saveFolderBox.Text & "\Pending\" & photoName, photoName, dwType, 0) = False Then
            If Marshal.GetLastWin32Error() = 12031 Then
                Status("Internet connection reset at:" & Format(Now, "ddMMyy HH:mm"))
                Status("Attempting Re-connection")
            End If
            'Error code 12031-the connection with the server has been reset.
            If hConnection <> 0 Then InternetCloseHandle(hConnection)
            hConnection = 0
            checkconnectstatus()
            fileupload = False
        Else
            Status(saveFolderBox.Text & "\Sent\" & photoName & " uploaded at " & Format(Now, "HH:mm:ss"))
            fileupload = True
        End If
    End Function

    Private Function fileupdate()
        checkconnectstatus()
        Dim filelen As Long = FileLength(saveFolderBox.Text & "\Pending\" & photoName)

        Dim url As String
        url = "http://www.ralbebex.example/chkputfilenameSQL.php?fusername=" & Uri.EscapeDataString(Me.usernameBox.Text) & "&fpassword=" & Uri.EscapeDataString(Me.passwordBox.Text) & "&namestamp=" & Uri.EscapeDataString(Me.photoName) & "&filesize=" & filelen
        Dim req1 As WebRequest = WebRequest.Create(url)   'Creates a WebRequest
        Dim res1 As WebResponse 'Creates a WebResponse
        Dim stream1 As Stream 'Creates a stream to get the respone
        Try
            res1 = req1.GetResponse  'WebResponse = used to get the Response.
            stream1 = res1.GetResponseStream
        Catch ex As Exception
            Status("There is a problem connecting to the internet")
            If hConnection <> 0 Then InternetCloseHandle(hConnection)
            hConnection = 0
            checkconnectstatus()
            Try
                res1 = req1.GetResponse  'WebResponse = used to get the Response.
                stream1 = res1.GetResponseStream
            Catch excpt2 As Exception
                If stream1 IsNot Nothing Then stream1.Close()
                fileupdate = False
                Exit Function
            End Try
        End Try
        Dim rd As New StreamReader(stream1)

        Dim nameAdded As String = rd.ReadLine
        If nameAdded = "1" Then
            Status("Photoname added to online db.")
        ElseIf nameAdded = "0" Then
            Status("Photoname NOT added to db")
        End If

        Dim spaceAdjusted As String = rd.ReadLine
        If spaceAdjusted = "1" Then
        ElseIf spaceAdjusted = "0" Then
            Status("Problem adjusting space allocation. Email sent to Garvalix.")
        End If

        Dim allowance As Integer = rd.ReadLine
        Dim used As Integer = rd.ReadLine
        Dim accountStatus As Integer = rd.ReadLine
        rd.Close()

        Select Case accountStatus

            Case "0"

                Status("Account has not been activated or has expired. Contact support@ralbebex.example")
                rd.Close()
                stream1.Close()
                StopMonitoring()
                Status("Closing Connections....")
                Status("Disconnected")
                MsgBox("Your account has expired." + vbNewLine & "Please visit the website to reactivate.")
                fileupdate = False
                Exit Function
            Case "1"
            Case Else

        End Select

        If allowance = 0 Then
            Status("Error writing space allocations.")

            uploadInProgress = False
            CloseConnections()
            fileupdate = False
            Exit Function
        End If
        If used > allowance Then
            Status("Your space limit of " & (allowance / 1024 / 1024).ToString("##,###.00") & "meg has been exceeded.")
            Status("You have currently used " & (used / 1024 / 1024).ToString("##,###.00") & "meg.")
            Status("Please visit our website to increase or renew your space allocation.")
            statuschange()
            spaceExceeded = True

            uploadInProgress = False
            loginStatusLabel.Text = "Space limit exceeded."
            monitorButton.Text = "BEGIN MONITORING"
            monitorButton.Enabled = False
            stream1.Close()
            rd.Close()
            CloseConnections()
            fileupdate = True
            Exit Function
        Else
            Status("Space allocation confirmed.")
            Status("You have " & ((allowance - used) / 1024 / 1024).ToString("##,###.00") & "meg of space remaining.")
            fileupdate = True
        End If
    End Function

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Object
        On Error GoTo L0
        hOpen = InternetOpen("RalbeBex", 0, vbNullString, vbNullString, 0)
        If hOpen = 0 Then
            MsgBox("An error has occured on opening.")
            End
        End If
        dwType = 1
        dwSeman = 0
        hConnection = 0
        tooltips()

        sensitivityBar.Value = 90
        sensitivityBox.Text = sensitivityBar.Value
        sensitivityBox.BackColor = Color.White
        For i = 0 To MyForms.vcxForm2.vcx.GetVideoDeviceCount - 1
            cams.Items.Add(MyForms.vcxForm2.vcx.get_GetVideoDeviceName(i))
        Next
        cams.SelectedIndex = 0
        vidsize.SelectedIndex = 1
        photoIntervalBox.SelectedIndex = 1

        MyForms.vcxForm2.vcx.SetTextOverlay(0, "TIME", 0, 0, "Tahoma", 15, RGB(255, 0, 0), -1)
        startupDir = Application.StartupPath
        saveFolderBox.Text = startupDir
        saveFolderBox.SelectionLength = 0
        TabControl1.HotTrack = True

        Me.Width = 425
        Me.Height = 450
        Me.Top = 30
        Me.Left = 360

        Exit Sub
L0:
        MsgBox("An error has occured on opening. Please report" & vbNewLine & "The following error message to support@ralbebex.example" & vbNewLine & Err.Description & " " & Err.Number)
        End

    End Sub

    Private Sub sensitivityBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles sensitivityBar.Scroll
        sensitivityBox.Text = sensitivityBar.Value
    End Sub

    Private Sub tooltips()
        Dim tips As New ToolTip
        tips.AutoPopDelay = 5000
        tips.InitialDelay = 1000
        tips.ReshowDelay = 100

        tips.SetToolTip(sensitivityBar, "The recommended setting is 90 but depending on youir camera and the " & vbNewLine & "amount of light this may change. We recommend you experiment " & vbNewLine & "with the 'Sensitivity Tester' which can be found under the tools menu")
        tips.SetToolTip(saveFolderBox, "The directory on your machine where photos will be stored.")
        tips.SetToolTip(uploadModeRadio, "To upload photos to the server you must first have an account with RalbeBex")
        tips.SetToolTip(freeModeRadio, "If you only want to have any photos saved to your local hard drive")
        tips.SetToolTip(usernameBox, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        tips.SetToolTip(passwordBox, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        tips.SetToolTip(createAccountButton, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        tips.SetToolTip(cams, "Your camera should be already selected here but if you have more than one camera " & vbNewLine & "installed on your machine select the camera that you wish to view from")
        tips.SetToolTip(vidsize, "Changing the image size will change the size of the photo image " & vbNewLine & "taken by your pc and subsequently change the space used per " & vbNewLine & "photo on your computer. Experiment to find which image size " & vbNewLine & "is most suitable")
        tips.SetToolTip(phoneNumberBox, "If you are uploading files to the server you may also wish to recieve " & vbNewLine & "a text message to your phone if any motion is detected. You have a " & vbNewLine & "limit per month of 10 text messages. Make sure you enter the full " & vbNewLine & "international dialling code for your mobile phone")
        tips.SetToolTip(photoIntervalBox, "For your own peace of mind you may wish to have a photo taken at " & vbNewLine & "certain intervals regardless of any motion being detected")
        tips.SetToolTip(Command6, "Camera settings")
        tips.SetToolTip(changeFolderButton, "Change directory")
    End Sub

    Private Sub CloseConnections()
        Status("Closing Connections....")
        Dim counter As Short = 0
        Do While uploadInProgress = True
            Dim frmClosing As New Form5
            frmClosing.ShowDialog()
            frmClosing.Refresh()
            counter = counter + 1
            If counter = 5 Then
                Status("There seems to be a problem completing this final process.")
                Status("The application will now close.")
                MsgBox("There seems to be a problem completing this final process." & vbNewLine & "The application will now close.")
                End
            End If
        Loop
        monitorButton.Text = "BEGIN MONITORING"
        System.Windows.Forms.Cursor.Current = Cursors.Default
        uploadMotionTimer.Enabled = False
        pendingUploadTimer.Enabled = False
        inactivityTimer.Enabled = False
        regularPhotoTimer.Enabled = False
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        hConnection = 0
        System.GC.Collect()
        Status("Disconnected")
    End Sub

    Private Sub StopMonitoring()
        monitorButton.Text = "BEGIN MONITORING"
        System.Windows.Forms.Cursor.Current = Cursors.Default
        uploadMotionTimer.Enabled = False
        pendingUploadTimer.Enabled = False
        inactivityTimer.Enabled = False
        regularPhotoTimer.Enabled = False
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        hConnection = 0
        System.GC.Collect()
    End Sub

    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command6.Click
        MyForms.vcxForm2.vcx.ShowVideoSourceDlg()
    End Sub

    Private Sub vidsize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vidsize.SelectedIndexChanged
        MyForms.vcxForm2.vcx.SetVideoFormat(CInt(Val(vidsize.Text)), CInt(Val(Mid((vidsize.Text), 5))))
    End Sub

    Private Function checklogin()
        loginStatusLabel.Text = "Login Pending. Please wait."
        If usernameBox.Text = "" Or passwordBox.Text = "" Then
            MsgBox("Invalid Username entered.")
            TabControl1.SelectedTab = TabPage0
            checklogin = False
        ElseIf InStr(usernameBox.Text, "<") > 0 Or InStr(usernameBox.Text, ">") > 0 Or InStr(passwordBox.Text, "<") > 0 Or InStr(passwordBox.Text, ">") > 0 Then
            MsgBox("Invalid Username entered.")
            TabControl1.SelectedTab = TabPage0
            checklogin = False
        Else

            usernameBox.Enabled = False
            passwordBox.Enabled = False
            If Not IsConnected() Then
                Status("Attempting to connect to Internet...")
                If InternetAttemptConnect(0) = 0 Then
                    Status("Connect to Internet successfull")
                Else
                    usernameBox.Enabled = True
                    passwordBox.Enabled = True
                    Status("Connection failure.")
                    MsgBox("You cannot proceed unless connected to the net", vbInformation)
                    checklogin = False
                    Exit Function
                End If
            End If

            Dim url As String = "http://www.ralbebex.example/chkuserSQL.php?fusername=" & Uri.EscapeDataString(Me.usernameBox.Text) & "&fpassword=" & Uri.EscapeDataString(Me.passwordBox.Text)
            Dim req As WebRequest = WebRequest.Create(url)   'Creates a WebRequest

            Dim res As WebResponse 'Creates a WebResponse
            Dim stream As Stream 'Creates a stream to get the respone
            Try
                res = req.GetResponse  'WebResponse = used to get the Response.
                stream = res.GetResponseStream
            Catch ex As Exception
                Status(ex.Message)
                Status("There is a problem connecting to the internet")
                MsgBox("There is a problem connecting to the internet. We cannot continue without a valid internet connection.")
                checklogin = False
                Exit Function
            End Try

            Dim rd As New StreamReader(stream)
            Dim used As Integer
            Dim allowance As Integer
            Dim accountStatus As String = rd.ReadLine
            Select Case accountStatus
                Case "0"
                    Status("Account has not been activated or has expired. Contact support@ralbebex.example")
                    rd.Close()
                    stream.Close()
                    checklogin = False
                    Exit Function
                Case "1"
            End Select

            Dim loginResult As String = rd.ReadLine
            Select Case loginResult
                Case "1"
                    Status("Username and password accepted.")
                    allowance = rd.ReadLine
                    used = rd.ReadLine
                    If used > allowance Then
                        Status("Your space limit of " & (allowance / 1024 / 1024).ToString("##,###.00") & "meg has been exceeded.")
                        Status("You have currently used " & (used / 1024 / 1024).ToString("##,###.00") & "meg.")
                        Status("Please visit our website to increase or renew your space allocation.")
                        loginStatusLabel.Text = "Space limit exceeded"
                        usernameBox.Enabled = True
                        passwordBox.Enabled = True
                        loginNextButton.Text = "  NEXT  >>>"
                        loginNextButton.Enabled = True
                        CloseConnections()
                        rd.Close()
                        stream.Close()
                        checklogin = False
                        Exit Function
                    Else
                        Status("Space allocation confirmed.")
                        Status("You have " & ((allowance - used) / 1024 / 1024).ToString("##,###.00") & "meg of space remaining.")
                        loginStatusLabel.Text = "You are now logged in"
                        monitorButton.Enabled = True

                        rd.Close()
                        stream.Close()
                        checklogin = True
                    End If
                Case "2"
                    TabControl1.SelectedTab = TabPage0
                    MsgBox("Password invalid. Please try again.", vbExclamation, "Logon Failure")
                    loginStatusLabel.Text = "You are not currently logged in"
                    usernameBox.Enabled = True
                    passwordBox.Enabled = True
                    Status("Invalid password.")
                    rd.Close()
                    stream.Close()
                    checklogin = False
                Case "3"
                    TabControl1.SelectedTab = TabPage0
                    MsgBox("Login name invalid. Please try again.", vbExclamation, "Logon Failure")
                    loginStatusLabel.Text = "You are not currently logged in"

                    usernameBox.Enabled = True
                    passwordBox.Enabled = True
                    Status("Invalid login name.")
                    rd.Close()
                    stream.Close()
                    checklogin = False
                Case Else
                    CloseConnections()
                    Status("Login unsuccessfull. Please try again.")
                    rd.Close()
                    stream.Close()
                    checklogin = False
            End Select

        End If
    End Function

    Private Sub Status(ByVal txt As String)
        On Error GoTo L0
        If MyForms.vcxForm2.InvokeRequired Then MyForms.vcxForm2.Invoke(New Action(Of String)(AddressOf Status), txt) : Exit Sub
        MyForms.vcxForm2.txtStatus.Text = MyForms.vcxForm2.txtStatus.Text & txt & vbNewLine
        statusLength = Len(MyForms.vcxForm2.txtStatus.Text)
        MyForms.vcxForm2.txtStatus.SelectionStart = statusLength
        MyForms.vcxForm2.txtStatus.ScrollToCaret()
        Exit Sub
L0:
    End Sub

    Private Sub Log(ByVal logMessage As String, ByVal w As TextWriter)
        If Not System.IO.File.Exists(saveFolderBox.Text & "log.txt") Then w = System.IO.File.CreateText(saveFolderBox.Text & "log.txt")
        w.WriteLine("{0}", logMessage)
        w.Flush()
        w.Close()
    End Sub

    Private Sub fileuploadthread()
        'Sends the current pending photo to the server
        On Error GoTo L0
        While uploadInProgress = True

            If hConnection = 0 Then
                openconnect()
            End If
            If fileupload() = False Then
                Status("A problem occured when attempting to put file onto server")
                uploadInProgress = False
                connectionsClosed = False
                Exit While
            End If
            If fileupdate() = False Then
                Status("A problem occured when attempting to add filename to database")
                uploadInProgress = False
                connectionsClosed = False
                Exit While
            End If
            If spaceExceeded = True Then
                Exit Sub
            End If
            statuschange()
            Status("Idle...")

            uploadInProgress = False
            connectionsClosed = False

        End While
        Exit Sub
L0:
        uploadInProgress = False
    End Sub

    Private Sub monitorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monitorButton.Click
        If Directory.Exists(saveFolderBox.Text) = False Then
            Status("Invalid Photo Save Location")
            MsgBox("The value entered as Save Location for photos does not exist. Please change it.", MsgBoxStyle.Information, "RalbeBex")
            TabControl1.SelectedTab = TabPage1
            Exit Sub
        End If

        If uploadMode = False Then
            If nonUploadMotionTimer.Enabled = False Then
                If Directory.Exists(saveFolderBox.Text & "\NonUpload\") = False Then
                    Directory.CreateDirectory(saveFolderBox.Text & "\NonUpload\")
                End If

                Dim waitForm As New Form6
                waitForm.ShowDialog()

                nonUploadMotionTimer.Enabled = True
                SetPhotoInterval()
                regularPhotoTimer.Enabled = True

                monitorButton.Text = "STOP"
                disablesomebuttons()
                Status("Beginning.")
                Status("Awaiting motion detection..")
            Else
                nonUploadMotionTimer.Enabled = False
                regularPhotoTimer.Enabled = False
                Status("Stopping non-upload monitoring.")
                Status("Stopped.")
                monitorButton.Text = "BEGIN MONITORING"
                enabledsomebuttons()
                ShowFolderSizes()
            End If
        Else
            If uploadMotionTimer.Enabled = False Then
                Status("Checking username and password")
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                If Not checklogin() Then
                    Exit Sub
                End If

                System.Windows.Forms.Cursor.Current = Cursors.Default
                Status("Motion Detection will begin in 10 seconds.")
                Dim waitForm As New Form6
                waitForm.ShowDialog()

                uploadMotionTimer.Enabled = True
                SetPhotoInterval()
                pendingUploadTimer.Enabled = True
                inactivityTimer.Enabled = True
                regularPhotoTimer.Enabled = True

                monitorButton.Text = "DISCONNECT"
                disablesomebuttons()
                Status("Beginning.")
                Status("Awaiting motion detection..")

                If Directory.Exists(saveFolderBox.Text & "\Pending\") = False Then
                    Directory.CreateDirectory(saveFolderBox.Text & "\Pending\")
                End If

                If Directory.Exists(saveFolderBox.Text & "\Sent\") = False Then
                    Directory.CreateDirectory(saveFolderBox.Text & "\Sent\")
                End If
            Else
                uploadMotionTimer.Enabled = False
                pendingUploadTimer.Enabled = False
                inactivityTimer.Enabled = False
                regularPhotoTimer.Enabled = False
                monitorButton.Enabled = False
                CloseConnections()
                monitorButton.Enabled = True
                monitorButton.Text = "BEGIN MONITORING"
                enabledsomebuttons()
                passwordBox.Enabled = False
                usernameBox.Enabled = False
                loginStatusLabel.Text = "You are not currently logged in."
                ShowFolderSizes()
            End If
        End If
    End Sub

    Private Sub loginNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loginNextButton.Click
        If usernameBox.Text = "" Or passwordBox.Text = "" Then
            TabControl1.SelectedTab = TabPage1
        Else
            If InStr(usernameBox.Text, "<") > 0 Or InStr(usernameBox.Text, ">") > 0 Or InStr(passwordBox.Text, "<") > 0 Or InStr(passwordBox.Text, ">") > 0 Then
                MsgBox("Invalid Username entered.")
                usernameBox.Text = ""
                passwordBox.Text = ""
            Else
                TabControl1.SelectedTab = TabPage1
                fileSettingsNextButton.Focus()
            End If
        End If
    End Sub

    Private Sub fileSettingsNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileSettingsNextButton.Click
        TabControl1.SelectedTab = TabPage2
        cameraNextButton.Focus()
    End Sub

    Private Sub cameraNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cameraNextButton.Click
        TabControl1.SelectedTab = TabPage5
        smsNextButton.Focus()
    End Sub

    Private Sub fileSettingsBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileSettingsBackButton.Click
        TabControl1.SelectedTab = TabPage0
    End Sub

    Private Sub cameraBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cameraBackButton.Click
        TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub monitorBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles monitorBackButton.Click
        TabControl1.SelectedTab = TabPage5
        smsBackButton.Focus()
    End Sub

    Private Sub changeFolderButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles changeFolderButton.Click
        saveFolderDialog.SelectedPath = saveFolderBox.Text
        saveFolderDialog.ShowDialog()
        If saveFolderDialog.SelectedPath <> "" Then
            saveFolderBox.Text = saveFolderDialog.SelectedPath
        End If
    End Sub

    Private Sub loginBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loginBackButton.Click
        TabControl1.SelectedTab = TabPage4
    End Sub

    Private Sub connectButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not IsConnected() Then
            Status("Attempting to connect to Internet...")
            If InternetAttemptConnect(0) = 0 Then
                Status("Connect to Internet successfull")
            Else
                Status("Connection failure.")
                MsgBox("You cannot proceed unless connected to the net", vbInformation)
            End If
        Else

        End If
    End Sub

    Private Sub createAccountButton_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Process.Start("www.ralbebex.example")
    End Sub

    Public Sub SetPhotoInterval()
        Select Case photoIntervalBox.Text
            Case "1 hour"
                regularPhotoTimer.Interval = 3600000
            Case "6 hours"
                regularPhotoTimer.Interval = 21600000
            Case "12 hours"
                regularPhotoTimer.Interval = 43200000
            Case "24 hours"
                regularPhotoTimer.Interval = 86400000
            Case "48 hours"
                regularPhotoTimer.Interval = 172800000
            Case Else
                pendingUploadTimer.Interval = 43200000
        End Select
    End Sub

    Private Sub pendingUploadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pendingUploadTimer.Tick
        On Error GoTo L0
        Dim pendingFile As String

        Dim attempts As Short = 1
        Dim pendingFiles As String() = Directory.GetFiles(saveFolderBox.Text & "\Pending\")
        For Each pendingFile In pendingFiles

            If Strings.Right(pendingFile, 4) = ".jpg" Then
                Dim uploadThread As System.Threading.Thread
                If uploadInProgress = True Then
                    Exit Sub
                Else
                    photoName = usernameBox.Text & Strings.Right(pendingFile, 19)
                End If
                If Path.GetFileName(pendingFile) = photoName Then
                    Status("Pending photos exist for upload.")
                    uploadThread = New System.Threading.Thread(AddressOf fileuploadthread)
                    uploadInProgress = True
                    uploadThread.Start()
                End If
            Else
            End If
        Next
        Exit Sub
L0:
        If attempts < 4 Then
            attempts = attempts + 1
            Status(Err.Description)
            uploadInProgress = False
            Resume Next
        Else
            MsgBox("An terminal error has occured." & vbNewLine & "As a result the application will close.")
            End
        End If
    End Sub

    Private Sub inactivityTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles inactivityTimer.Tick
        On Error GoTo L0
        If connectionsClosed = False Then
            If checkingInactivity = False Then
                If uploadInProgress = False Then
                    Status("Checking for inactivity at " & Format(Now, "ddMMyy HH:mm:ss"))
                    checkingInactivity = True
                    Status("Idle..")
                    Exit Sub
                End If
            End If
            If checkingInactivity = True Then
                Status("Inactivity confirmed. Closing connections at " & Format(Now, "ddMMyy HH:mm:ss"))
                System.GC.Collect()
                If hConnection <> 0 Then InternetCloseHandle(hConnection)
                hConnection = 0
                Status("Connections closed at " & Format(Now, "ddMMyy HH:mm:ss") & vbNewLine & "Motion sensing active..")
                checkingInactivity = False
                connectionsClosed = True
            End If
        End If
        Exit Sub
L0:
        checkconnectstatus()
        Resume
    End Sub

    Private Sub checkconnectstatus()
        If Not IsConnected() Then
            dwType = 1
            dwSeman = 0
            hConnection = 0
            hOpen = InternetOpen("RalbeBex", 0, vbNullString,
            vbNullString, 0)
            hConnection = InternetConnect(hOpen, ftpServer, 0, ftpUser, ftpPassword,
            1, dwSeman, 0)
            If hOpen = 0 Then
                Status("There is a problem connecting to the server.")
                Status("If this persists contact support@ralbebex.example")
                checkconnectstatus()
                Exit Sub
            End If
            If InternetAttemptConnect(0) = 0 Then
            Else
                Status("You cannot proceed unless connected to the net")
                MsgBox("You cannot proceed unless connected to the net", vbInformation)
            End If
            Exit Sub
        End If
    End Sub

    Private Sub statuschange()
        'Checks whether the file is awaiting upload and moves it accordingly
        On Error GoTo L0
        If File.Exists(saveFolderBox.Text & "\Sent\" & photoName) = True Then
            File.Delete(saveFolderBox.Text & "\Sent\" & photoName)
        End If
        If File.Exists(saveFolderBox.Text & "\Pending\" & photoName) = True Then
            File.Move(saveFolderBox.Text & "\Pending\" & photoName, saveFolderBox.Text & "\Sent\" & photoName)
        End If
        Exit Sub
L0:     Status("A file could not been moved from \Sent to \Pending")
        Status("These directories must exist for the application to function correctly.")
        StopMonitoring()
    End Sub

    Private Sub regularPhotoTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles regularPhotoTimer.Tick
        Status("Taking Regular Check Photo")
        If uploadModeRadio.Checked Then
            TakePendingPhoto()
        Else
            TakeNonUploadPhoto()
        End If
        Status("Photo taken at " & Format(Now, "ddMMyy HH:mm"))
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        hConnection = 0
        End
    End Sub

    Private Sub modeNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modeNextButton.Click
        If uploadModeRadio.Checked = True Then
            uploadMode = True
            Me.TabControl1.SelectedTab = Me.TabPage0
        Else

            Me.TabControl1.SelectedTab = Me.TabPage1
            Me.usernameBox.Text = ""
            Me.passwordBox.Text = ""
            Me.usernameBox.Enabled = False
            Me.passwordBox.Enabled = False
            Me.loginStatusLabel.Text = "Non upload mode choosen"
            uploadMode = False
            monitorButton.Enabled = True
        End If
    End Sub

    Private Sub nonUploadMotionTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nonUploadMotionTimer.Tick
        Dim motion As Integer
        motion = MyForms.vcxForm2.vcx.DetectMotion()
        If motion > 100 - sensitivityBar.Value Then

            TakeNonUploadPhoto()
        End If
    End Sub

    Private Sub enabledsomebuttons()
        phoneNumberBox.Enabled = True
        changeFolderButton.Enabled = True
        Command6.Enabled = True
        uploadModeRadio.Enabled = True
        freeModeRadio.Enabled = True
        If freeModeRadio.Checked = True Then
            passwordBox.Enabled = False
            usernameBox.Enabled = False
        Else
            passwordBox.Enabled = True
            usernameBox.Enabled = True
        End If
        saveFolderBox.Enabled = True
        cams.Enabled = True
        vidsize.Enabled = True
        sensitivityBar.Enabled = True
        photoIntervalBox.Enabled = True

    End Sub

    Private Sub disablesomebuttons()
        phoneNumberBox.Enabled = False

        passwordBox.Enabled = False
        usernameBox.Enabled = False
        changeFolderButton.Enabled = False
        Command6.Enabled = False
        uploadModeRadio.Enabled = False
        freeModeRadio.Enabled = False
        saveFolderBox.Enabled = False
        cams.Enabled = False
        vidsize.Enabled = False
        sensitivityBar.Enabled = False
        photoIntervalBox.Enabled = False
    End Sub

    Private Sub uploadModeRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uploadModeRadio.CheckedChanged
        If uploadModeRadio.Checked = True Then
            uploadMode = True

            passwordBox.Enabled = True
            usernameBox.Enabled = True
            phoneNumberBox.Enabled = True
            loginStatusLabel.Text = "You are not currently logged in"
        Else
            uploadMode = False
            passwordBox.Text = ""
            usernameBox.Text = ""
            passwordBox.Enabled = False
            usernameBox.Enabled = False
            phoneNumberBox.Enabled = False
            loginStatusLabel.Text = "Non upload mode choosen"
        End If
    End Sub

    Private Sub saveFolderBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveFolderBox.LostFocus
        If Directory.Exists(saveFolderBox.Text) = False Then
            MsgBox("The value entered as Save Location for photos does not exist. Please change it.", MsgBoxStyle.Information, "RalbeBex")
            TabControl1.SelectedTab = TabPage1
            saveFolderBox.Text = startupDir
            saveFolderBox.SelectionLength = 0
        End If
    End Sub

    Private Sub viewPhotosButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles viewPhotosButton.Click
        If uploadModeRadio.Checked = True Then
            If Directory.Exists(saveFolderBox.Text & "\Sent") Then
                viewPhotoDialog.InitialDirectory = saveFolderBox.Text & "\Sent"
                viewPhotoDialog.Title = "RalbeBex - Sent photos"
                viewPhotoDialog.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                viewPhotoDialog.Multiselect = False
                If viewPhotoDialog.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(viewPhotoDialog.FileName)
                    vcxForm8.Label1.Text = viewPhotoDialog.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            Else
                MsgBox("The \Sent folder could not be found." & vbNewLine & "Please check the location you have entered to save any photos.")
                viewPhotoDialog.InitialDirectory = saveFolderBox.Text
                viewPhotoDialog.Title = "RalbeBex"
                viewPhotoDialog.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                viewPhotoDialog.Multiselect = False
                If viewPhotoDialog.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(viewPhotoDialog.FileName)
                    vcxForm8.Label1.Text = viewPhotoDialog.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            End If
        Else

            If Directory.Exists(saveFolderBox.Text & "\NonUpload") Then
                viewPhotoDialog.InitialDirectory = saveFolderBox.Text & "\NonUpload"
                viewPhotoDialog.Title = "RalbeBex - Sent photos"
                viewPhotoDialog.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                viewPhotoDialog.Multiselect = False
                If viewPhotoDialog.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(viewPhotoDialog.FileName)
                    vcxForm8.Label1.Text = viewPhotoDialog.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            Else
                MsgBox("The \NonUpload folder could not be found. " & vbNewLine & "Please check the location you have entered to save any photos.")
                viewPhotoDialog.InitialDirectory = saveFolderBox.Text
                viewPhotoDialog.Title = "RalbeBex"
                viewPhotoDialog.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                viewPhotoDialog.Multiselect = False
                If viewPhotoDialog.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(viewPhotoDialog.FileName)
                    vcxForm8.Label1.Text = viewPhotoDialog.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            End If

        End If
    End Sub

    Private Sub cams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cams.SelectedIndexChanged
        On Error GoTo L0
        If cams.SelectedIndex <> MyForms.vcxForm2.vcx.VideoDeviceToUse Then
            MyForms.vcxForm2.vcx.Connected = False
            newcamera()
        End If
        Exit Sub
L0:
        MsgBox("The camera you selected is causing an error" & vbNewLine & "Please select another.")
    End Sub

    Private Sub newcamera()
        MyForms.vcxForm2.vcx.VideoDeviceToUse = cams.SelectedIndex
        MyForms.vcxForm2.vcx.SetVideoFormat(CInt(Val(vidsize.Text)), CInt(Val(Mid((vidsize.Text), 5))))
        MyForms.vcxForm2.vcx.Connected = True
        MyForms.vcxForm2.vcx.SetTextOverlay(0, "TIME", 0, 0, "Tahoma", 15, RGB(255, 0, 0), -1)
        MyForms.vcxForm2.vcx.Preview = True

    End Sub

    Private Sub smsNextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smsNextButton.Click
        TabControl1.SelectedTab = TabPage3
        monitorBackButton.Focus()
    End Sub

    Private Sub smsBackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles smsBackButton.Click
        TabControl1.SelectedTab = TabPage2
        cameraBackButton.Focus()
    End Sub

    Private Sub SendTextAlert()

        If phoneNumberBox.Text <> "" Then
            If IsNumeric(phoneNumberBox.Text) Then
                If Len(phoneNumberBox.Text) > 7 Then

                    Dim url As String
                    Dim sentTime As String

                    sentTime = Format(Now, "dd-MMM-yy HH:mm:ss")
                    url = "http://www.ralbebex.example/chksms_sent.php?fusername=" & Uri.EscapeDataString(Me.usernameBox.Text) & "&email=" & Uri.EscapeDataString(Me.phoneNumberBox.Text) & "&t=" & sentTime
                    Dim req1 As WebRequest = WebRequest.Create(url)   'Creates a WebRequest

                    Dim res1 As WebResponse 'Creates a WebResponse
                    Dim stream1 As Stream 'Creates a stream to get the respone
                    Try
                        res1 = req1.GetResponse  'WebResponse = used to get the Response.
                        stream1 = res1.GetResponseStream
                    Catch ex As Exception
                        Status("There is a problem connecting to the internet")
                        Exit Sub
                    End Try
                    Dim rd As New StreamReader(stream1)
                    Dim messagesSent As Integer
                    messagesSent = rd.ReadLine
                    rd.Close()

                    Select Case messagesSent
                        Case "0"
                            Status("Your limit of 10 text messages has been reached")
                            Status("No text message has been sent")
                        Case Else
                            Status("A text message has been sent to " & phoneNumberBox.Text)
                            Status("You have " & CStr(10 - messagesSent) & " messages left")
                    End Select
                End If
            End If
        End If
    End Sub

    Public Sub ShowFolderSizes()
        Dim sizeCounter As New clsSizes
        Dim sentSize As Long = 0
        Dim pendingSize As Long = 0
        Dim nonUploadSize As Long = 0
        If Directory.Exists(saveFolderBox.Text & "\Sent") Then
            sentSize = sizeCounter.getSizes(saveFolderBox.Text & "\Sent")
        End If
        If Directory.Exists(saveFolderBox.Text & "\Pending") Then
            pendingSize = sizeCounter.getSizes(saveFolderBox.Text & "\Pending")
        End If
        If Directory.Exists(saveFolderBox.Text & "\NonUpload") Then
            nonUploadSize = sizeCounter.getSizes(saveFolderBox.Text & "\NonUpload")
        End If
        MsgBox("Your Sent folder is          : " & Format(sentSize / 1024, "#,##0") & "k in size" + vbNewLine + "Your Pending folder is     : " & Format(pendingSize / 1024, "#,##0") & "k in size " + vbNewLine + "Your NonUpload folder is: " & Format(nonUploadSize / 1024, "#,##0") & "k in size")
    End Sub

    Private Sub createAccountButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles createAccountButton.Click
        Process.Start("www.ralbebex.example/signup.php")
    End Sub
End Class
