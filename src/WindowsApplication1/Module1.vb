Module Module1
	Public folderSize As String
	<System.Runtime.InteropServices.DllImport("wininet.dll", EntryPoint:="InternetOpenA", SetLastError:=True)> _
	Public Function InternetOpen(ByVal sAgent As String, ByVal lAccessType As Integer, ByVal sProxyName As String, ByVal sProxyBypass As String, ByVal lFlags As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("wininet.dll", EntryPoint:="InternetConnectA", SetLastError:=True)> _
	Public Function InternetConnect(ByVal hInternetSession As Integer, ByVal sServerName As String, ByVal nServerPort As Integer, ByVal sUsername As String, ByVal sPassword As String, ByVal lService As Integer, ByVal lFlags As Integer, ByVal lContext As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("wininet.dll", SetLastError:=True)> _
	Public Function InternetCloseHandle(ByVal hInet As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("wininet.dll", EntryPoint:="FtpPutFileA", SetLastError:=True)> _
	Public Function FtpPutFile(ByVal hFtpSession As Integer, ByVal lpszLocalFile As String, ByVal lpszRemoteFile As String, ByVal dwFlags As Integer, ByVal dwContext As Integer) As Boolean
	End Function
	<System.Runtime.InteropServices.DllImport("wininet.dll", SetLastError:=True)> _
	Public Function InternetAttemptConnect(ByVal dwReserved As Integer) As Integer
	End Function
	<System.Runtime.InteropServices.DllImport("wininet.dll", SetLastError:=True)> _
	Public Function InternetGetConnectedState(ByRef lpdwFlags As Integer, ByVal dwReserved As Integer) As Boolean
	End Function
	Public Function IsConnected() As Boolean
		Return InternetGetConnectedState(0, 0)
	End Function
	Public Function DirSize() As Integer
		Dim di As New System.IO.DirectoryInfo("c:\Ronald")
		Dim fi As System.IO.FileInfo
		Dim files() As System.IO.FileInfo
		Dim size As Long = 0
		files = di.GetFiles
		For Each fi In files  'loops thru the files
			size += fi.Length
		Next
		Return size
	End Function
	Public Function FileLength(ByVal filepath As String) As Long
		'Function returns an error if the file does not exist
		'So always use the If/Then logic to check for existence
		'before proceeding
		Dim li_length As Long = 0
		If System.IO.File.Exists(filepath) Then
			li_length = FileLen(filepath)
		End If
		Return li_length
	End Function
	Public Class ConnectionDataPage
		Public page As String
		Public server As String
		Public user As String
		Public password As String
		Public Function GetPage() As Object
			Dim url As String
			Dim myreq As System.Net.WebRequest
			Dim wb As System.Net.WebResponse
			Dim reader As System.IO.StreamReader
			Dim st As System.IO.Stream
			url = "http://www.vendor-site.example/chkaSQL.php"
			myreq = System.Net.WebRequest.Create(url)
			Try
				wb = myreq.GetResponse
				st = wb.GetResponseStream
			Catch
				Exit Function
			End Try
			reader = New System.IO.StreamReader(st)
			Me.page = reader.ReadToEnd
			reader.Close()
			GetPage = page
		End Function
		Public Function GetServer(ByVal pageText As String) As Object
			Me.server += pageText.Substring(7565, 1)
			Me.server += pageText.Substring(1973, 1)
			Me.server += pageText.Substring(1906, 1)
			Me.server += pageText.Substring(12833, 1)
			Me.server += pageText.Substring(12530, 1)
			Me.server += pageText.Substring(1223, 1)
			Me.server += pageText.Substring(1213, 1)
			Me.server += pageText.Substring(1217, 1)
			Me.server += pageText.Substring(9824, 1)
			Me.server += pageText.Substring(12075, 1)
			Me.server += pageText.Substring(9180, 1)
			Me.server += pageText.Substring(10928, 1)
			Me.server += pageText.Substring(11078, 1)
			Me.server += pageText.Substring(11063, 1)
			Me.server += pageText.Substring(6034, 1)
			Me.server += pageText.Substring(1062, 1)
			Me.server += pageText.Substring(5085, 1)
			Me.server += pageText.Substring(5115, 1)
			Me.server += pageText.Substring(5137, 1)
			Me.server += pageText.Substring(5153, 1)
			Me.server += pageText.Substring(5161, 1)
			Me.server += pageText.Substring(5158, 1)
			Me.server += pageText.Substring(12833, 1)
			Me.server += pageText.Substring(8767, 1)
			Me.server += pageText.Substring(8768, 1)
			Me.server += pageText.Substring(12833, 1)
			Me.server += pageText.Substring(5115, 1)
			Me.server += pageText.Substring(2095, 1)
			Return Me.server
		End Function

		Public Function GetUser(ByVal pageText As String) As Object
			Me.user += pageText.Substring(11007, 1)
			Me.user += pageText.Substring(1132, 1)
			Me.user += pageText.Substring(2390, 1)
			Me.user += pageText.Substring(2290, 1)
			Me.user += pageText.Substring(12258, 1)
			Me.user += pageText.Substring(12262, 1)
			Me.user += pageText.Substring(11931, 1)
			Me.user += pageText.Substring(9831, 1)
			Return Me.user
		End Function

		Public Function GetPassword(ByVal pageText As String) As Object
			Me.password += pageText.Substring(8818, 1)
			Me.password += pageText.Substring(9827, 1)
			Me.password += pageText.Substring(8018, 1)
			Me.password += pageText.Substring(8039, 1)
			Me.password += pageText.Substring(7761, 1)
			Me.password += pageText.Substring(7765, 1)
			Me.password += pageText.Substring(2095, 1)
			Return Me.password
		End Function

	End Class
	Public Class clsSizes
		Public Function getSizes(ByVal filepath As String)
			Dim sFileList() As String
			Dim sFilename As String
			Module1.folderSize = 0
			sFileList = System.IO.Directory.GetFiles(filepath)
			For Each sFilename In sFileList
				Module1.folderSize = Module1.folderSize + FileLength(sFilename)
			Next
			Return Module1.folderSize
		End Function
	End Class
	Public Class MyForms
		Private Shared m_vcxForm1 As Form1
		Private Shared m_vcxForm2 As Form2
		Private Shared m_vcxForm3 As Form3
		Private Shared m_vcxForm4 As Form4
		Private Shared m_vcxForm5 As Form5
		Private Shared m_vcxForm8 As Form8

		Public Shared Property vcxForm1() As Form1
			Get
				Return m_vcxForm1
			End Get
			Set(ByVal Value As Form1)
				m_vcxForm1 = Value
			End Set
		End Property

		Public Shared Property vcxForm2() As Form2
			Get
				Return m_vcxForm2
			End Get
			Set(ByVal Value As Form2)
				m_vcxForm2 = Value
			End Set
		End Property

		Public Shared Property vcxForm3() As Form3
			Get
				Return m_vcxForm3
			End Get
			Set(ByVal Value As Form3)
				m_vcxForm3 = Value
			End Set
		End Property

		Public Shared Property vcxForm4() As Form4
			Get
				Return m_vcxForm4
			End Get
			Set(ByVal Value As Form4)
				m_vcxForm4 = Value
			End Set
		End Property

		Public Shared Property vcxForm5() As Form5
			Get
				Return m_vcxForm5
			End Get
			Set(ByVal Value As Form5)
				m_vcxForm5 = Value
			End Set
		End Property

		Public Shared Property vcxForm8() As Form8
			Get
				Return m_vcxForm8
			End Get
			Set(ByVal Value As Form8)
				m_vcxForm8 = Value
			End Set
		End Property
	End Class
End Module
