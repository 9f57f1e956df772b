' Helpers that find the program's folder and read a value out of a tag-nested text file by plain,
' case-insensitive string search rather than an XML parser. ReadXML loads the whole file through
' ReadFile, then, for each tag name in order, narrows the text to what lies between that tag's
' opening and closing markers.
Option Strict On
Imports Microsoft.VisualBasic
Imports System.IO
Module modFunctions
    Declare Sub InitCommonControls Lib "comctl32.dll" ()
    Public Declare Function IsDebuggerPresent Lib "kernel32.dll" () As Integer
    Public Declare Sub OutputDebugString Lib "kernel32.dll" Alias "OutputDebugStringA" (ByVal lpOutputString As String)
    ''' <summary>
    ''' Returns the running assembly's folder with its trailing directory separator, e.g. "C:\App\setup.exe"
    ''' gives "C:\App\" and "/app/setup.exe" gives "/app/", so callers append file names directly.
    ''' </summary>
    Public Function AppPath() As String
        Dim strLocation As String
        strLocation = System.Reflection.Assembly.GetExecutingAssembly.Location
        Dim I As Integer
        I = InStrRev(strLocation, Path.DirectorySeparatorChar)
        AppPath = Left(strLocation, I)
    End Function
    Public Function ReadXML(ByVal FileName As String, ByVal ParamArray Path() As String) As String
        On Error GoTo Errorhandler
        Dim strLine As String
        strLine = ReadFile(FileName)
        Dim i As Integer
        For i = LBound(Path) To UBound(Path)
            ' Drops everything through the opening tag; for "<a>x</a>" and tag "a", InStr gives 1,
            ' so 8-1-2=5 characters remain: "x</a>".
            strLine = Right(strLine, Len(strLine) - InStr(1, UCase(strLine), UCase("<" & Path(i) & ">")) - (Len(Path(i)) + 1))
            ' Keeps the text before the closing tag; for "x</a>", InStr gives 2, so Left keeps
            ' "x".
            strLine = Left(strLine, InStr(1, UCase(strLine), UCase("</" & Path(i) & ">")) - 1)
        Next
        Return strLine
' Any runtime error, such as a negative length passed to Left or Right, lands here and returns
' Nothing.
Errorhandler:
    End Function
    Public Function ReadFile(ByVal FileName As String) As String
        Dim intFileNr As Integer
        Dim strFile As String
        'Datei arbeiten
        intFileNr = FreeFile()
        FileOpen(intFileNr, FileName, OpenMode.Binary)
        ' Sizes the buffer to the file length, so FileGet reads the whole file into it.
        strFile = Space(CInt(FileLen(FileName)))
        FileGet(intFileNr, strFile)
        FileClose(intFileNr)
        Return strFile
    End Function
End Module
