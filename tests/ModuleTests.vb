''' <summary>
''' Checks two shared helpers against temporary files: ReadXML's tag matching and clsSearch's
''' recursive search, where StartSearch returns a count and raises Found once per matching file.
''' </summary>
Public Class ModuleTests
    <Fact>
    Public Sub ReadXmlMatchesTagsInAnyCaseAndNeedsClosingTag()
        Dim strFile As String = Path.GetTempFileName()
        File.WriteAllText(strFile, "<?xml version=""1.0""?><language><FILENAME>French.lng</filename></LANGUAGE>")
        Assert.Equal("French.lng", ReadXML(strFile, "Language", "FileName"))
        ' Without the closing FileName tag the test expects Nothing, not the text up to the next
        ' tag.
        File.WriteAllText(strFile, "<Language><FileName>French.lng</Language>")
        Assert.Null(ReadXML(strFile, "Language", "FileName"))
        File.Delete(strFile)
    End Sub

    <Fact>
    Public Sub StartSearchRaisesFoundForEachMatchInSubfolders()
        Dim strDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(strDir, "sub"))
        Dim strExpected() As String = {Path.Combine(strDir, "a.lng"), Path.Combine(strDir, "sub", "b.lng")}
        For Each strFile As String In strExpected
            File.WriteAllText(strFile, "")
        Next
        ' A file with another extension checks that the pattern filters it out.
        File.WriteAllText(Path.Combine(strDir, "c.txt"), "")
        Dim found As New List(Of String)
        Dim search As New clsSearch
        AddHandler search.Found, Sub(strName) found.Add(strName)
        Assert.Equal(2, search.StartSearch(strDir, "*.lng"))
        ' Found may fire in any order, so names are sorted.
        Assert.Equal(strExpected, found.OrderBy(Function(s) s))
        Directory.Delete(strDir, True)
    End Sub
End Class
