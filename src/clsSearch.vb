Option Strict On
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System.IO
''' <summary>
''' Handlers of Found receive one file name per raised event.
''' </summary>
Public Class clsSearch
    Public Event Found(ByVal FileName As String)
    Public Function StartSearch(ByVal Path As String, ByVal Filter As String) As Object

    End Function
End Class
