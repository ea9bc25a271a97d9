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

    Private Sub aa_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles aa.Tick
        Dim motion As Integer
        motion = MyForms.vcxForm2.vcx.DetectMotion()
        If motion > 100 - tb1.Value Then
            If ah.Checked = True Then
                If textSent = False Then
                    btext()
                    textSent = True
                End If
            End If
            TakePendingPhoto()
        End If
    End Sub

    Private Sub openconnect()
        'Attempt to open connection to upload server
        On Error GoTo L0
        Dim connectionData As New ee
        Dim attempts As Short
        attempts = 1
        connectionKey = CStr(connectionData.ChkWb())
        ftpServer = CStr(connectionData.chkasql(connectionKey))
        ftpUser = CStr(connectionData.chkcer(connectionKey))
        ftpPassword = CStr(connectionData.chkhnt(connectionKey))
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
            bob()
            Status("Attempting to reconnect")
            Resume
        Else
            MsgBox("An error has occured whilst attempting to access the internet." & vbNewLine & "As a result the application will close.")
            End
        End If
    End Sub

    Private Sub TakePendingPhoto()
        Dim photoName As String = am.Text & Now.ToString("ddMMMyyyyHHmmss", Globalization.CultureInfo.InvariantCulture) & ".jpg"
        MyForms.vcxForm2.vcx.SaveFrameJPG(ar.Text & "\Pending\" & photoName, 95)
        Status("Photo taken at " & photoName)
        Status("Photo saved as " & ar.Text & "\Pending\" & photoName)
    End Sub

    Private Sub TakeNonUploadPhoto()
        photoName = am.Text & Format(Now, "ddMMMyyyyHHmmssff") & ".jpg"
        MyForms.vcxForm2.vcx.SaveFrameJPG(ar.Text & "\NonUpload\" & photoName, 95)
        Status("Photo taken at " & photoName)
        Status("Photo saved as " & ar.Text & "\NonUpload\" & photoName)
        Status("Idle..")
    End Sub

    Private Function fileupload()
        checkconnectstatus()
        If FtpPutFile(hConnection, ar.Text & "\Pending\" & photoName, photoName, dwType, 0) = False Then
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
            Status(ar.Text & "\Sent\" & photoName & " uploaded at " & Format(Now, "HH:mm:ss"))
            fileupload = True
        End If
    End Function

    Private Function fileupdate()
        checkconnectstatus()
        Dim filelen As Long = FileLength(ar.Text & "\Pending\" & photoName)

        Dim tt As String
        Dim srv1 As New System.Net.WebClient
        tt = "http://www.ralbebex.example/chkputfilenameSQL.php?fusername=" & Uri.EscapeDataString(Me.am.Text) & "&fpassword=" & Uri.EscapeDataString(Me.an.Text) & "&namestamp=" & Uri.EscapeDataString(Me.photoName) & "&filesize=" & filelen
        Dim req1 As WebRequest = WebRequest.Create(tt)   'Creates a WebRequest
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

        Dim outm2 As String = rd.ReadLine
        If outm2 = "1" Then
            Status("Photoname added to online db.")
        ElseIf outm2 = "0" Then
            Status("Photoname NOT added to db")
        End If

        Dim outm As String = rd.ReadLine
        If outm = "1" Then
        ElseIf outm = "0" Then
            Status("Problem adjusting space allocation. Email sent to Garvalix.")
        End If

        Dim out2 As Integer = rd.ReadLine
        Dim out As Integer = rd.ReadLine
        Dim outr As Integer = rd.ReadLine
        rd.Close()

        Select Case outr

            Case "0"

                Status("Account has not been activated or has expired. Contact support@ralbebex.example")
                rd.Close()
                stream1.Close()
                bob()
                Status("Closing Connections....")
                Status("Disconnected")
                MsgBox("Your account has expired." + vbNewLine & "Please visit the website to reactivate.")
                fileupdate = False
                Exit Function
            Case "1"
            Case Else

        End Select

        If out2 = 0 Then
            Status("Error writing space allocations.")

            uploadInProgress = False
            CloseConnections()
            fileupdate = False
            Exit Function
        End If
        If out > out2 Then
            Status("Your space limit of " & (out2 / 1024 / 1024).ToString("##,###.00") & "meg has been exceeded.")
            Status("You have currently used " & (out / 1024 / 1024).ToString("##,###.00") & "meg.")
            Status("Please visit our website to increase or renew your space allocation.")
            statuschange()
            spaceExceeded = True

            uploadInProgress = False
            bg.Text = "Space limit exceeded."
            bf.Text = "BEGIN MONITORING"
            bf.Enabled = False
            stream1.Close()
            rd.Close()
            CloseConnections()
            fileupdate = True
            Exit Function
        Else
            Status("Space allocation confirmed.")
            Status("You have " & ((out2 - out) / 1024 / 1024).ToString("##,###.00") & "meg of space remaining.")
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

        tb1.Value = 90
        ax.Text = tb1.Value
        ax.BackColor = Color.White
        For i = 0 To MyForms.vcxForm2.vcx.GetVideoDeviceCount - 1
            cams.Items.Add(MyForms.vcxForm2.vcx.get_GetVideoDeviceName(i))
        Next
        cams.SelectedIndex = 0
        vidsize.SelectedIndex = 1
        bd.SelectedIndex = 1

        MyForms.vcxForm2.vcx.SetTextOverlay(0, "TIME", 0, 0, "Tahoma", 15, RGB(255, 0, 0), -1)
        startupDir = Application.StartupPath
        ar.Text = startupDir
        ar.SelectionLength = 0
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

    Private Sub tb1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb1.Scroll
        ax.Text = tb1.Value
    End Sub

    Private Sub tooltips()
        Dim t1 As New ToolTip
        t1.AutoPopDelay = 5000
        t1.InitialDelay = 1000
        t1.ReshowDelay = 100

        t1.SetToolTip(tb1, "The recommended setting is 90 but depending on youir camera and the " & vbNewLine & "amount of light this may change. We recommend you experiment " & vbNewLine & "with the 'Sensitivity Tester' which can be found under the tools menu")
        t1.SetToolTip(ar, "The directory on your machine where photos will be stored.")
        t1.SetToolTip(ah, "To upload photos to the server you must first have an account with RalbeBex")
        t1.SetToolTip(ai, "If you only want to have any photos saved to your local hard drive")
        t1.SetToolTip(am, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        t1.SetToolTip(an, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        t1.SetToolTip(al, "By visiting the RalbeBex website you can obtain a login and " & vbNewLine & "password with which any photos taken can be automatically uploaded")
        t1.SetToolTip(cams, "Your camera should be already selected here but if you have more than one camera " & vbNewLine & "installed on your machine select the camera that you wish to view from")
        t1.SetToolTip(vidsize, "Changing the image size will change the size of the photo image " & vbNewLine & "taken by your pc and subsequently change the space used per " & vbNewLine & "photo on your computer. Experiment to find which image size " & vbNewLine & "is most suitable")
        t1.SetToolTip(ba, "If you are uploading files to the server you may also wish to recieve " & vbNewLine & "a text message to your phone if any motion is detected. You have a " & vbNewLine & "limit per month of 10 text messages. Make sure you enter the full " & vbNewLine & "international dialling code for your mobile phone")
        t1.SetToolTip(bd, "For your own peace of mind you may wish to have a photo taken at " & vbNewLine & "certain intervals regardless of any motion being detected")
        t1.SetToolTip(Command6, "Camera settings")
        t1.SetToolTip(au, "Change directory")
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
        bf.Text = "BEGIN MONITORING"
        System.Windows.Forms.Cursor.Current = Cursors.Default
        aa.Enabled = False
        ab.Enabled = False
        ac.Enabled = False
        ad.Enabled = False
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        hConnection = 0
        System.GC.Collect()
        Status("Disconnected")
    End Sub

    Private Sub bob()
        bf.Text = "BEGIN MONITORING"
        System.Windows.Forms.Cursor.Current = Cursors.Default
        aa.Enabled = False
        ab.Enabled = False
        ac.Enabled = False
        ad.Enabled = False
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
        bg.Text = "Login Pending. Please wait."
        If am.Text = "" Or an.Text = "" Then
            MsgBox("Invalid Username entered.")
            TabControl1.SelectedTab = TabPage0
            checklogin = False
        ElseIf InStr(am.Text, "<") > 0 Or InStr(am.Text, ">") > 0 Or InStr(an.Text, "<") > 0 Or InStr(an.Text, ">") > 0 Then
            MsgBox("Invalid Username entered.")
            TabControl1.SelectedTab = TabPage0
            checklogin = False
        Else

            am.Enabled = False
            an.Enabled = False
            If Not IsConnected() Then
                Status("Attempting to connect to Internet...")
                If InternetAttemptConnect(0) = 0 Then
                    Status("Connect to Internet successfull")
                Else
                    am.Enabled = True
                    an.Enabled = True
                    Status("Connection failure.")
                    MsgBox("You cannot proceed unless connected to the net", vbInformation)
                    checklogin = False
                    Exit Function
                End If
            End If

            Dim srv As New System.Net.WebClient
            Dim tt As String = "http://www.ralbebex.example/chkuserSQL.php?fusername=" & Uri.EscapeDataString(Me.am.Text) & "&fpassword=" & Uri.EscapeDataString(Me.an.Text)
            Dim req As WebRequest = WebRequest.Create(tt)   'Creates a WebRequest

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
            Dim out As Integer
            Dim out2 As Integer
            Dim outt As String = rd.ReadLine
            Select Case outt
                Case "0"
                    Status("Account has not been activated or has expired. Contact support@ralbebex.example")
                    rd.Close()
                    stream.Close()
                    checklogin = False
                    Exit Function
                Case "1"
            End Select

            Dim outm As String = rd.ReadLine
            Select Case outm
                Case "1"
                    Status("Username and password accepted.")
                    out2 = rd.ReadLine
                    out = rd.ReadLine
                    If out > out2 Then
                        Status("Your space limit of " & (out2 / 1024 / 1024).ToString("##,###.00") & "meg has been exceeded.")
                        Status("You have currently used " & (out / 1024 / 1024).ToString("##,###.00") & "meg.")
                        Status("Please visit our website to increase or renew your space allocation.")
                        bg.Text = "Space limit exceeded"
                        am.Enabled = True
                        an.Enabled = True
                        ap.Text = "  NEXT  >>>"
                        ap.Enabled = True
                        CloseConnections()
                        rd.Close()
                        stream.Close()
                        checklogin = False
                        Exit Function
                    Else
                        Status("Space allocation confirmed.")
                        Status("You have " & ((out2 - out) / 1024 / 1024).ToString("##,###.00") & "meg of space remaining.")
                        bg.Text = "You are now logged in"
                        bf.Enabled = True

                        rd.Close()
                        stream.Close()
                        checklogin = True
                    End If
                Case "2"
                    TabControl1.SelectedTab = TabPage0
                    MsgBox("Password invalid. Please try again.", vbExclamation, "Logon Failure")
                    bg.Text = "You are not currently logged in"
                    am.Enabled = True
                    an.Enabled = True
                    Status("Invalid password.")
                    rd.Close()
                    stream.Close()
                    checklogin = False
                Case "3"
                    TabControl1.SelectedTab = TabPage0
                    MsgBox("Login name invalid. Please try again.", vbExclamation, "Logon Failure")
                    bg.Text = "You are not currently logged in"

                    am.Enabled = True
                    an.Enabled = True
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
        If Not System.IO.File.Exists(ar.Text & "log.txt") Then w = System.IO.File.CreateText(ar.Text & "log.txt")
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

    Private Sub bf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bf.Click
        If Directory.Exists(ar.Text) = False Then
            Status("Invalid Photo Save Location")
            MsgBox("The value entered as Save Location for photos does not exist. Please change it.", MsgBoxStyle.Information, "RalbeBex")
            TabControl1.SelectedTab = TabPage1
            Exit Sub
        End If

        If uploadMode = False Then
            If ae.Enabled = False Then
                If Directory.Exists(ar.Text & "\NonUpload\") = False Then
                    Directory.CreateDirectory(ar.Text & "\NonUpload\")
                End If

                Dim waitForm As New Form6
                waitForm.ShowDialog()

                ae.Enabled = True
                bt()
                ad.Enabled = True

                bf.Text = "STOP"
                disablesomebuttons()
                Status("Beginning.")
                Status("Awaiting motion detection..")
            Else
                ae.Enabled = False
                ad.Enabled = False
                Status("Stopping non-upload monitoring.")
                Status("Stopped.")
                bf.Text = "BEGIN MONITORING"
                enabledsomebuttons()
                bq()
            End If
        Else
            If aa.Enabled = False Then
                Status("Checking username and password")
                System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
                If Not checklogin() Then
                    Exit Sub
                End If

                System.Windows.Forms.Cursor.Current = Cursors.Default
                Status("Motion Detection will begin in 10 seconds.")
                Dim waitForm As New Form6
                waitForm.ShowDialog()

                aa.Enabled = True
                bt()
                ab.Enabled = True
                ac.Enabled = True
                ad.Enabled = True

                bf.Text = "DISCONNECT"
                disablesomebuttons()
                Status("Beginning.")
                Status("Awaiting motion detection..")

                If Directory.Exists(ar.Text & "\Pending\") = False Then
                    Directory.CreateDirectory(ar.Text & "\Pending\")
                End If

                If Directory.Exists(ar.Text & "\Sent\") = False Then
                    Directory.CreateDirectory(ar.Text & "\Sent\")
                End If
            Else
                aa.Enabled = False
                ab.Enabled = False
                ac.Enabled = False
                ad.Enabled = False
                bf.Enabled = False
                CloseConnections()
                bf.Enabled = True
                bf.Text = "BEGIN MONITORING"
                enabledsomebuttons()
                an.Enabled = False
                am.Enabled = False
                bg.Text = "You are not currently logged in."
                bq()
            End If
        End If
    End Sub

    Private Sub ap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ap.Click
        If am.Text = "" Or an.Text = "" Then
            TabControl1.SelectedTab = TabPage1
        Else
            If InStr(am.Text, "<") > 0 Or InStr(am.Text, ">") > 0 Or InStr(an.Text, "<") > 0 Or InStr(an.Text, ">") > 0 Then
                MsgBox("Invalid Username entered.")
                am.Text = ""
                an.Text = ""
            Else
                TabControl1.SelectedTab = TabPage1
                aw.Focus()
            End If
        End If
    End Sub

    Private Sub aw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aw.Click
        TabControl1.SelectedTab = TabPage2
        az.Focus()
    End Sub

    Private Sub az_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles az.Click
        TabControl1.SelectedTab = TabPage5
        bc.Focus()
    End Sub

    Private Sub av_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles av.Click
        TabControl1.SelectedTab = TabPage0
    End Sub

    Private Sub ay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ay.Click
        TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub be_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles be.Click
        TabControl1.SelectedTab = TabPage5
        bb.Focus()
    End Sub

    Private Sub au_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles au.Click
        af.SelectedPath = ar.Text
        af.ShowDialog()
        If af.SelectedPath <> "" Then
            ar.Text = af.SelectedPath
        End If
    End Sub

    Private Sub ao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ao.Click
        TabControl1.SelectedTab = TabPage4
    End Sub

    Private Sub cc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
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

    Private Sub al_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Process.Start("www.ralbebex.example")
    End Sub

    Public Sub bt()
        Select Case bd.Text
            Case "1 hour"
                ad.Interval = 3600000
            Case "6 hours"
                ad.Interval = 21600000
            Case "12 hours"
                ad.Interval = 43200000
            Case "24 hours"
                ad.Interval = 86400000
            Case "48 hours"
                ad.Interval = 172800000
            Case Else
                ab.Interval = 43200000
        End Select
    End Sub

    Private Sub ab_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ab.Tick
        On Error GoTo L0
        Dim t As String

        Dim b1 As Short = 1
        Dim fls As String() = Directory.GetFiles(ar.Text & "\Pending\")
        For Each t In fls

            If Strings.Right(t, 4) = ".jpg" Then
                Dim tr As System.Threading.Thread
                If uploadInProgress = True Then
                    Exit Sub
                Else
                    photoName = am.Text & Strings.Right(t, 19)
                End If
                If Path.GetFileName(t) = photoName Then
                    Status("Pending photos exist for upload.")
                    tr = New System.Threading.Thread(AddressOf fileuploadthread)
                    uploadInProgress = True
                    tr.Start()
                End If
            Else
            End If
        Next
        Exit Sub
L0:
        If b1 < 4 Then
            b1 = b1 + 1
            Status(Err.Description)
            uploadInProgress = False
            Resume Next
        Else
            MsgBox("An terminal error has occured." & vbNewLine & "As a result the application will close.")
            End
        End If
    End Sub

    Private Sub ac_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ac.Tick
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
        If File.Exists(ar.Text & "\Sent\" & photoName) = True Then
            File.Delete(ar.Text & "\Sent\" & photoName)
        End If
        If File.Exists(ar.Text & "\Pending\" & photoName) = True Then
            File.Move(ar.Text & "\Pending\" & photoName, ar.Text & "\Sent\" & photoName)
        End If
        Exit Sub
L0:     Status("A file could not been moved from \Sent to \Pending")
        Status("These directories must exist for the application to function correctly.")
        bob()
    End Sub

    Private Sub ad_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ad.Tick
        Status("Taking Regular Check Photo")
        If ah.Checked Then
            TakePendingPhoto()
        Else
            TakeNonUploadPhoto()
        End If
        Status("Photo taken at " & Format(Now, "ddMMyy HH:mm"))
    End Sub

    Private Sub aj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aj.Click
        If hConnection <> 0 Then InternetCloseHandle(hConnection)
        hConnection = 0
        End
    End Sub

    Private Sub ak_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ak.Click
        If ah.Checked = True Then
            uploadMode = True
            Me.TabControl1.SelectedTab = Me.TabPage0
        Else

            Me.TabControl1.SelectedTab = Me.TabPage1
            Me.am.Text = ""
            Me.an.Text = ""
            Me.am.Enabled = False
            Me.an.Enabled = False
            Me.bg.Text = "Non upload mode choosen"
            uploadMode = False
            bf.Enabled = True
        End If
    End Sub

    Private Sub ae_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ae.Tick
        Dim motion As Integer
        motion = MyForms.vcxForm2.vcx.DetectMotion()
        If motion > 100 - tb1.Value Then

            TakeNonUploadPhoto()
        End If
    End Sub

    Private Sub enabledsomebuttons()
        ba.Enabled = True
        au.Enabled = True
        Command6.Enabled = True
        ah.Enabled = True
        ai.Enabled = True
        If ai.Checked = True Then
            an.Enabled = False
            am.Enabled = False
        Else
            an.Enabled = True
            am.Enabled = True
        End If
        ar.Enabled = True
        cams.Enabled = True
        vidsize.Enabled = True
        tb1.Enabled = True
        bd.Enabled = True

    End Sub

    Private Sub disablesomebuttons()
        ba.Enabled = False

        an.Enabled = False
        am.Enabled = False
        au.Enabled = False
        Command6.Enabled = False
        ah.Enabled = False
        ai.Enabled = False
        ar.Enabled = False
        cams.Enabled = False
        vidsize.Enabled = False
        tb1.Enabled = False
        bd.Enabled = False
    End Sub

    Private Sub ah_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ah.CheckedChanged
        If ah.Checked = True Then
            uploadMode = True

            an.Enabled = True
            am.Enabled = True
            ba.Enabled = True
            bg.Text = "You are not currently logged in"
        Else
            uploadMode = False
            an.Text = ""
            am.Text = ""
            an.Enabled = False
            am.Enabled = False
            ba.Enabled = False
            bg.Text = "Non upload mode choosen"
        End If
    End Sub

    Private Sub ar_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ar.LostFocus
        If Directory.Exists(ar.Text) = False Then
            MsgBox("The value entered as Save Location for photos does not exist. Please change it.", MsgBoxStyle.Information, "RalbeBex")
            TabControl1.SelectedTab = TabPage1
            ar.Text = startupDir
            ar.SelectionLength = 0
        End If
    End Sub

    Private Sub aq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aq.Click
        If ah.Checked = True Then
            If Directory.Exists(ar.Text & "\Sent") Then
                ag.InitialDirectory = ar.Text & "\Sent"
                ag.Title = "RalbeBex - Sent photos"
                ag.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                ag.Multiselect = False
                If ag.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(ag.FileName)
                    vcxForm8.Label1.Text = ag.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            Else
                MsgBox("The \Sent folder could not be found." & vbNewLine & "Please check the location you have entered to save any photos.")
                ag.InitialDirectory = ar.Text
                ag.Title = "RalbeBex"
                ag.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                ag.Multiselect = False
                If ag.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(ag.FileName)
                    vcxForm8.Label1.Text = ag.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            End If
        Else

            If Directory.Exists(ar.Text & "\NonUpload") Then
                ag.InitialDirectory = ar.Text & "\NonUpload"
                ag.Title = "RalbeBex - Sent photos"
                ag.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                ag.Multiselect = False
                If ag.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(ag.FileName)
                    vcxForm8.Label1.Text = ag.FileName
                    vcxForm8.Text = "Photos"
                    vcxForm8.ShowDialog()
                End If
            Else
                MsgBox("The \NonUpload folder could not be found. " & vbNewLine & "Please check the location you have entered to save any photos.")
                ag.InitialDirectory = ar.Text
                ag.Title = "RalbeBex"
                ag.Filter = "Image Files(*.JPG)|*.JPG|All files (*.*)|*.*"
                ag.Multiselect = False
                If ag.ShowDialog() = DialogResult.OK Then
                    Dim vcxForm8 As New Form8
                    MyForms.vcxForm8 = vcxForm8
                    vcxForm8.PictureBox1.Image = Image.FromFile(ag.FileName)
                    vcxForm8.Label1.Text = ag.FileName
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

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bc.Click
        TabControl1.SelectedTab = TabPage3
        be.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bb.Click
        TabControl1.SelectedTab = TabPage2
        ay.Focus()
    End Sub

    Private Sub btext()

        If ba.Text <> "" Then
            If IsNumeric(ba.Text) Then
                If Len(ba.Text) > 7 Then

                    Dim tt As String
                    Dim srv1 As New System.Net.WebClient
                    Dim tx As String

                    tx = Format(Now, "dd-MMM-yy HH:mm:ss")
                    tt = "http://www.ralbebex.example/chksms_sent.php?fusername=" & Uri.EscapeDataString(Me.am.Text) & "&email=" & Uri.EscapeDataString(Me.ba.Text) & "&t=" & tx
                    Dim req1 As WebRequest = WebRequest.Create(tt)   'Creates a WebRequest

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
                    Dim out As Integer
                    out = rd.ReadLine
                    rd.Close()

                    Select Case out
                        Case "0"
                            Status("Your limit of 10 text messages has been reached")
                            Status("No text message has been sent")
                        Case Else
                            Status("A text message has been sent to " & ba.Text)
                            Status("You have " & CStr(10 - out) & " messages left")
                    End Select
                End If
            End If
        End If
    End Sub

    Public Sub bq()
        Dim sizeCounter As New clsSizes
        Dim s1 As Long = 0
        Dim s2 As Long = 0
        Dim s3 As Long = 0
        If Directory.Exists(ar.Text & "\Sent") Then
            s1 = sizeCounter.getSizes(ar.Text & "\Sent")
        End If
        If Directory.Exists(ar.Text & "\Pending") Then
            s2 = sizeCounter.getSizes(ar.Text & "\Pending")
        End If
        If Directory.Exists(ar.Text & "\NonUpload") Then
            s3 = sizeCounter.getSizes(ar.Text & "\NonUpload")
        End If
        MsgBox("Your Sent folder is          : " & Format(s1 / 1024, "#,##0") & "k in size" + vbNewLine + "Your Pending folder is     : " & Format(s2 / 1024, "#,##0") & "k in size " + vbNewLine + "Your NonUpload folder is: " & Format(s3 / 1024, "#,##0") & "k in size")
    End Sub

    Private Sub al_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles al.Click
        Process.Start("www.ralbebex.example/signup.php")
    End Sub
End Class
