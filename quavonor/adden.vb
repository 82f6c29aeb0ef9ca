Imports gx.interface2
Public Class IAddin_Collection
    Inherits CollectionBase

    Default Public Property item(ByVal iIndex As Integer) As IPlugin2
        Get
            ' The cast throws InvalidCastException if a non-IPlugin2 object got in through
            ' CollectionBase's untyped IList interface. An index outside 0 to Count-1 throws
            ' ArgumentOutOfRangeException.
            Return CType(Me.InnerList.Item(iIndex), IPlugin2)
        End Get
        Set(ByVal Value As IPlugin2)
            Me.InnerList.Item(iIndex) = Value
        End Set
    End Property

    Public Function add(ByVal iPluginObj As IPlugin2) As Integer
        ' Returns the zero-based slot of the new entry, so the first add returns 0.
        Return Me.InnerList.Add(iPluginObj)
    End Function

    Public Sub addRange(ByVal iPluginObj() As IPlugin2)
        Me.InnerList.AddRange(iPluginObj)
    End Sub

    Public Sub addRange(ByVal iPluginObjCollection As IAddin_Collection)
        ' This works because CollectionBase is an ICollection; ArrayList.AddRange throws
        ' ArgumentNullException when given Nothing.
        Me.InnerList.AddRange(iPluginObjCollection)
    End Sub

    Public Function contains(ByVal iPluginObj As IPlugin2) As Boolean
        Return Me.InnerList.Contains(iPluginObj)
    End Function

    Public Function indexOf(ByVal iPluginObj As IPlugin2) As Integer
        ' Returns -1 when no entry matches.
        Return Me.InnerList.IndexOf(iPluginObj)
    End Function

    Public Sub remove(ByVal iPluginObj As IPlugin2)
        ' Only the first matching entry is removed, and a missing entry is silently ignored.
        Me.InnerList.Remove(iPluginObj)
    End Sub

    Public Function toArray() As IPlugin2()
        ' ToArray with an element type builds a real IPlugin2 array, so the CType succeeds.
        Return CType(Me.InnerList.ToArray(GetType(IPlugin2)), IPlugin2())
    End Function
End Class

''' <summary>
''' Same forwarding pattern as IAddin_Collection, but typed to gallera.interface.IPlugin;
''' pluginEngine uses this one.
''' </summary>
Public Class IPlugin_Collection
    Inherits CollectionBase

    Default Public Property item(ByVal iIndex As Integer) As gallera.interface.IPlugin
        Get
            Return CType(Me.InnerList.Item(iIndex), gallera.interface.IPlugin)
        End Get
        Set(ByVal Value As gallera.interface.IPlugin)
            Me.InnerList.Item(iIndex) = Value
        End Set
    End Property

    Public Function add(ByVal iPluginObj As gallera.interface.IPlugin) As Integer
        Return Me.InnerList.Add(iPluginObj)
    End Function

    Public Sub addRange(ByVal iPluginObj() As gallera.interface.IPlugin)
        Me.InnerList.AddRange(iPluginObj)
    End Sub

    Public Sub addRange(ByVal iPluginObjCollection As IPlugin_Collection)
        Me.InnerList.AddRange(iPluginObjCollection)
    End Sub

    Public Function contains(ByVal iPluginObj As gallera.interface.IPlugin) As Boolean
        Return Me.InnerList.Contains(iPluginObj)
    End Function

    Public Function indexOf(ByVal iPluginObj As gallera.interface.IPlugin) As Integer
        Return Me.InnerList.IndexOf(iPluginObj)
    End Function

    Public Sub remove(ByVal iPluginObj As gallera.interface.IPlugin)
        Me.InnerList.Remove(iPluginObj)
    End Sub

    Public Function toArray() As gallera.interface.IPlugin()
        Return CType(Me.InnerList.ToArray(GetType(gallera.interface.IPlugin)), gallera.interface.IPlugin())
    End Function
End Class
