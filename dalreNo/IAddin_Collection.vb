' Keeps IPlugin2 objects in a CollectionBase. Every member passes straight to the inner ArrayList
' and casts back to IPlugin2 on the way out.
Option Strict On
Option Explicit On
Public Class IAddin_Collection
	Inherits System.Collections.CollectionBase

	Default Public Property item(ByVal iIndex As Integer) As gallera.interface2.IPlugin2
		Get
			' An index outside 0 to Count - 1 throws, and the cast fails if the list holds
			' anything other than an IPlugin2.
			Return CType(Me.InnerList(iIndex), gallera.interface2.IPlugin2)
		End Get
		Set(ByVal Value As gallera.interface2.IPlugin2)
			Me.InnerList(iIndex) = Value
		End Set
	End Property

	Public Function add(ByVal iPluginObj As gallera.interface2.IPlugin2) As Integer
		' Going through InnerList skips CollectionBase's OnInsert and OnValidate hooks. Returns
		' the new item's index.
		Return Me.InnerList.Add(iPluginObj)
	End Function

	Public Sub addRange(ByVal iPluginObj() As gallera.interface2.IPlugin2)
		Me.InnerList.AddRange(iPluginObj)
	End Sub

	Public Sub addRange(ByVal iPluginObjCollection As IAddin_Collection)
		Me.InnerList.AddRange(iPluginObjCollection)
	End Sub

	Public Function contains(ByVal iPluginObj As gallera.interface2.IPlugin2) As Boolean
		Return Me.InnerList.Contains(iPluginObj)
	End Function

	Public Function indexOf(ByVal iPluginObj As gallera.interface2.IPlugin2) As Integer
		Return Me.InnerList.IndexOf(iPluginObj)
	End Function

	Public Sub remove(ByVal iPluginObj As gallera.interface2.IPlugin2)
		Me.InnerList.Remove(iPluginObj)
	End Sub

	Public Function toArray() As gallera.interface2.IPlugin2()
		' An empty collection gives a zero-length array.
		Return CType(Me.InnerList.ToArray(GetType(gallera.interface2.IPlugin2)), gallera.interface2.IPlugin2())
	End Function

End Class
