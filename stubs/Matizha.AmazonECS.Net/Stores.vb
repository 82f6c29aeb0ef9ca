' Stand-in for Matizha.AmazonECS.Net (see AmazonECSNet.vb): the types of each of the six stores.
Namespace Matizha.AmazonECSNet.CA
    ''' <summary>
    ''' The SearchIndex given narrows nothing in this stub, since Search matches Keywords over every
    ''' catalogue item of the store and ignores SubscriptionId, whereas Amazon's item search looks
    ''' only in the named index and needs a valid key.
    ''' </summary>
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.CA.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace

Namespace Matizha.AmazonECSNet.DE
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.DE.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace

Namespace Matizha.AmazonECSNet.FR
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.FR.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace

Namespace Matizha.AmazonECSNet.JP
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.JP.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace

Namespace Matizha.AmazonECSNet.UK
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.UK.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace

Namespace Matizha.AmazonECSNet.US
    Public Class SearchRequest : Inherits StoreSearchRequest(Of SearchIndex, WebServices.Items, WebServices.Item) : End Class
    Public Enum SearchIndex : Music : DigitalMusic : Image : End Enum
End Namespace
Namespace Matizha.AmazonECSNet.US.WebServices
    Public Class Items : Inherits StoreItems(Of Item) : End Class
    Public Class Item : Inherits StoreItem : End Class
End Namespace
