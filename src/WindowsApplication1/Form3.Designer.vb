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
    Friend WithEvents aa As System.Windows.Forms.Timer
    Friend WithEvents tb1 As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ax As System.Windows.Forms.TextBox
    Public WithEvents an As System.Windows.Forms.TextBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents am As System.Windows.Forms.TextBox
    Public WithEvents bf As System.Windows.Forms.Button
    Public WithEvents au As System.Windows.Forms.Button
    Public WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ae As System.Windows.Forms.Timer
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents ar As System.Windows.Forms.TextBox
    Friend WithEvents ap As System.Windows.Forms.Button
    Friend WithEvents az As System.Windows.Forms.Button
    Friend WithEvents aw As System.Windows.Forms.Button
    Friend WithEvents al As System.Windows.Forms.Button
    Friend WithEvents av As System.Windows.Forms.Button
    Friend WithEvents ay As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents be As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents af As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ai As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage0 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents bb As System.Windows.Forms.Button
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ao As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents bg As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ab As System.Windows.Forms.Timer
    Public WithEvents bd As System.Windows.Forms.ComboBox
    Friend WithEvents aj As System.Windows.Forms.Button
    Friend WithEvents ac As System.Windows.Forms.Timer
    Friend WithEvents ad As System.Windows.Forms.Timer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents bc As System.Windows.Forms.Button
    Friend WithEvents ak As System.Windows.Forms.Button
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Public WithEvents ba As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ah As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents aq As System.Windows.Forms.Button
    Friend WithEvents ag As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form3))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ai = New System.Windows.Forms.RadioButton()
        Me.ah = New System.Windows.Forms.RadioButton()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.aj = New System.Windows.Forms.Button()
        Me.ak = New System.Windows.Forms.Button()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.al = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ao = New System.Windows.Forms.Button()
        Me.ap = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.am = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.an = New System.Windows.Forms.TextBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.aq = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.av = New System.Windows.Forms.Button()
        Me.aw = New System.Windows.Forms.Button()
        Me.au = New System.Windows.Forms.Button()
        Me.ar = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ay = New System.Windows.Forms.Button()
        Me.az = New System.Windows.Forms.Button()
        Me.ax = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tb1 = New System.Windows.Forms.TrackBar()
        Me.Command6 = New System.Windows.Forms.Button()
        Me.vidsize = New System.Windows.Forms.ComboBox()
        Me.cams = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ba = New System.Windows.Forms.TextBox()
        Me.bc = New System.Windows.Forms.Button()
        Me.bb = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.bg = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.be = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bd = New System.Windows.Forms.ComboBox()
        Me.bf = New System.Windows.Forms.Button()
        Me.aa = New System.Windows.Forms.Timer(Me.components)
        Me.af = New System.Windows.Forms.FolderBrowserDialog()
        Me.ab = New System.Windows.Forms.Timer(Me.components)
        Me.ac = New System.Windows.Forms.Timer(Me.components)
        Me.ad = New System.Windows.Forms.Timer(Me.components)
        Me.ae = New System.Windows.Forms.Timer(Me.components)
        Me.ag = New System.Windows.Forms.OpenFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage4.Controls.Add(Me.aj)
        Me.TabPage4.Controls.Add(Me.ak)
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
        Me.GroupBox1.Controls.Add(Me.ai)
        Me.GroupBox1.Controls.Add(Me.ah)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 152)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 86)
        Me.GroupBox1.TabIndex = 66
        Me.GroupBox1.TabStop = False
        '
        'ai
        '
        Me.ai.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ai.Checked = True
        Me.ai.Location = New System.Drawing.Point(12, 44)
        Me.ai.Name = "ai"
        Me.ai.Size = New System.Drawing.Size(338, 16)
        Me.ai.TabIndex = 68
        Me.ai.TabStop = True
        Me.ai.Text = "FREE - I  want to save any photos to my pc's hard drive"
        '
        'ah
        '
        Me.ah.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ah.Checked = True
        Me.ah.Location = New System.Drawing.Point(12, 26)
        Me.ah.Name = "ah"
        Me.ah.Size = New System.Drawing.Size(338, 16)
        Me.ah.TabIndex = 67
        Me.ah.TabStop = True
        Me.ah.Text = "I want to save and upload any photos to the server"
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
        'aj
        '
        Me.aj.BackColor = System.Drawing.Color.Red
        Me.aj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aj.ForeColor = System.Drawing.Color.White
        Me.aj.Location = New System.Drawing.Point(40, 256)
        Me.aj.Name = "aj"
        Me.aj.Size = New System.Drawing.Size(154, 26)
        Me.aj.TabIndex = 64
        Me.aj.Text = "CLOSE"
        '
        'ak
        '
        Me.ak.BackColor = System.Drawing.Color.Red
        Me.ak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ak.ForeColor = System.Drawing.Color.White
        Me.ak.Location = New System.Drawing.Point(206, 256)
        Me.ak.Name = "ak"
        Me.ak.Size = New System.Drawing.Size(154, 26)
        Me.ak.TabIndex = 63
        Me.ak.Text = "  NEXT  >>>"
        Me.ak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage0
        '
        Me.TabPage0.BackColor = System.Drawing.Color.White
        Me.TabPage0.Controls.Add(Me.al)
        Me.TabPage0.Controls.Add(Me.PictureBox2)
        Me.TabPage0.Controls.Add(Me.ao)
        Me.TabPage0.Controls.Add(Me.ap)
        Me.TabPage0.Controls.Add(Me.Label14)
        Me.TabPage0.Controls.Add(Me.am)
        Me.TabPage0.Controls.Add(Me.Label3)
        Me.TabPage0.Controls.Add(Me.an)
        Me.TabPage0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage0.Location = New System.Drawing.Point(4, 34)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(394, 314)
        Me.TabPage0.TabIndex = 1
        Me.TabPage0.Text = "Login"
        '
        'al
        '
        Me.al.BackColor = System.Drawing.Color.Red
        Me.al.Cursor = System.Windows.Forms.Cursors.Hand
        Me.al.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.al.ForeColor = System.Drawing.Color.White
        Me.al.Location = New System.Drawing.Point(44, 114)
        Me.al.Name = "al"
        Me.al.Size = New System.Drawing.Size(300, 24)
        Me.al.TabIndex = 67
        Me.al.Text = "Go To Internet and create myself an account."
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
        'ao
        '
        Me.ao.BackColor = System.Drawing.Color.Red
        Me.ao.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ao.ForeColor = System.Drawing.Color.White
        Me.ao.Location = New System.Drawing.Point(40, 256)
        Me.ao.Name = "ao"
        Me.ao.Size = New System.Drawing.Size(154, 26)
        Me.ao.TabIndex = 62
        Me.ao.Text = "<<<  BACK"
        Me.ao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ap
        '
        Me.ap.BackColor = System.Drawing.Color.Red
        Me.ap.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ap.ForeColor = System.Drawing.Color.White
        Me.ap.Location = New System.Drawing.Point(206, 256)
        Me.ap.Name = "ap"
        Me.ap.Size = New System.Drawing.Size(154, 26)
        Me.ap.TabIndex = 57
        Me.ap.Text = "  NEXT  >>>"
        Me.ap.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        'am
        '
        Me.am.AcceptsReturn = True
        Me.am.AutoSize = False
        Me.am.BackColor = System.Drawing.SystemColors.Window
        Me.am.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.am.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.am.ForeColor = System.Drawing.SystemColors.WindowText
        Me.am.Location = New System.Drawing.Point(146, 176)
        Me.am.MaxLength = 25
        Me.am.Name = "am"
        Me.am.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.am.Size = New System.Drawing.Size(167, 20)
        Me.am.TabIndex = 3
        Me.am.Text = ""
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
        'an
        '
        Me.an.AcceptsReturn = True
        Me.an.AutoSize = False
        Me.an.BackColor = System.Drawing.SystemColors.Window
        Me.an.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.an.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.an.ForeColor = System.Drawing.SystemColors.WindowText
        Me.an.Location = New System.Drawing.Point(146, 202)
        Me.an.MaxLength = 25
        Me.an.Name = "an"
        Me.an.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.an.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.an.Size = New System.Drawing.Size(167, 20)
        Me.an.TabIndex = 4
        Me.an.Text = ""
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.aq)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.av)
        Me.TabPage1.Controls.Add(Me.aw)
        Me.TabPage1.Controls.Add(Me.au)
        Me.TabPage1.Controls.Add(Me.ar)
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
        'aq
        '
        Me.aq.BackColor = System.Drawing.Color.Red
        Me.aq.ForeColor = System.Drawing.Color.White
        Me.aq.Location = New System.Drawing.Point(134, 110)
        Me.aq.Name = "aq"
        Me.aq.Size = New System.Drawing.Size(134, 20)
        Me.aq.TabIndex = 65
        Me.aq.Text = "View Saved Photos"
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
        'av
        '
        Me.av.BackColor = System.Drawing.Color.Red
        Me.av.Cursor = System.Windows.Forms.Cursors.Hand
        Me.av.ForeColor = System.Drawing.Color.White
        Me.av.Location = New System.Drawing.Point(40, 256)
        Me.av.Name = "av"
        Me.av.Size = New System.Drawing.Size(154, 26)
        Me.av.TabIndex = 59
        Me.av.Text = "<<<  BACK"
        Me.av.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'aw
        '
        Me.aw.BackColor = System.Drawing.Color.Red
        Me.aw.Cursor = System.Windows.Forms.Cursors.Hand
        Me.aw.ForeColor = System.Drawing.Color.White
        Me.aw.Location = New System.Drawing.Point(206, 256)
        Me.aw.Name = "aw"
        Me.aw.Size = New System.Drawing.Size(154, 26)
        Me.aw.TabIndex = 58
        Me.aw.Text = "  NEXT  >>>"
        Me.aw.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'au
        '
        Me.au.BackColor = System.Drawing.Color.Red
        Me.au.Cursor = System.Windows.Forms.Cursors.Default
        Me.au.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.au.ForeColor = System.Drawing.Color.White
        Me.au.Location = New System.Drawing.Point(282, 206)
        Me.au.Name = "au"
        Me.au.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.au.Size = New System.Drawing.Size(25, 20)
        Me.au.TabIndex = 49
        Me.au.Text = "..."
        Me.au.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ar
        '
        Me.ar.AcceptsReturn = True
        Me.ar.AutoSize = False
        Me.ar.BackColor = System.Drawing.SystemColors.Window
        Me.ar.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ar.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ar.Location = New System.Drawing.Point(76, 206)
        Me.ar.MaxLength = 0
        Me.ar.Name = "ar"
        Me.ar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ar.Size = New System.Drawing.Size(201, 20)
        Me.ar.TabIndex = 48
        Me.ar.Text = ""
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
        Me.TabPage2.Controls.Add(Me.ay)
        Me.TabPage2.Controls.Add(Me.az)
        Me.TabPage2.Controls.Add(Me.ax)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.tb1)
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
        'ay
        '
        Me.ay.BackColor = System.Drawing.Color.Red
        Me.ay.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ay.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ay.ForeColor = System.Drawing.Color.White
        Me.ay.Location = New System.Drawing.Point(40, 256)
        Me.ay.Name = "ay"
        Me.ay.Size = New System.Drawing.Size(154, 26)
        Me.ay.TabIndex = 60
        Me.ay.Text = "<<<  BACK"
        Me.ay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'az
        '
        Me.az.BackColor = System.Drawing.Color.Red
        Me.az.Cursor = System.Windows.Forms.Cursors.Hand
        Me.az.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.az.ForeColor = System.Drawing.Color.White
        Me.az.Location = New System.Drawing.Point(206, 256)
        Me.az.Name = "az"
        Me.az.Size = New System.Drawing.Size(154, 26)
        Me.az.TabIndex = 56
        Me.az.Text = "  NEXT  >>>"
        Me.az.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ax
        '
        Me.ax.Location = New System.Drawing.Point(316, 204)
        Me.ax.Name = "ax"
        Me.ax.ReadOnly = True
        Me.ax.Size = New System.Drawing.Size(32, 21)
        Me.ax.TabIndex = 54
        Me.ax.Text = ""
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
        'tb1
        '
        Me.tb1.AutoSize = False
        Me.tb1.Location = New System.Drawing.Point(54, 202)
        Me.tb1.Maximum = 100
        Me.tb1.Minimum = 1
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(258, 32)
        Me.tb1.TabIndex = 50
        Me.tb1.TickFrequency = 2
        Me.tb1.Value = 1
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
        Me.TabPage5.Controls.Add(Me.ba)
        Me.TabPage5.Controls.Add(Me.bc)
        Me.TabPage5.Controls.Add(Me.bb)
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
        'ba
        '
        Me.ba.AcceptsReturn = True
        Me.ba.AutoSize = False
        Me.ba.BackColor = System.Drawing.SystemColors.Window
        Me.ba.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ba.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ba.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ba.Location = New System.Drawing.Point(122, 214)
        Me.ba.MaxLength = 18
        Me.ba.Name = "ba"
        Me.ba.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ba.Size = New System.Drawing.Size(156, 20)
        Me.ba.TabIndex = 74
        Me.ba.Text = ""
        '
        'bc
        '
        Me.bc.BackColor = System.Drawing.Color.Red
        Me.bc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bc.ForeColor = System.Drawing.Color.White
        Me.bc.Location = New System.Drawing.Point(206, 256)
        Me.bc.Name = "bc"
        Me.bc.Size = New System.Drawing.Size(154, 26)
        Me.bc.TabIndex = 73
        Me.bc.Text = "  NEXT  >>>"
        Me.bc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'bb
        '
        Me.bb.BackColor = System.Drawing.Color.Red
        Me.bb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bb.ForeColor = System.Drawing.Color.White
        Me.bb.Location = New System.Drawing.Point(40, 256)
        Me.bb.Name = "bb"
        Me.bb.Size = New System.Drawing.Size(154, 26)
        Me.bb.TabIndex = 72
        Me.bb.Text = "<<<  BACK"
        Me.bb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.TabPage3.Controls.Add(Me.bg)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.be)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.bd)
        Me.TabPage3.Controls.Add(Me.bf)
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
        'bg
        '
        Me.bg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bg.ForeColor = System.Drawing.Color.Red
        Me.bg.Location = New System.Drawing.Point(192, 240)
        Me.bg.Name = "bg"
        Me.bg.Size = New System.Drawing.Size(192, 16)
        Me.bg.TabIndex = 64
        Me.bg.Text = "You are currently not logged in."
        Me.bg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'be
        '
        Me.be.BackColor = System.Drawing.Color.Red
        Me.be.Cursor = System.Windows.Forms.Cursors.Hand
        Me.be.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.be.ForeColor = System.Drawing.Color.White
        Me.be.Location = New System.Drawing.Point(40, 256)
        Me.be.Name = "be"
        Me.be.Size = New System.Drawing.Size(154, 26)
        Me.be.TabIndex = 61
        Me.be.Text = "<<<  BACK"
        Me.be.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'bd
        '
        Me.bd.BackColor = System.Drawing.SystemColors.Window
        Me.bd.Cursor = System.Windows.Forms.Cursors.Default
        Me.bd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.bd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.bd.Items.AddRange(New Object() {"1 hour", "6 hours", "12 hours", "24 hours", "48 hours"})
        Me.bd.Location = New System.Drawing.Point(206, 184)
        Me.bd.Name = "bd"
        Me.bd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bd.Size = New System.Drawing.Size(120, 21)
        Me.bd.TabIndex = 52
        '
        'bf
        '
        Me.bf.BackColor = System.Drawing.Color.Chartreuse
        Me.bf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bf.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bf.ForeColor = System.Drawing.SystemColors.ControlText
        Me.bf.Location = New System.Drawing.Point(206, 256)
        Me.bf.Name = "bf"
        Me.bf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.bf.Size = New System.Drawing.Size(154, 26)
        Me.bf.TabIndex = 46
        Me.bf.Text = "BEGIN MONITORING"
        '
        'aa
        '
        Me.aa.Interval = 1000
        '
        'ab
        '
        Me.ab.Interval = 500
        '
        'ac
        '
        Me.ac.Interval = 600000
        '
        'ad
        '
        Me.ad.Interval = 43200000
        '
        'ae
        '
        Me.ae.Interval = 500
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
        CType(Me.tb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
