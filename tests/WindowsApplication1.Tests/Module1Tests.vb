Public Class Module1Tests

	<Fact>
	Public Sub FileLengthGivesTheSizeOrZeroForAMissingFile()
		Dim dir As String = NewFolder()
		File.WriteAllBytes(Path.Combine(dir, "a.jpg"), New Byte(1233) {})
		Assert.Equal(1234L, FileLength(Path.Combine(dir, "a.jpg")))
		Assert.Equal(0L, FileLength(Path.Combine(dir, "missing.jpg")))
	End Sub

	<Fact>
	Public Sub GetSizesAddsTheFilesOfTheFolderButNotOfItsSubfolders()
		Dim dir As String = NewFolder()
		File.WriteAllBytes(Path.Combine(dir, "a.jpg"), New Byte(99) {})
		File.WriteAllBytes(Path.Combine(dir, "b.jpg"), New Byte(2047) {})
		Directory.CreateDirectory(Path.Combine(dir, "Sent"))
		File.WriteAllBytes(Path.Combine(dir, "Sent", "c.jpg"), New Byte(4999) {})
		Assert.Equal(2148L, CLng(New clsSizes().getSizes(dir)))
		Assert.Equal(0L, CLng(New clsSizes().getSizes(NewFolder())))
	End Sub

	' Each character of the page names its own index, so a result spells out the indices that were read.
	Private Shared Function IndicesRead(ByVal result As String) As Integer()
		Return result.Select(Function(c) AscW(c) - &H1000).ToArray()
	End Function

	<Fact>
	Public Sub ConnectionDataIsReadFromTheFixedPlacesOfThePage()
		Dim page As String = New String(Enumerable.Range(0, 13000).Select(Function(i) ChrW(&H1000 + i)).ToArray())
		Dim data As New ConnectionDataPage
		Assert.Equal(New Integer() {7565, 1973, 1906, 12833, 12530, 1223, 1213, 1217, 9824, 12075, 9180, 10928, 11078, 11063, 6034, 1062, 5085, 5115, 5137, 5153, 5161, 5158, 12833, 8767, 8768, 12833, 5115, 2095}, IndicesRead(CStr(data.GetServer(page))))
		Assert.Equal(New Integer() {11007, 1132, 2390, 2290, 12258, 12262, 11931, 9831}, IndicesRead(CStr(data.GetUser(page))))
		Assert.Equal(New Integer() {8818, 9827, 8018, 8039, 7761, 7765, 2095}, IndicesRead(CStr(data.GetPassword(page))))
		Assert.Throws(Of ArgumentOutOfRangeException)(Sub() data.GetServer(page.Substring(0, 12833)))
	End Sub
End Class
