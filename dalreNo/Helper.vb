Imports System.IO

''' <summary>
''' File name helpers. Each one returns "" when FileInfo or its members throw.
''' </summary>
Public Class Helper

	''' <summary>
	''' The extension includes the dot: "x\song.mp3" gives ".mp3". A name with no extension
	''' gives "".
	''' </summary>
	Public Function GetSuffix(ByVal strFilename As String) As String
		'' gibt es so gleich 2x !!! --> gFileInfo.dll<- 
		On Error Resume Next
		Dim strExt As String = ""
		Dim fi As FileInfo
		fi = New FileInfo(strFilename)
		strExt = fi.Extension.ToString
		Return strExt
	End Function

	Public Function GetShortName(ByVal strFilename As String) As String
		'' gibt es so gleich 2x !!! --> gFileInfo.dll<- 
		On Error Resume Next
		Dim strResult As String = ""
		Dim fi As FileInfo
		fi = New FileInfo(strFilename)
		strResult = fi.Name.ToString
		Return strResult
	End Function

	''' <summary>
	''' "C:\a\b.wav" gives "C:\a".
	''' </summary>
	Public Function GetPath(ByVal strFilename As String) As String
		'' gibt es so gleich 2x !!! --> gFileInfo.dll<- 
		On Error Resume Next
		Dim strResult As String = ""
		Dim fi As FileInfo
		fi = New FileInfo(strFilename)
		strResult = fi.DirectoryName.ToString
		Return strResult
	End Function

End Class
