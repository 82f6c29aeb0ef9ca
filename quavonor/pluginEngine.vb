' Finds plugins by scanning the application folder for gx*.dll files. For each file it
' instantiates a type named after the file plus ".myPlugin", and keeps the objects that cast to
' IPlugin in the plugins collection. Each file raises pluginAdded or pluginNotAdded, so handlers
' must be attached before loadPlugins runs. configFile is only stored and returned here.
Imports System.IO

Imports gallera.interface
Public Class pluginEngine
    Public Event pluginAdded(ByVal oPath As String, ByVal oType As String)

    Public Event pluginNotAdded(ByVal oPath As String, ByVal oType As String)

    Private cPicPlugins As New IPlugin_Collection
    Private cFioConfig As FileInfo

    Public ReadOnly Property plugins() As IPlugin_Collection
        Get
            Return (cPicPlugins)
        End Get
    End Property

    Public Property configFile() As FileInfo
        Get
            Return (cFioConfig)
        End Get
        Set(ByVal Value As FileInfo)
            cFioConfig = Value
        End Set
    End Property

    Public Function loadPlugins() As Boolean
        Dim myPluginFile As FileInfo
        Dim myPluginObj As IPlugin
        Dim myAssemblyName As String = ""
        Dim myAssemblyType As String = "info"
        Dim oDir As IO.DirectoryInfo = New DirectoryInfo(My.Application.Info.DirectoryPath)
        Try
            For Each myPluginFile In oDir.GetFiles("gx*.dll")
                myAssemblyName = myPluginFile.FullName
                ' For gxFoo.DLL this yields "gxFoo.myPlugin". CompareMethod.Text strips ".dll"
                ' regardless of case, and the count of -1 removes every occurrence.
                myAssemblyType = Replace(myPluginFile.Name, ".dll", "", 1, -1, CompareMethod.Text) & ".myPlugin"
                Try
                    ' CreateInstanceFrom loads the assembly from its path and needs a public
                    ' parameterless constructor on the type.
                    Dim PluginObj As System.Runtime.Remoting.ObjectHandle = System.Activator.CreateInstanceFrom(myAssemblyName, myAssemblyType)
                    myPluginObj = CType(PluginObj.Unwrap, IPlugin)
                    ' The collection is never cleared, so calling loadPlugins again appends the
                    ' same plugins a second time.
                    cPicPlugins.add(myPluginObj)
                    RaiseEvent pluginAdded(myAssemblyName, myAssemblyType)
                Catch
                    RaiseEvent pluginNotAdded(myAssemblyName, myAssemblyType)
                End Try
            Next

            loadPlugins = True
        Catch ex As Exception
            ' False only when listing the directory fails; individual plugin failures still return
            ' True.
            loadPlugins = False
        End Try
    End Function
End Class
