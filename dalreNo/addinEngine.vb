' Loads add-in DLLs from the application's folder into a collection exposed by plugins, with
' configFile only stored and returned. loadPlugins instantiates each matching file's myAddIn class
' as IPlugin2 and raises pluginAdded or pluginNotAdded for each file it tries.
Imports System.IO
Public Class addinEngine
    Dim cPicPlugins As New IAddin_Collection
    Dim cFioConfig As FileInfo
    Public Event pluginAdded(ByVal oPath As String, ByVal oType As String)
    Public Event pluginNotAdded(ByVal oPath As String, ByVal oType As String)


    Public ReadOnly Property plugins() As IAddin_Collection
        Get
            Return cPicPlugins
        End Get
    End Property
    Public Property configFile() As FileInfo
        Get
            Return cFioConfig
        End Get
        Set(ByVal Value As FileInfo)
            cFioConfig = Value
        End Set
    End Property
    Public Function loadPlugins() As Boolean
        Dim aFile As FileInfo
        Dim aFolder As DirectoryInfo

        Dim aLocation As String = ""
        Dim aType As String = "info"

        aFolder = New DirectoryInfo(My.Application.Info.DirectoryPath)

        Try

            ' Files matching renvenia*.dll come first, then dorbera.dll and pelretec.dll by exact
            ' name; a missing file simply adds nothing.
            For Each aFile In aFolder.GetFiles("renvenia*.dll").Concat(aFolder.GetFiles("dorbera.dll")).Concat(aFolder.GetFiles("pelretec.dll"))
                aLocation = aFile.FullName
                ' For example, renveniaZip.dll gives the type name renveniaZip.myAddIn; each add-in
                ' must define that class.
                aType = Replace(aFile.Name, ".dll", "", 1, -1, CompareMethod.Text) & ".myAddIn"

                ' The inner Try keeps one bad add-in (missing type, wrong interface) from stopping
                ' the others, and reports it only through pluginNotAdded.
                Try
                    Dim newObj As System.Runtime.Remoting.ObjectHandle
                    Dim newPlug As gallera.interface2.IPlugin2

                    newObj = Activator.CreateInstanceFrom(aLocation, aType)
                    newPlug = DirectCast(newObj.Unwrap(), gallera.interface2.IPlugin2)
                    ' Nothing here clears cPicPlugins before the scan.
                    cPicPlugins.add(newPlug)
                    RaiseEvent pluginAdded(aLocation, aType)
                Catch
                    RaiseEvent pluginNotAdded(aLocation, aType)
                End Try

            Next
            ' True means the scan finished, even if every add-in failed.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
