Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  Eine stark typisierte Ressourcenklasse zum Suchen von lokalisierten Zeichenfolgen usw.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Gibt die zwischengespeicherte ResourceManager-Instanz zurück, die von dieser Klasse verwendet wird.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("gallera.host.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Überschreibt die CurrentUICulture-Eigenschaft des aktuellen Threads für alle
        '''  Ressourcenzuordnungen, die diese stark typisierte Ressourcenklasse verwenden.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property about() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("about", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property about1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("about1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property bg_start_right() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("bg_start_right", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property check() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("check", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property edit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("edit", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exchange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exchange", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exchange1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exchange1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exchange2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exchange2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exchange3() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exchange3", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exit1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exit2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("exit2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property flag_belize() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("flag_belize", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("folder", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_cubes() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("folder_cubes", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder_cubes1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("folder_cubes1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("gear", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear_connection() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("gear_connection", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gear1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("gear1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("help", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_burnaudio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_burnaudio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_findandrepair() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_findandrepair", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_modifyfiles() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_modifyfiles", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_organizefiles() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_organizefiles", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_record() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_record", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property icon_ripaudio() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("icon_ripaudio", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property media_play() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("media_play", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property music() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("music", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property objects_exchange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("objects_exchange", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property objects_exchange1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("objects_exchange1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property objects_exchange2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("objects_exchange2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preferences() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("preferences", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property preferences1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("preferences1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_tree() As System.Drawing.Bitmap
            Get
                Dim obj As Object = Global.gallera.My.Resources.Resources.ResourceManager.GetObject("text_tree", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
