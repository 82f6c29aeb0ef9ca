' Finds plugins in the running application's folder and keeps them in typed lists. loadPlugins
' tries every DLL there, builds a type name from the file name, creates that type, casts it to
' IPlugin and adds it to the plugins collection. It raises pluginAdded or pluginNotAdded for each
' file. IPlugin_Collection and IAddin_Collection are typed wrappers over CollectionBase's
' InnerList, for IPlugin and IPlugin2 objects.
Namespace host

    Public Class pluginEngine

        ''' <summary>
        ''' Handlers receive the DLL's full path and the type name built from it.
        ''' </summary>
        Public Event pluginAdded(ByVal oPath As String, ByVal oType As String)
        ''' <summary>
        ''' Raised when creating, unwrapping or casting the type throws; loading then moves on to
        ''' the next file.
        ''' </summary>
        Public Event pluginNotAdded(ByVal oPath As String, ByVal oType As String)

        ''' <summary>
        ''' Nothing here clears this list, so each call to loadPlugins appends to what earlier calls
        ''' added.
        ''' </summary>
        Private cPicPlugins As New host.IPlugin_Collection
        Private cFioConfig As System.IO.FileInfo

        Public ReadOnly Property plugins() As host.IPlugin_Collection
            Get
                Return cPicPlugins
            End Get
        End Property

        Public Property configFile() As System.IO.FileInfo
            Get
                Return cFioConfig
            End Get
            Set(ByVal Value As System.IO.FileInfo)
                cFioConfig = Value
            End Set
        End Property

        ''' <summary>
        ''' Returns True once every DLL has been tried, even if none loaded; False only when an
        ''' exception escapes the inner Catch, such as listing the folder failing.
        ''' </summary>
        Public Function loadPlugins() As Boolean
            Dim oCurrentFolder As System.IO.FileInfo
            Dim oFolder As System.IO.DirectoryInfo
            Dim sRepository As String = ""
            Dim sAssembly As String = "info"

            ' GetFiles with a pattern searches only this folder, not its subfolders.
            oFolder = New System.IO.DirectoryInfo(My.Application.Info.DirectoryPath)

            Try
                For Each oCurrentFolder In oFolder.GetFiles("*.dll")

                    sRepository = oCurrentFolder.FullName
                    ' Count -1 replaces every occurrence, so "a.dll.dll" becomes "a.myPlugin".
                    sAssembly = Replace(oCurrentFolder.Name, ".dll", "", 1, -1, CompareMethod.Text) & ".myPlugin"

                    Try
                        ' The type name is built from the file name, so "foo.dll" must contain
                        ' a public type named "foo.myPlugin" that implements IPlugin. Replace
                        ' ignores case, so "foo.DLL" also gives "foo.myPlugin".
                        Dim oObjectHandle As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstanceFrom(sRepository, sAssembly)
                        ' A type that exists but does not implement IPlugin throws here, and the
                        ' Catch reports it as not added.
                        Dim piPlugin As gallera.[interface].IPlugin = CType(oObjectHandle.Unwrap, gallera.[interface].IPlugin)

                        cPicPlugins.add(piPlugin)

                        ' An exception thrown by a pluginAdded handler is caught below, so that
                        ' file is also reported as not added.
                        RaiseEvent pluginAdded(sRepository, sAssembly)
                    Catch
                        RaiseEvent pluginNotAdded(sRepository, sAssembly)
                    End Try

                Next oCurrentFolder
                loadPlugins = True
            Catch oEx As Exception
                loadPlugins = False
            End Try

        End Function

    End Class

    ''' <summary>
    ''' Stores objects in the InnerList ArrayList, which keeps insertion order and allows
    ''' duplicates.
    ''' </summary>
    Public Class IPlugin_Collection
        Inherits CollectionBase

        Default Public Property item(ByVal iIndex As Integer) As gallera.[interface].IPlugin
            Get
                Return CType(InnerList(iIndex), gallera.[interface].IPlugin)
            End Get
            Set(ByVal Value As gallera.[interface].IPlugin)
                InnerList(iIndex) = Value
            End Set
        End Property

        Public Function add(ByVal iPluginObj As gallera.[interface].IPlugin) As Integer
            ' Returns the zero-based position, so the third plugin added to an empty list gets 2.
            Return (InnerList.Add(iPluginObj))
        End Function

        Public Sub addRange(ByVal iPluginObj() As gallera.[interface].IPlugin)
            InnerList.AddRange(iPluginObj)
        End Sub

        Public Sub addRange(ByVal iPluginObjCollection As IPlugin_Collection)
            ' Works because CollectionBase implements ICollection; items are appended in the other
            ' list's order.
            InnerList.AddRange(iPluginObjCollection)
        End Sub

        Public Function contains(ByVal iPluginObj As gallera.[interface].IPlugin) As Boolean
            Return (InnerList.Contains(iPluginObj))
        End Function

        Public Function indexOf(ByVal iPluginObj As gallera.[interface].IPlugin) As Integer
            Return InnerList.IndexOf(iPluginObj)
        End Function

        Public Sub remove(ByVal iPluginObj As gallera.[interface].IPlugin)
            ' Removes only the first matching entry; an object not in the list is ignored.
            InnerList.Remove(iPluginObj)
        End Sub

        Public Function toArray() As gallera.[interface].IPlugin()
            ' Gives a typed array, which is empty when the list is empty.
            Return CType(InnerList.ToArray(GetType(gallera.[interface].IPlugin)), gallera.[interface].IPlugin())
        End Function

    End Class

    ''' <summary>
    ''' Same wrapper as IPlugin_Collection, but for IPlugin2 objects.
    ''' </summary>
    Public Class IAddin_Collection
        Inherits CollectionBase

        Default Public Property item(ByVal iIndex As Integer) As gallera.interface2.IPlugin2
            Get
                Return CType(InnerList(iIndex), gallera.interface2.IPlugin2)
            End Get
            Set(ByVal Value As gallera.interface2.IPlugin2)
                InnerList(iIndex) = Value
            End Set
        End Property

        Public Function add(ByVal iPluginObj As gallera.interface2.IPlugin2) As Integer
            Return (InnerList.Add(iPluginObj))
        End Function

        Public Sub addRange(ByVal iPluginObj() As gallera.interface2.IPlugin2)
            InnerList.AddRange(iPluginObj)
        End Sub

        Public Sub addRange(ByVal iPluginObjCollection As IAddin_Collection)
            InnerList.AddRange(iPluginObjCollection)
        End Sub

        Public Function contains(ByVal iPluginObj As gallera.interface2.IPlugin2) As Boolean
            Return (InnerList.Contains(iPluginObj))
        End Function

        Public Function indexOf(ByVal iPluginObj As gallera.interface2.IPlugin2) As Integer
            Return InnerList.IndexOf(iPluginObj)
        End Function

        Public Sub remove(ByVal iPluginObj As gallera.interface2.IPlugin2)
            InnerList.Remove(iPluginObj)
        End Sub

        Public Function toArray() As gallera.interface2.IPlugin2()
            Return CType(InnerList.ToArray(GetType(gallera.interface2.IPlugin2)), gallera.interface2.IPlugin2())
        End Function

    End Class

End Namespace
