' The Player's images (blank placeholders in My\Resources\Resources.resx), as the designer of
' My.Resources gives them.
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("brameTor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BookmarkMy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BookmarkMy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BookmarkRenadom() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BookmarkRenadom", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BookmarkTop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BookmarkTop", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Document() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Document", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderClosed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderClosed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FolderOpen() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FolderOpen", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HardDrive() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HardDrive", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property add2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("add2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property badge_black_rev_audiogrobbler_big() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("badge_black_rev_audiogrobbler_big", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property badge_red_rev_lastfm_big() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("badge_red_rev_lastfm_big", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property black_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("black_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property blue_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("blue_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_blue_add() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_blue_add", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_blue_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_blue_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_blue_up() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_blue_up", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bookmark_silver() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("bookmark_silver", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cd_gold() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cd_gold", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_copy1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_copy1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_information1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_information1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_ok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_ok", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_previous() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_previous", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_scroll() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_scroll", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_scroll1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_scroll1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_scroll_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_scroll_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property data_scroll_delete1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("data_scroll_delete1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property document_down() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("document_down", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property file_to_db() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("file_to_db", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_australia() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("flag_australia", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_closed() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_closed", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_to_db() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder_to_db", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folders() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folders", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gears_run() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gears_run", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property harddisk_network() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("harddisk_network", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property headphones() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("headphones", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart_add1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart_add1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property heart_new() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("heart_new", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property itunes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("itunes", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property itunesprev_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("itunesprev_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loudspeaker2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loudspeaker2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loudspeakerOn() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loudspeakerOn", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property loudspeaker_edit() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("loudspeaker_edit", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_beginning() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_beginning", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_end() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_end", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_pause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_pause", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_pause1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_pause1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_step_back() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_step_back", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_step_forward() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("media_step_forward", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property mini_red_rev_lastfm() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mini_red_rev_lastfm", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property orange_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("orange_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property photo_landscape2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("photo_landscape2", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_blue() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_blue", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_grey() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_grey", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_orange() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_orange", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_red() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_red", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pin_yellow() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("pin_yellow", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property purple_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("purple_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property radio() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("radio", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property randomNO() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("randomNO", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property randomYes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("randomYes", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property red_24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red_24", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property red_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property red_48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("red_48", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property refresh1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("refresh1", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property repeatNo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("repeatNo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property repeatYes() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("repeatYes", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selection() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("selection", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property selection_delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("selection_delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property sort_ascending() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("sort_ascending", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property thought() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("thought", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property trafficlight_on() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("trafficlight_on", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property white_32() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("white_32", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
