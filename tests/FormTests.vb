''' <summary>
''' Runs frmMain as Language.exe does, with its .lng files and Language.xml in AppPath,
''' the folder of Language.exe. OK and Cancel end the process, so they run in a child process (Program.Main).
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Paths below are joined to this folder by plain concatenation, so it must end with a
    ''' separator.
    ''' </summary>
    Private ReadOnly strDir As String = AppPath()

    ''' <summary>
    ''' xUnit builds a new instance per test, so each test starts with only two empty files,
    ''' English.lng and French.lng, and no Language.xml.
    ''' </summary>
    Public Sub New()
        For Each strFile As String In Directory.GetFiles(strDir, "*.lng")
            File.Delete(strFile)
        Next
        File.Delete(strDir & "Language.xml")
        File.WriteAllText(strDir & "English.lng", "")
        File.WriteAllText(strDir & "French.lng", "")
    End Sub

    Private Shared Function Open() As frmMain
        Dim frm As New frmMain
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' The written text has no final line break, which lets the OK test tell a rewritten file from
    ''' this one.
    ''' </summary>
    Private Sub WriteChoice(ByVal strName As String)
        File.WriteAllText(strDir & "Language.xml", "<Language>" & vbCrLf & "  <FileName>" & strName & "</FileName>" & vbCrLf & "</Language>")
    End Sub

    Private Function RunChild(ByVal strMode As String) As Integer
        ' Quoting keeps the path one argument if the folder has spaces; the mode picks what
        ' Program.Main clicks.
        Dim p As Process = Process.Start(New ProcessStartInfo("mono", """" & strDir & "Language.Tests.exe"" " & strMode) With {.UseShellExecute = False})
        Assert.True(p.WaitForExit(60000))
        Return p.ExitCode
    End Function

    <Fact>
    Public Sub StartListsLanguageFilesWithGermanChecked()
        Dim frm As frmMain = Open()
        Assert.Equal({"English.lng", "French.lng"}, frm.lstFile.Items.Cast(Of String).OrderBy(Function(s) s))
        Assert.True(frm.oGerman.Checked)
        Assert.False(frm.lstFile.Enabled)
    End Sub

    <Fact>
    Public Sub StartShowsSavedChoiceOnlyWhenItsFileExists()
        WriteChoice("French.lng")
        Dim frm As frmMain = Open()
        Assert.True(frm.oOther.Checked)
        Assert.True(frm.lstFile.Enabled)
        Assert.Equal("French.lng", frm.txtFile.Text)

        ' Spanish.lng does not exist, so the form falls back to German with an empty name.
        WriteChoice("Spanish.lng")
        frm = Open()
        Assert.True(frm.oGerman.Checked)
        Assert.Equal("", frm.txtFile.Text)
    End Sub

    <Fact>
    Public Sub ChoosingOtherThenGerman()
        Dim frm As frmMain = Open()
        frm.oOther.Checked = True
        Assert.True(frm.lstFile.Enabled)
        frm.lstFile.SelectedItem = "French.lng"
        Assert.Equal("French.lng", frm.txtFile.Text)
        frm.oGerman.Checked = True
        Assert.Equal("", frm.txtFile.Text)
        Assert.False(frm.lstFile.Enabled)
    End Sub

    <Theory>
    <InlineData("other", "French.lng")>
    <InlineData("german", "")>
    Public Sub OkWritesChoiceAndEnds(ByVal strMode As String, ByVal strExpected As String)
        ' This name is longer than either result and its file does not exist, so the form starts
        ' on German and any leftover tail would fail the EndsWith check.
        WriteChoice(New String("x"c, 100) & ".lng")
        Assert.Equal(0, RunChild(strMode))
        Assert.Equal(strExpected, ReadXML(strDir & "Language.xml", "Language", "FileName"))
        Assert.EndsWith("</Language>" & vbCrLf, File.ReadAllText(strDir & "Language.xml"))
    End Sub

    <Fact>
    Public Sub CancelEndsAndLeavesFileAlone()
        WriteChoice("French.lng")
        Dim strBefore As String = File.ReadAllText(strDir & "Language.xml")
        Assert.Equal(0, RunChild("cancel"))
        ' Exit code 0 alone shows nothing about the file, so its full text is compared.
        Assert.Equal(strBefore, File.ReadAllText(strDir & "Language.xml"))
    End Sub
End Class
