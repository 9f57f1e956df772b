Public Class ModuleTests
    <Fact>
    Public Sub ReadXmlMatchesTagsInAnyCaseAndNeedsClosingTag()
        Dim strFile As String = Path.GetTempFileName()
        File.WriteAllText(strFile, "<?xml version=""1.0""?><language><FILENAME>French.lng</filename></LANGUAGE>")
        Assert.Equal("French.lng", ReadXML(strFile, "Language", "FileName"))
        File.WriteAllText(strFile, "<Language><FileName>French.lng</Language>")
        Assert.Null(ReadXML(strFile, "Language", "FileName"))
        File.Delete(strFile)
    End Sub
End Class
