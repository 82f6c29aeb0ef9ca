' Reduces a file path to either its extension or its bare file name, using FileInfo.
Imports System.IO
Public Class Helper

    Function getSuffix(ByVal strFileName As String) As String
        Dim F As New FileInfo(strFileName)
        ' Extension holds only the part after the last dot, so "a.b.mp3" gives "mp3".
        Dim sExt As String = Replace(F.Extension, ".", "")
        Return sExt
    End Function

    Function getShortname(ByVal strFilename As String) As String
        Dim F As New FileInfo(strFilename)
        Dim sName As String = F.Name
        Return sName
    End Function

End Class
