' Stand-in for Matizha.AmazonECS.Net (not to be had here): the item search of the Amazon stores CA,
' DE, FR, JP, UK and US, as the Tagger asks them for covers. No address outside this machine is
' called: every store answers from the catalogue Covers/catalogue.xml in the program folder, whose
' image addresses are the files beside it.
Namespace Matizha.AmazonECSNet

    ''' <summary>
    ''' A search in one store (named by the namespace of the request): the catalogue items of that
    ''' store whose keywords hold every word of Keywords; no words find nothing.
    ''' </summary>
    Public MustInherit Class StoreSearchRequest(Of TIndex, TItems As {StoreItems(Of TItem), New}, TItem As {StoreItem, New})
        Public Property SubscriptionId As String
        Public Property SearchIndex As TIndex
        Public Property Keywords As String = ""

        Public Function Search(ByVal flag As Boolean) As TItems
            Dim store As String = Me.GetType().Namespace.Split("."c).Last()
            Dim folder As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(StoreItem).Assembly.Location), "Covers")
            Dim words() As String = If(Keywords, "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim found As New List(Of TItem)
            For Each e As XElement In XDocument.Load(IO.Path.Combine(folder, "catalogue.xml")).Root.Elements("Item")
                If e.@Store = store AndAlso words.Length > 0 AndAlso words.All(Function(w) e.@Keywords.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0) Then
                    Dim item As New TItem With {.ASIN = e.@ASIN}
                    item.ItemAttributes.EAN = e.@EAN
                    item.LargeImage.URL = New Uri(New Uri(folder & IO.Path.DirectorySeparatorChar), e.@Image).AbsoluteUri
                    found.Add(item)
                End If
            Next
            Return New TItems With {.Item = found.ToArray()}
        End Function
    End Class

    Public Class StoreItems(Of TItem)
        Public Property Item As TItem()
    End Class

    Public Class StoreItem
        Public Property ASIN As String
        Public ReadOnly Property LargeImage As New Image
        Public ReadOnly Property ItemAttributes As New ItemAttributes
    End Class

    Public Class Image
        Public Property URL As String
    End Class

    Public Class ItemAttributes
        Public Property EAN As String
    End Class

End Namespace
