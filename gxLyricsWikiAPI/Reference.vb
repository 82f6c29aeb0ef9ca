' Calls the LyricWiki SOAP service and maps its replies onto .NET types. LyricWiki gets its
' endpoint from application settings when it is built. Its getSong method passes artist and song
' to Invoke, which sends an RPC request, blocks for the reply and returns an object array whose
' first slot is a LyricsResult. SongResult, LyricsResult and SOTDResult are plain property bags
' typed in urn:LyricWiki so the SOAP-encoded serializer can match them. Each CompletedEventArgs
' class turns fixed slots of a reply array into typed properties, checking for failure first, and
' each delegate at the end takes one of them.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Client of the LyricWiki SOAP service (RPC/encoded, namespace urn:LyricWiki); its address is
''' the setting ServiceUrl.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="LyricWikiBinding", [Namespace]:="urn:LyricWiki")>  _
Partial Public Class LyricWiki
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Reads the endpoint once: Url is assigned from the ServiceUrl setting while the proxy is
    ''' built. A later change to the setting does not affect a proxy that already exists, and
    ''' setting Url on one instance redirects only that instance.
    ''' </summary>
    Public Sub New()
        MyBase.New
        Me.Url = My.Settings.ServiceUrl
    End Sub
    
    ''' <summary>
    ''' The action string goes out as the SOAPAction header. RPC style wraps the arguments in a
    ''' getSong element in urn:LyricWiki, with one child per parameter named artist and song. The
    ''' reply part named return is read back as a LyricsResult.
    ''' </summary>
    <System.Web.Services.Protocols.SoapRpcMethodAttribute("urn:LyricWiki#getSong", RequestNamespace:="urn:LyricWiki", ResponseNamespace:="urn:LyricWiki")>  _
    Public Function getSong(ByVal artist As String, ByVal song As String) As <System.Xml.Serialization.SoapElementAttribute("return")> LyricsResult
        ' Invoke looks up this method's SOAP attributes by the name given here, so the string must
        ' stay equal to the method name. The array must list the arguments in the signature's
        ' order. The call is synchronous and blocks until a reply or timeout, and a SOAP fault is
        ' thrown here as a SoapException.
        Dim results() As Object = Me.Invoke("getSong", New Object() {artist, song})
        ' Slot 0 of the reply array holds the return value. CType passes Nothing through as
        ' Nothing and throws InvalidCastException if the slot holds any other type.
        Return CType(results(0),LyricsResult)
    End Function
End Class

''' <summary>
''' Pairs an artist with a song title. SoapType places the type in urn:LyricWiki so encoded data
''' naming that type maps here, and DebuggerStepThrough makes the debugger step over its accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:LyricWiki"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SongResult
    
    ''' <summary>
    ''' Backing field; the serializer reaches it only through the public artist property, and it
    ''' stays Nothing until that setter runs.
    ''' </summary>
    Private artistField As String
    
    Private songField As String
    
    Public Property artist() As String
        Get
            Return Me.artistField
        End Get
        Set
            Me.artistField = value
        End Set
    End Property
    
    Public Property song() As String
        Get
            Return Me.songField
        End Get
        Set
            Me.songField = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one lyrics lookup as returned by getSong: artist, song, the lyrics text and a url. Each
''' member is a string property over a private field with no checks, so any of them is Nothing when
''' the reply leaves it out.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:LyricWiki"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class LyricsResult
    
    Private artistField As String
    
    Private songField As String
    
    Private lyricsField As String
    
    ''' <summary>
    ''' Stored exactly as received; nothing in this class fetches or parses it.
    ''' </summary>
    Private urlField As String
    
    Public Property artist() As String
        Get
            Return Me.artistField
        End Get
        Set
            Me.artistField = value
        End Set
    End Property
    
    Public Property song() As String
        Get
            Return Me.songField
        End Get
        Set
            Me.songField = value
        End Set
    End Property
    
    Public Property lyrics() As String
        Get
            Return Me.lyricsField
        End Get
        Set
            Me.lyricsField = value
        End Set
    End Property
    
    Public Property url() As String
        Get
            Return Me.urlField
        End Get
        Set
            Me.urlField = value
        End Set
    End Property
End Class

''' <summary>
''' Has the same layout as LyricsResult without the url, plus the nominatedBy and reason strings.
''' Every property is a direct pass-through to its field.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.1433"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="urn:LyricWiki"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SOTDResult
    
    Private artistField As String
    
    Private songField As String
    
    ''' <summary>
    ''' Text as supplied by the service; no member here reads or interprets it.
    ''' </summary>
    Private nominatedByField As String
    
    Private reasonField As String
    
    Private lyricsField As String
    
    Public Property artist() As String
        Get
            Return Me.artistField
        End Get
        Set
            Me.artistField = value
        End Set
    End Property
    
    Public Property song() As String
        Get
            Return Me.songField
        End Get
        Set
            Me.songField = value
        End Set
    End Property
    
    Public Property nominatedBy() As String
        Get
            Return Me.nominatedByField
        End Get
        Set
            Me.nominatedByField = value
        End Set
    End Property
    
    Public Property reason() As String
        Get
            Return Me.reasonField
        End Get
        Set
            Me.reasonField = value
        End Set
    End Property
    
    Public Property lyrics() As String
        Get
            Return Me.lyricsField
        End Get
        Set
            Me.lyricsField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps the outcome of an asynchronous checkSongExists call. The Friend constructor means only
''' code in this assembly can create it. It keeps the reply array and hands the error, cancellation
''' flag and caller state to the base class.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class checkSongExistsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Reference to the reply array, stored without copying; slot 0 holds the return value.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            ' RaiseExceptionIfNecessary throws before the array is read. It raises a
            ' TargetInvocationException wrapping Error when the call failed, or an
            ' InvalidOperationException when it was cancelled.
            Me.RaiseExceptionIfNecessary
            ' Under VB conversion rules a Nothing in slot 0 becomes False rather than an error, so
            ' a missing value reads the same as a false answer.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Same pattern for searchArtists, with slot 0 cast to a String array. A Nothing slot yields
''' Nothing, so callers must check it before looping.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class searchArtistsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

''' <summary>
''' Same as the searchArtists wrapper but for searchAlbums; slot 0 is again a String array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class searchAlbumsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String())
        End Get
    End Property
End Class

''' <summary>
''' For searchSongs, the single slot holds one SongResult rather than a list.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class searchSongsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SongResult
        Get
            Me.RaiseExceptionIfNecessary
            ' A slot holding any type other than SongResult throws InvalidCastException here,
            ' after the error check has already passed.
            Return CType(Me.results(0),SongResult)
        End Get
    End Property
End Class

''' <summary>
''' Wraps getSOTD; slot 0 is an SOTDResult with the nominatedBy and reason fields filled from the
''' reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getSOTDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As SOTDResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),SOTDResult)
        End Get
    End Property
End Class

''' <summary>
''' Wraps getSong and casts slot 0 to LyricsResult, the same type the blocking getSong method
''' returns.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getSongCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LyricsResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LyricsResult)
        End Get
    End Property
End Class

''' <summary>
''' getSongResult has the same layout as getSong: one LyricsResult in slot 0.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getSongResultCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As LyricsResult
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),LyricsResult)
        End Get
    End Property
End Class

''' <summary>
''' For getArtist, the reply array carries more than the return value. Slot 0 is the String array
''' result and slot 1 is an artist string sent back with it. Each property reads its own fixed slot,
''' so the order must match the order of parts in the reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getArtistCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String())
        End Get
    End Property
    
    ''' <summary>
    ''' Reads slot 1. If the array has only one element, this throws IndexOutOfRangeException once
    ''' the error check passes.
    ''' </summary>
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
End Class

''' <summary>
''' For getAlbum, the reply fills five slots, each read by a fixed index: 0 Result, 1 artist, 2
''' album, 3 year, 4 songs. For example, with results holding {r, a, b, 7, s}, year returns 7 and
''' songs returns s cast to a String array.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class getAlbumCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),String)
        End Get
    End Property
    
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property album() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 3 is converted to Integer, and a Nothing there gives 0. A boxed string such as "12"
    ''' also converts to 12 through VB's runtime conversion.
    ''' </summary>
    Public ReadOnly Property year() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 4 must be a String array or Nothing; any other content throws InvalidCastException.
    ''' </summary>
    Public ReadOnly Property songs() As String()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String())
        End Get
    End Property
End Class

''' <summary>
''' For postArtist, slot 0 is the Boolean result, slot 1 the artist and slot 2 a message string from
''' the reply.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class postArtistCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Slot 2. Like every property here, it runs the error check first, so reading it after a
    ''' failed call throws rather than returning Nothing.
    ''' </summary>
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
End Class

''' <summary>
''' postAlbum uses five slots: 0 Result, 1 artist, 2 album, 3 year, 4 message. Its message sits at
''' index 4, not 2 as in postArtist, so indices cannot be shared between wrappers.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class postAlbumCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property album() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    ''' <summary>
    ''' Same Integer conversion as getAlbum's year: a Nothing slot becomes 0.
    ''' </summary>
    Public ReadOnly Property year() As Integer
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),Integer)
        End Get
    End Property
    
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(4),String)
        End Get
    End Property
End Class

''' <summary>
''' postSong has four slots: 0 Result, 1 artist, 2 song, 3 message.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class postSongCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property song() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Same four-slot layout as postSong: 0 Result, 1 artist, 2 song, 3 message.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class postSong_flagsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Boolean
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
    
    Public ReadOnly Property artist() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(1),String)
        End Get
    End Property
    
    Public ReadOnly Property song() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(2),String)
        End Get
    End Property
    
    Public ReadOnly Property message() As String
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(3),String)
        End Get
    End Property
End Class

''' <summary>
''' Handler shape for a finished checkSongExists call: sender is the object raising the event, and e
''' carries the result, error and user state. Each delegate below pairs the same way with the
''' CompletedEventArgs class of the same name.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub checkSongExistsCompletedEventHandler(ByVal sender As Object, ByVal e As checkSongExistsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub searchArtistsCompletedEventHandler(ByVal sender As Object, ByVal e As searchArtistsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub searchAlbumsCompletedEventHandler(ByVal sender As Object, ByVal e As searchAlbumsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub searchSongsCompletedEventHandler(ByVal sender As Object, ByVal e As searchSongsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getSOTDCompletedEventHandler(ByVal sender As Object, ByVal e As getSOTDCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getSongCompletedEventHandler(ByVal sender As Object, ByVal e As getSongCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getSongResultCompletedEventHandler(ByVal sender As Object, ByVal e As getSongResultCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getArtistCompletedEventHandler(ByVal sender As Object, ByVal e As getArtistCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub getAlbumCompletedEventHandler(ByVal sender As Object, ByVal e As getAlbumCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub postArtistCompletedEventHandler(ByVal sender As Object, ByVal e As postArtistCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub postAlbumCompletedEventHandler(ByVal sender As Object, ByVal e As postAlbumCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub postSongCompletedEventHandler(ByVal sender As Object, ByVal e As postSongCompletedEventArgs)

''' <summary>
''' Last handler type. Reading e.Result or any other result property throws if the call failed or
''' was cancelled, so handlers check e.Error and e.Cancelled first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
Public Delegate Sub postSong_flagsCompletedEventHandler(ByVal sender As Object, ByVal e As postSong_flagsCompletedEventArgs)
