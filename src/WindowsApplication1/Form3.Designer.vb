Partial Class Form3
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents vidsize As System.Windows.Forms.ComboBox
    Public WithEvents cams As System.Windows.Forms.ComboBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents uploadMotionTimer As System.Windows.Forms.Timer
    Friend WithEvents sensitivityBar As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents sensitivityBox As System.Windows.Forms.TextBox
    Public WithEvents passwordBox As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents usernameBox As System.Windows.Forms.TextBox
    Public WithEvents monitorButton As System.Windows.Forms.Button
    Public WithEvents changeFolderButton As System.Windows.Forms.Button
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nonUploadMotionTimer As System.Windows.Forms.Timer
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents saveFolderBox As System.Windows.Forms.TextBox
    Friend WithEvents loginNextButton As System.Windows.Forms.Button
    Friend WithEvents cameraNextButton As System.Windows.Forms.Button
    Friend WithEvents fileSettingsNextButton As System.Windows.Forms.Button
    Friend WithEvents createAccountButton As System.Windows.Forms.Button
    Friend WithEvents fileSettingsBackButton As System.Windows.Forms.Button
    Friend WithEvents cameraBackButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents monitorBackButton As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents saveFolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents freeModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents smsBackButton As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents loginBackButton As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents loginStatusLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pendingUploadTimer As System.Windows.Forms.Timer
    Public WithEvents photoIntervalBox As System.Windows.Forms.ComboBox
    Friend WithEvents closeButton As System.Windows.Forms.Button
    Friend WithEvents inactivityTimer As System.Windows.Forms.Timer
    Friend WithEvents regularPhotoTimer As System.Windows.Forms.Timer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents smsNextButton As System.Windows.Forms.Button
    Friend WithEvents modeNextButton As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Public WithEvents phoneNumberBox As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents uploadModeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents viewPhotosButton As System.Windows.Forms.Button
    Friend WithEvents viewPhotoDialog As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form3))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.freeModeRadio = New System.Windows.Forms.RadioButton()
        Me.uploadModeRadio = New System.Windows.Forms.RadioButton()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.modeNextButton = New System.Windows.Forms.Button()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.createAccountButton = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.loginBackButton = New System.Windows.Forms.Button()
        Me.loginNextButton = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.usernameBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.passwordBox = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.viewPhotosButton = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.fileSettingsBackButton = New System.Windows.Forms.Button()
        Me.fileSettingsNextButton = New System.Windows.Forms.Button()
        Me.changeFolderButton = New System.Windows.Forms.Button()
        Me.saveFolderBox = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cameraBackButton = New System.Windows.Forms.Button()
        Me.cameraNextButton = New System.Windows.Forms.Button()
        Me.sensitivityBox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.sensitivityBar = New System.Windows.Forms.TrackBar()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.vidsize = New System.Windows.Forms.ComboBox()
        Me.cams = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.phoneNumberBox = New System.Windows.Forms.TextBox()
        Me.smsNextButton = New System.Windows.Forms.Button()
        Me.smsBackButton = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.loginStatusLabel = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.monitorBackButton = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.photoIntervalBox = New System.Windows.Forms.ComboBox()
        Me.monitorButton = New System.Windows.Forms.Button()
        Me.uploadMotionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.saveFolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.pendingUploadTimer = New System.Windows.Forms.Timer(Me.components)
        Me.inactivityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.regularPhotoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.nonUploadMotionTimer = New System.Windows.Forms.Timer(Me.components)
        Me.viewPhotoDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.sensitivityBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage0)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(118, 30)
        Me.TabControl1.Location = New System.Drawing.Point(10, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(402, 352)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.PictureBox5)
        Me.TabPage4.Controls.Add(Me.closeButton)
        Me.TabPage4.Controls.Add(Me.modeNextButton)
        Me.TabPage4.Location = New System.Drawing.Point(4, 34)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(394, 314)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Text = " Mode  "
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 116)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(316, 26)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Please choose whether or not you want to upload in addition to saving any photos " & _
        "that are taken."
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 22)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Welcome to the RalbeBex System"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.freeModeRadio)
        Me.GroupBox1.Controls.Add(Me.uploadModeRadio)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 86)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        '
        'freeModeRadio
        '
        Me.freeModeRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.freeModeRadio.Checked = True
        Me.freeModeRadio.Location = New System.Drawing.Point(12, 44)
        Me.freeModeRadio.Name = "freeModeRadio"
        Me.freeModeRadio.Size = New System.Drawing.Size(338, 16)
        Me.freeModeRadio.TabIndex = 68
        Me.freeModeRadio.TabStop = True
        Me.freeModeRadio.Text = "FREE - I  want to save any photos to my pc's hard drive"
        '
        'uploadModeRadio
        '
        Me.uploadModeRadio.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uploadModeRadio.Checked = True
        Me.uploadModeRadio.Location = New System.Drawing.Point(12, 26)
        Me.uploadModeRadio.Name = "uploadModeRadio"
        Me.uploadModeRadio.Size = New System.Drawing.Size(338, 16)
        Me.uploadModeRadio.TabIndex = 67
        Me.uploadModeRadio.TabStop = True
        Me.uploadModeRadio.Text = "I want to save and upload any photos to the server"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.White
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox5.TabIndex = 65
        Me.PictureBox5.TabStop = False
        '
        'closeButton
        '
        Me.closeButton.BackColor = System.Drawing.Color.Red
        Me.closeButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.closeButton.ForeColor = System.Drawing.Color.White
        Me.closeButton.Location = New System.Drawing.Point(40, 256)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(154, 26)
        Me.closeButton.TabIndex = 64
        Me.closeButton.Text = "CLOSE"
        '
        'modeNextButton
        '
        Me.modeNextButton.BackColor = System.Drawing.Color.Red
        Me.modeNextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.modeNextButton.ForeColor = System.Drawing.Color.White
        Me.modeNextButton.Location = New System.Drawing.Point(206, 256)
        Me.modeNextButton.Name = "modeNextButton"
        Me.modeNextButton.Size = New System.Drawing.Size(154, 26)
        Me.modeNextButton.TabIndex = 63
        Me.modeNextButton.Text = "  NEXT  >>>"
        Me.modeNextButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage0
        '
        Me.TabPage0.BackColor = System.Drawing.Color.White
        Me.TabPage0.Controls.Add(Me.createAccountButton)
        Me.TabPage0.Controls.Add(Me.PictureBox2)
        Me.TabPage0.Controls.Add(Me.loginBackButton)
        Me.TabPage0.Controls.Add(Me.loginNextButton)
        Me.TabPage0.Controls.Add(Me.Label14)
        Me.TabPage0.Controls.Add(Me.usernameBox)
        Me.TabPage0.Controls.Add(Me.Label3)
        Me.TabPage0.Controls.Add(Me.passwordBox)
        Me.TabPage0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage0.Location = New System.Drawing.Point(4, 34)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(394, 314)
        Me.TabPage0.TabIndex = 1
        Me.TabPage0.Text = "Login"
        '
        'createAccountButton
        '
        Me.createAccountButton.BackColor = System.Drawing.Color.Red
        Me.createAccountButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.createAccountButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.createAccountButton.ForeColor = System.Drawing.Color.White
        Me.createAccountButton.Location = New System.Drawing.Point(44, 114)
        Me.createAccountButton.Name = "createAccountButton"
        Me.createAccountButton.Size = New System.Drawing.Size(300, 24)
        Me.createAccountButton.TabIndex = 67
        Me.createAccountButton.Text = "Go To Internet and create myself an account."
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'loginBackButton
        '
        Me.loginBackButton.BackColor = System.Drawing.Color.Red
        Me.loginBackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.loginBackButton.ForeColor = System.Drawing.Color.White
        Me.loginBackButton.Location = New System.Drawing.Point(40, 256)
        Me.loginBackButton.Name = "loginBackButton"
        Me.loginBackButton.Size = New System.Drawing.Size(154, 26)
        Me.loginBackButton.TabIndex = 62
        Me.loginBackButton.Text = "<<<  BACK"
        Me.loginBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'loginNextButton
        '
        Me.loginNextButton.BackColor = System.Drawing.Color.Red
        Me.loginNextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.loginNextButton.ForeColor = System.Drawing.Color.White
        Me.loginNextButton.Location = New System.Drawing.Point(206, 256)
        Me.loginNextButton.Name = "loginNextButton"
        Me.loginNextButton.Size = New System.Drawing.Size(154, 26)
        Me.loginNextButton.TabIndex = 57
        Me.loginNextButton.Text = "  NEXT  >>>"
        Me.loginNextButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(50, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(96, 17)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "User:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'usernameBox
        '
        Me.usernameBox.AcceptsReturn = True
        Me.usernameBox.AutoSize = False
        Me.usernameBox.BackColor = System.Drawing.SystemColors.Window
        Me.usernameBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.usernameBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usernameBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.usernameBox.Location = New System.Drawing.Point(146, 176)
        Me.usernameBox.MaxLength = 25
        Me.usernameBox.Name = "usernameBox"
        Me.usernameBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.usernameBox.Size = New System.Drawing.Size(167, 20)
        Me.usernameBox.TabIndex = 3
        Me.usernameBox.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(42, 198)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(104, 25)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'passwordBox
        '
        Me.passwordBox.AcceptsReturn = True
        Me.passwordBox.AutoSize = False
        Me.passwordBox.BackColor = System.Drawing.SystemColors.Window
        Me.passwordBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.passwordBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.passwordBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.passwordBox.Location = New System.Drawing.Point(146, 202)
        Me.passwordBox.MaxLength = 25
        Me.passwordBox.Name = "passwordBox"
        Me.passwordBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.passwordBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.passwordBox.Size = New System.Drawing.Size(167, 20)
        Me.passwordBox.TabIndex = 4
        Me.passwordBox.Text = ""
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.viewPhotosButton)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.fileSettingsBackButton)
        Me.TabPage1.Controls.Add(Me.fileSettingsNextButton)
        Me.TabPage1.Controls.Add(Me.changeFolderButton)
        Me.TabPage1.Controls.Add(Me.saveFolderBox)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 34)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(394, 314)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "File Settings"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox1.TabIndex = 67
        Me.PictureBox1.TabStop = False
        '
        'viewPhotosButton
        '
        Me.viewPhotosButton.BackColor = System.Drawing.Color.Red
        Me.viewPhotosButton.ForeColor = System.Drawing.Color.White
        Me.viewPhotosButton.Location = New System.Drawing.Point(134, 110)
        Me.viewPhotosButton.Name = "viewPhotosButton"
        Me.viewPhotosButton.Size = New System.Drawing.Size(134, 20)
        Me.viewPhotosButton.TabIndex = 65
        Me.viewPhotosButton.Text = "View Saved Photos"
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(86, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(216, 32)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "On your machine choose the folder where you would like to save any photos."
        '
        'fileSettingsBackButton
        '
        Me.fileSettingsBackButton.BackColor = System.Drawing.Color.Red
        Me.fileSettingsBackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fileSettingsBackButton.ForeColor = System.Drawing.Color.White
        Me.fileSettingsBackButton.Location = New System.Drawing.Point(40, 256)
        Me.fileSettingsBackButton.Name = "fileSettingsBackButton"
        Me.fileSettingsBackButton.Size = New System.Drawing.Size(154, 26)
        Me.fileSettingsBackButton.TabIndex = 59
        Me.fileSettingsBackButton.Text = "<<<  BACK"
        Me.fileSettingsBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fileSettingsNextButton
        '
        Me.fileSettingsNextButton.BackColor = System.Drawing.Color.Red
        Me.fileSettingsNextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.fileSettingsNextButton.ForeColor = System.Drawing.Color.White
        Me.fileSettingsNextButton.Location = New System.Drawing.Point(206, 256)
        Me.fileSettingsNextButton.Name = "fileSettingsNextButton"
        Me.fileSettingsNextButton.Size = New System.Drawing.Size(154, 26)
        Me.fileSettingsNextButton.TabIndex = 58
        Me.fileSettingsNextButton.Text = "  NEXT  >>>"
        Me.fileSettingsNextButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'changeFolderButton
        '
        Me.changeFolderButton.BackColor = System.Drawing.Color.Red
        Me.changeFolderButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.changeFolderButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.changeFolderButton.ForeColor = System.Drawing.Color.White
        Me.changeFolderButton.Location = New System.Drawing.Point(282, 206)
        Me.changeFolderButton.Name = "changeFolderButton"
        Me.changeFolderButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.changeFolderButton.Size = New System.Drawing.Size(25, 20)
        Me.changeFolderButton.TabIndex = 49
        Me.changeFolderButton.Text = "..."
        Me.changeFolderButton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'saveFolderBox
        '
        Me.saveFolderBox.AcceptsReturn = True
        Me.saveFolderBox.AutoSize = False
        Me.saveFolderBox.BackColor = System.Drawing.SystemColors.Window
        Me.saveFolderBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.saveFolderBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveFolderBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.saveFolderBox.Location = New System.Drawing.Point(76, 206)
        Me.saveFolderBox.MaxLength = 0
        Me.saveFolderBox.Name = "saveFolderBox"
        Me.saveFolderBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.saveFolderBox.Size = New System.Drawing.Size(201, 20)
        Me.saveFolderBox.TabIndex = 48
        Me.saveFolderBox.Text = ""
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(78, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(217, 17)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Where to save photos"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.PictureBox3)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.cameraBackButton)
        Me.TabPage2.Controls.Add(Me.cameraNextButton)
        Me.TabPage2.Controls.Add(Me.sensitivityBox)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.sensitivityBar)
        Me.TabPage2.Controls.Add(Me.Command6)
        Me.TabPage2.Controls.Add(Me.vidsize)
        Me.TabPage2.Controls.Add(Me.cams)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.ForeColor = System.Drawing.Color.White
        Me.TabPage2.Location = New System.Drawing.Point(4, 34)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(394, 314)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Camera"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox3.TabIndex = 67
        Me.PictureBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(100, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 16)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Motion Detection Sensitivity"
        '
        'cameraBackButton
        '
        Me.cameraBackButton.BackColor = System.Drawing.Color.Red
        Me.cameraBackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cameraBackButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cameraBackButton.ForeColor = System.Drawing.Color.White
        Me.cameraBackButton.Location = New System.Drawing.Point(40, 256)
        Me.cameraBackButton.Name = "cameraBackButton"
        Me.cameraBackButton.Size = New System.Drawing.Size(154, 26)
        Me.cameraBackButton.TabIndex = 60
        Me.cameraBackButton.Text = "<<<  BACK"
        Me.cameraBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cameraNextButton
        '
        Me.cameraNextButton.BackColor = System.Drawing.Color.Red
        Me.cameraNextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cameraNextButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cameraNextButton.ForeColor = System.Drawing.Color.White
        Me.cameraNextButton.Location = New System.Drawing.Point(206, 256)
        Me.cameraNextButton.Name = "cameraNextButton"
        Me.cameraNextButton.Size = New System.Drawing.Size(154, 26)
        Me.cameraNextButton.TabIndex = 56
        Me.cameraNextButton.Text = "  NEXT  >>>"
        Me.cameraNextButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sensitivityBox
        '
        Me.sensitivityBox.Location = New System.Drawing.Point(316, 204)
        Me.sensitivityBox.Name = "sensitivityBox"
        Me.sensitivityBox.ReadOnly = True
        Me.sensitivityBox.Size = New System.Drawing.Size(32, 21)
        Me.sensitivityBox.TabIndex = 54
        Me.sensitivityBox.Text = ""
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(56, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Min"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(282, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 52
        Me.Label9.Text = "Max"
        '
        'sensitivityBar
        '
        Me.sensitivityBar.AutoSize = False
        Me.sensitivityBar.Location = New System.Drawing.Point(54, 202)
        Me.sensitivityBar.Maximum = 100
        Me.sensitivityBar.Minimum = 1
        Me.sensitivityBar.Name = "sensitivityBar"
        Me.sensitivityBar.Size = New System.Drawing.Size(258, 32)
        Me.sensitivityBar.TabIndex = 50
        Me.sensitivityBar.TickFrequency = 2
        Me.sensitivityBar.Value = 1
        '
        'Command6
        '
        Me.Command6.BackColor = System.Drawing.Color.Red
        Me.Command6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command6.ForeColor = System.Drawing.Color.White
        Me.Command6.Location = New System.Drawing.Point(272, 108)
        Me.Command6.Name = "Command6"
        Me.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command6.Size = New System.Drawing.Size(25, 20)
        Me.Command6.TabIndex = 43
        Me.Command6.Text = "..."
        Me.Command6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'vidsize
        '
        Me.vidsize.BackColor = System.Drawing.SystemColors.Window
        Me.vidsize.Cursor = System.Windows.Forms.Cursors.Default
        Me.vidsize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.vidsize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vidsize.ForeColor = System.Drawing.SystemColors.WindowText
        Me.vidsize.Items.AddRange(New Object() {"160x120", "320x240", "352x288", "640x480"})
        Me.vidsize.Location = New System.Drawing.Point(68, 150)
        Me.vidsize.Name = "vidsize"
        Me.vidsize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.vidsize.Size = New System.Drawing.Size(201, 21)
        Me.vidsize.TabIndex = 34
        '
        'cams
        '
        Me.cams.BackColor = System.Drawing.SystemColors.Window
        Me.cams.Cursor = System.Windows.Forms.Cursors.Default
        Me.cams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cams.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cams.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cams.Location = New System.Drawing.Point(68, 108)
        Me.cams.Name = "cams"
        Me.cams.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cams.Size = New System.Drawing.Size(201, 21)
        Me.cams.TabIndex = 32
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(68, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(217, 17)
        Me.Label5.TabIndex = 46
        Me.Label5.Text = "Image size:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(68, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(217, 17)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Camera:"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Label16)
        Me.TabPage5.Controls.Add(Me.phoneNumberBox)
        Me.TabPage5.Controls.Add(Me.smsNextButton)
        Me.TabPage5.Controls.Add(Me.smsBackButton)
        Me.TabPage5.Controls.Add(Me.Label15)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.PictureBox6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 34)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(394, 314)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "SMS"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(50, 184)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(316, 14)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "This is only enabled when uploading to the server."
        '
        'phoneNumberBox
        '
        Me.phoneNumberBox.AcceptsReturn = True
        Me.phoneNumberBox.AutoSize = False
        Me.phoneNumberBox.BackColor = System.Drawing.SystemColors.Window
        Me.phoneNumberBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.phoneNumberBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phoneNumberBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.phoneNumberBox.Location = New System.Drawing.Point(122, 214)
        Me.phoneNumberBox.MaxLength = 18
        Me.phoneNumberBox.Name = "phoneNumberBox"
        Me.phoneNumberBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.phoneNumberBox.Size = New System.Drawing.Size(156, 20)
        Me.phoneNumberBox.TabIndex = 74
        Me.phoneNumberBox.Text = ""
        '
        'smsNextButton
        '
        Me.smsNextButton.BackColor = System.Drawing.Color.Red
        Me.smsNextButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.smsNextButton.ForeColor = System.Drawing.Color.White
        Me.smsNextButton.Location = New System.Drawing.Point(206, 256)
        Me.smsNextButton.Name = "smsNextButton"
        Me.smsNextButton.Size = New System.Drawing.Size(154, 26)
        Me.smsNextButton.TabIndex = 73
        Me.smsNextButton.Text = "  NEXT  >>>"
        Me.smsNextButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'smsBackButton
        '
        Me.smsBackButton.BackColor = System.Drawing.Color.Red
        Me.smsBackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.smsBackButton.ForeColor = System.Drawing.Color.White
        Me.smsBackButton.Location = New System.Drawing.Point(40, 256)
        Me.smsBackButton.Name = "smsBackButton"
        Me.smsBackButton.Size = New System.Drawing.Size(154, 26)
        Me.smsBackButton.TabIndex = 72
        Me.smsBackButton.Text = "<<<  BACK"
        Me.smsBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(50, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(276, 24)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "Optional Mobile Phone Text Message"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(50, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(316, 56)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Please enter a phone number in the box below if you would like to recieve a text " & _
        "message if any motion is detected. You must include the full international dialli" & _
        "ng code for the phone. Don't include any spaces or dashes in the number."
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.White
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox6.TabIndex = 67
        Me.PictureBox6.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.PictureBox4)
        Me.TabPage3.Controls.Add(Me.loginStatusLabel)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.monitorBackButton)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.photoIntervalBox)
        Me.TabPage3.Controls.Add(Me.monitorButton)
        Me.TabPage3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 34)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(394, 314)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Monitor"
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.White
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(394, 88)
        Me.PictureBox4.TabIndex = 67
        Me.PictureBox4.TabStop = False
        '
        'loginStatusLabel
        '
        Me.loginStatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loginStatusLabel.ForeColor = System.Drawing.Color.Red
        Me.loginStatusLabel.Location = New System.Drawing.Point(192, 240)
        Me.loginStatusLabel.Name = "loginStatusLabel"
        Me.loginStatusLabel.Size = New System.Drawing.Size(192, 16)
        Me.loginStatusLabel.TabIndex = 64
        Me.loginStatusLabel.Text = "You are currently not logged in."
        Me.loginStatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(22, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(362, 48)
        Me.Label6.TabIndex = 63
        Me.Label6.Text = "For peace of mind and to know everything is where it should be Garvalix Home Securi" & _
        "ty will take a photo at certain intervals. Choose from the box below how frequen" & _
        "tly you would like these photos to be taken."
        '
        'monitorBackButton
        '
        Me.monitorBackButton.BackColor = System.Drawing.Color.Red
        Me.monitorBackButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.monitorBackButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monitorBackButton.ForeColor = System.Drawing.Color.White
        Me.monitorBackButton.Location = New System.Drawing.Point(40, 256)
        Me.monitorBackButton.Name = "monitorBackButton"
        Me.monitorBackButton.Size = New System.Drawing.Size(154, 26)
        Me.monitorBackButton.TabIndex = 61
        Me.monitorBackButton.Text = "<<<  BACK"
        Me.monitorBackButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.White
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(54, 184)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(134, 17)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "Take photo every:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'photoIntervalBox
        '
        Me.photoIntervalBox.BackColor = System.Drawing.SystemColors.Window
        Me.photoIntervalBox.Cursor = System.Windows.Forms.Cursors.Default
        Me.photoIntervalBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.photoIntervalBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.photoIntervalBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.photoIntervalBox.Items.AddRange(New Object() {"1 hour", "6 hours", "12 hours", "24 hours", "48 hours"})
        Me.photoIntervalBox.Location = New System.Drawing.Point(206, 184)
        Me.photoIntervalBox.Name = "photoIntervalBox"
        Me.photoIntervalBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.photoIntervalBox.Size = New System.Drawing.Size(120, 21)
        Me.photoIntervalBox.TabIndex = 52
        '
        'monitorButton
        '
        Me.monitorButton.BackColor = System.Drawing.Color.Chartreuse
        Me.monitorButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.monitorButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.monitorButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.monitorButton.Location = New System.Drawing.Point(206, 256)
        Me.monitorButton.Name = "monitorButton"
        Me.monitorButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.monitorButton.Size = New System.Drawing.Size(154, 26)
        Me.monitorButton.TabIndex = 46
        Me.monitorButton.Text = "BEGIN MONITORING"
        '
        'uploadMotionTimer
        '
        Me.uploadMotionTimer.Interval = 1000
        '
        'pendingUploadTimer
        '
        Me.pendingUploadTimer.Interval = 500
        '
        'inactivityTimer
        '
        Me.inactivityTimer.Interval = 600000
        '
        'regularPhotoTimer
        '
        Me.regularPhotoTimer.Interval = 43200000
        '
        'nonUploadMotionTimer
        '
        Me.nonUploadMotionTimer.Interval = 500
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(419, 374)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Begin Monitoring Wizard"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.sensitivityBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
