Imports System.Data.OleDb
Imports LastFmLib
Imports LastFmLib.API20.Types

Partial Public Class Player
    Inherits System.Windows.Forms.Form

    Public WithEvents __tabLastFM As DevComponents.DotNetBar.TabItem
    Public WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtLastFMGroup As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Public WithEvents txtIT_Port As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txtIT_Host As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Public WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Public WithEvents chkUseITunesRemote As DevComponents.DotNetBar.Controls.CheckBoxX
    Public WithEvents txtLyrics As System.Windows.Forms.RichTextBox
    Public WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Public WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Public WithEvents btnFileFilter As DevComponents.DotNetBar.ButtonX
    Public WithEvents txtTrackFilter As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents lView As DevComponents.AdvTree.AdvTree
    Public WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Public WithEvents colRating As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTrack As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colArtist As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTitle As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colAlbum As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colTime As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colPlayCount As DevComponents.AdvTree.ColumnHeader
    Public WithEvents colFile As DevComponents.AdvTree.ColumnHeader
    Public WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle

#Region "- Private vars -"
    Private Shared API_KEY As MD5Hash = New MD5Hash("YOUR_LASTFM_API_KEY", True)
    Private Shared API_SECRET As MD5Hash = New MD5Hash("YOUR_LASTFM_API_SECRET", True)
    ''' <summary>
    ''' Shared fields are initialized only once per AppDomain, so the stored session key is read a
    ''' single time. A key saved to settings later is not seen by InitLastFM2 until the application
    ''' restarts.
    ''' </summary>
    Private Shared SESSION_KEY As MD5Hash = New MD5Hash(My.MySettings.Default.lf_sessionKey, True)
    Private Shared m_baseHost As Uri = New Uri("http://ws.audioscrobbler.com")
    Private Shared m_basePath As String = "/2.0"
    Private Shared m_langCode As String = "en"
    Private Shared m_apiKey As MD5Hash = Nothing
    Private Shared m_secret As MD5Hash = Nothing
    Private Shared m_timeout As Integer = 20000
    Private Shared m_authData As AuthData = New AuthData(m_apiKey, m_secret, Nothing)
#End Region
#Region "- Public Functions -"
    ''' <summary>
    ''' Replaces LastFmLib's global AuthData, so every later LastFmLib call in the process uses
    ''' these credentials. Calling it again discards any previous AuthData together with its
    ''' session.
    ''' </summary>
    Public Sub InitLastFM2()
        LastFmLib.API20.Settings.AuthData = New AuthData(API_KEY, API_SECRET, Nothing)
        ' The AuthData built on the line above has no session object yet. The session must be
        ' created before its key is set on the next line, or that assignment would dereference
        ' Nothing.
        LastFmLib.API20.Settings.AuthData.Session = New LastFmLib.API20.Types.Session
        LastFmLib.API20.Settings.AuthData.Session.SessionKey = SESSION_KEY
    End Sub
#End Region

End Class
