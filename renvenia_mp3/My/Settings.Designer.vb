Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MP3_VBR() As Boolean
            Get
                Return CType(Me("MP3_VBR"),Boolean)
            End Get
            Set
                Me("MP3_VBR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property MP3_CBR() As Boolean
            Get
                Return CType(Me("MP3_CBR"),Boolean)
            End Get
            Set
                Me("MP3_CBR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MP3_ABR() As Boolean
            Get
                Return CType(Me("MP3_ABR"),Boolean)
            End Get
            Set
                Me("MP3_ABR") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property MP3_CBRBitrate() As Integer
            Get
                Return CType(Me("MP3_CBRBitrate"),Integer)
            End Get
            Set
                Me("MP3_CBRBitrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property MP3_VBRBitrate() As Integer
            Get
                Return CType(Me("MP3_VBRBitrate"),Integer)
            End Get
            Set
                Me("MP3_VBRBitrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property MP3_VBRQuality() As Integer
            Get
                Return CType(Me("MP3_VBRQuality"),Integer)
            End Get
            Set
                Me("MP3_VBRQuality") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property MP3_CBRQuality() As Integer
            Get
                Return CType(Me("MP3_CBRQuality"),Integer)
            End Get
            Set
                Me("MP3_CBRQuality") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property MP3_ABRBitrate() As Integer
            Get
                Return CType(Me("MP3_ABRBitrate"),Integer)
            End Get
            Set
                Me("MP3_ABRBitrate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property MP3_Channels() As Integer
            Get
                Return CType(Me("MP3_Channels"),Integer)
            End Get
            Set
                Me("MP3_Channels") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NonOriginal() As Boolean
            Get
                Return CType(Me("NonOriginal"),Boolean)
            End Get
            Set
                Me("NonOriginal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ISO() As Boolean
            Get
                Return CType(Me("ISO"),Boolean)
            End Get
            Set
                Me("ISO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Copyright() As Boolean
            Get
                Return CType(Me("Copyright"),Boolean)
            End Get
            Set
                Me("Copyright") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property BitReservoir() As Boolean
            Get
                Return CType(Me("BitReservoir"),Boolean)
            End Get
            Set
                Me("BitReservoir") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Emphasis() As Boolean
            Get
                Return CType(Me("Emphasis"),Boolean)
            End Get
            Set
                Me("Emphasis") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ErrorProtection() As Boolean
            Get
                Return CType(Me("ErrorProtection"),Boolean)
            End Get
            Set
                Me("ErrorProtection") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property Priority() As Integer
            Get
                Return CType(Me("Priority"),Integer)
            End Get
            Set
                Me("Priority") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ReplayGain() As Boolean
            Get
                Return CType(Me("ReplayGain"),Boolean)
            End Get
            Set
                Me("ReplayGain") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.renvenia_mp3.My.MySettings
            Get
                Return Global.renvenia_mp3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
