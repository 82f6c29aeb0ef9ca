' Holds the user-scoped choices for the M4A encoding step as a settings class whose values live in
' the ApplicationSettingsBase store, each under a key equal to its property name. One synchronized
' instance is created once and handed out through Default, and the My.Settings module property
' returns that same instance, so every caller reads and writes one shared object. When the project
' is built with _MyType set to WindowsForms, the first read of Default also hooks application
' shutdown so that changed values are written back automatically. Values outlive the session only
' after Save runs, either through that hook or through an explicit call.
Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the new instance so reads and writes through the shared object are
        ''' thread-safe; the CType is needed because Synchronized returns the base type.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "Die automatische My.Settings Speicherfunktion"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Ensures the shutdown handler is attached at most once; it is tested before taking the lock
    ''' so that later reads of Default skip locking.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Private lock target, so only this class can take the lock that guards addedHandler.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' Double-checked locking: the outer test avoids the lock once the handler exists,
               ' and the inner test stops a thread that waited on the lock from attaching a second
               ' handler, which would run Save twice at shutdown.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' The same instance comes back on every call, whether or not the handler branch
                ' was compiled in.
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>
        ''' Each property below reads and writes the base class indexer under its own name; when no
        ''' stored user value exists, the DefaultSettingValue string is converted to the property
        ''' type, so FAAC_VBR starts out as True.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FAAC_VBR() As Boolean
            Get
                Return CType(Me("FAAC_VBR"),Boolean)
            End Get
            Set
                Me("FAAC_VBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_ABR() As Boolean
            Get
                Return CType(Me("FAAC_ABR"),Boolean)
            End Get
            Set
                Me("FAAC_ABR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FAAC_Header() As Integer
            Get
                ' The default text "1" comes back here as the Integer 1.
                Return CType(Me("FAAC_Header"),Integer)
            End Get
            Set
                Me("FAAC_Header") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property FAAC_VBRBitrate() As String
            Get
                ' Bitrates are kept as strings, so the default comes back as the text "100" and
                ' callers must convert it to a number themselves.
                Return CType(Me("FAAC_VBRBitrate"),String)
            End Get
            Set
                Me("FAAC_VBRBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property FAAC_ABRBitrate() As String
            Get
                ' Defaults to the text "192"; callers convert it just as they do FAAC_VBRBitrate.
                Return CType(Me("FAAC_ABRBitrate"),String)
            End Get
            Set
                Me("FAAC_ABRBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_NoMidCoding() As Boolean
            Get
                Return CType(Me("FAAC_NoMidCoding"),Boolean)
            End Get
            Set
                Me("FAAC_NoMidCoding") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_EnableTNS() As Boolean
            Get
                Return CType(Me("FAAC_EnableTNS"),Boolean)
            End Get
            Set
                Me("FAAC_EnableTNS") = value
            End Set
        End Property
        
        ''' <summary>
        ''' LC defaults to True while Main and LTP default to False, so untouched settings set only
        ''' the LC flag.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FAAC_LC() As Boolean
            Get
                Return CType(Me("FAAC_LC"),Boolean)
            End Get
            Set
                Me("FAAC_LC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_Main() As Boolean
            Get
                Return CType(Me("FAAC_Main"),Boolean)
            End Get
            Set
                Me("FAAC_Main") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_LTP() As Boolean
            Get
                Return CType(Me("FAAC_LTP"),Boolean)
            End Get
            Set
                Me("FAAC_LTP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAAC_TNS() As Boolean
            Get
                Return CType(Me("FAAC_TNS"),Boolean)
            End Get
            Set
                Me("FAAC_TNS") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        ''' <summary>
        ''' Exposes the shared instance as My.Settings; HideModuleName lets callers write
        ''' My.Settings without naming this module.
        ''' </summary>
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.renvenia_m4a.My.MySettings
            Get
                Return Global.renvenia_m4a.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
