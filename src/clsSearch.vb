Option Strict On
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System.IO
''' <summary>
''' Handlers of Found receive one file name per raised event.
''' </summary>
Public Class clsSearch
    Public Event Found(ByVal FileName As String)
    ''' <summary>
    ''' Raises Found with the full name of each file in Path and its subfolders that matches Filter
    ''' (e.g. "*.lng") and returns how many were found.
    ''' </summary>
    Public Function StartSearch(ByVal Path As String, ByVal Filter As String) As Object
        Dim intCount As Integer
        Dim f As FileInfo
        For Each f In New DirectoryInfo(Path).GetFiles(Filter, SearchOption.AllDirectories)
            RaiseEvent Found(f.FullName)
            intCount += 1
        Next
        Return intCount
    End Function
End Class
