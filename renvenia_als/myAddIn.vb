''' <summary>
''' Wraps an external command-line encoder in the host's plugin interface so the host can convert a
''' source file into an ALS audio file. The host sets strSourceFile and strDestinationFile and then
''' calls processFile. processFile builds the encoder arguments from saved user settings through
''' CreateALSRules, runs the encoder with a hidden window and waits for it to finish. The remaining
''' members return fixed answers that describe the add-in: no MDI form, no context menu entry, type
''' "format" and suffix ".als".
''' </summary>
Public Class myAddIn
    Implements gallera.interface2.IPlugin2
    

    Const Idll As String = "renvenia_als.dll"
    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property
    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        isMDI = False
    End Function
    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        GetMDIFormName = "main"
    End Function
    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        HideMainWindow = False
    End Function
    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        ShowInContextMenu = False
    End Function
    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        ContextMenuString = ""
    End Function
    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        ProcessType = 0
    End Function
    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        ProcessFileTypeSupport = ""
    End Function
    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        ProcessFileType = ""
    End Function
    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        TypeOfAddIn = "format"
    End Function
    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder MP4 ALS AddIn"
        End Get
    End Property
    ''' <summary>
    ''' Holds the source path set by the host, which processFile wraps in quotes on the command
    ''' line; it is not checked here for being empty or existing.
    ''' </summary>
    Private sFile As String
    Public Property strSourceFile() As String Implements gallera.interface2.IPlugin2.strSourceFile
        Get
            Return sFile
        End Get
        Set(ByVal Value As String)
            sFile = Value
        End Set
    End Property
    Private dFile As String
    Public Property strDestinationFile() As String Implements gallera.interface2.IPlugin2.strDestinationFile
        Get
            Return dFile
        End Get
        Set(ByVal Value As String)
            dFile = Value
        End Set
    End Property
    ''' <summary>
    ''' Both paths must be set before this call, because it reads the fields directly.
    ''' </summary>
    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        Dim commandLine As String
        ' The encoder path is built from the application's directory, so it does not depend on the
        ' host's current working directory.
        Dim encoderPath As String = My.Application.Info.DirectoryPath & "\Encoder\mp4als.exe"
        commandLine = encoderPath & " "
        ' With only ALS_APO on, ALS_PO 10 and ALS_RLSMLS "Quick", the arguments become " -v  -a
        ' -o10 -z1 " followed by both quoted paths. The command line starts with encoderPath, so
        ' cutting that prefix off leaves only the arguments for ProcessStartInfo.
        commandLine = commandLine & CreateALSRules() & " " & """" & sFile & """" & " " & """" & dFile & """"
        ' The call blocks until the encoder exits and the destination file is
        ' finished before processFile returns.
        Dim info As New ProcessStartInfo(encoderPath, commandLine.Substring(encoderPath.Length))
        info.WindowStyle = ProcessWindowStyle.Hidden
        Using p As Process = Process.Start(info)
            p.WaitForExit()
            ' A zero exit code alone does not count as success; the destination file must also
            ' exist.
            processFile = (p.ExitCode = 0) AndAlso IO.File.Exists(dFile)
        End Using
    End Function
    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        MoreOptions = ""
    End Function
    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        GetSuffix = ".als"
    End Function
    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        MsgBox("No config available.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Info")
    End Sub
    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim strAbout As String = "PelraVex Transcoder v5 MP4 ALS Addin" & vbLf
        strAbout += vbLf
        strAbout += "Copyright © MelsaRio 2008" & vbLf
        strAbout += "All rights reserved" & vbLf
        MsgBox(strAbout, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "About")
    End Sub
    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        'Vollen Namen angeben 
        GetFormatLong = "Mpeg-4 Lossless (ALS)"
    End Function

    ''' <summary>
    ''' Rebuilds the options from current settings on every call, so setting changes take effect at
    ''' the next processFile; -v is always included.
    ''' </summary>
    Private Function CreateALSRules() As String
        Dim param As String
        param = " -v "
        If My.Settings.ALS_APO Then param = param & " -a "
        If My.Settings.ALS_ISC Then param = param & " -i "
        If My.Settings.ALS_LTP Then param = param & " -p "
        ' ALS_PO is appended directly after -o with no space and no range check.
        param = param & "-o" & My.Settings.ALS_PO
        ' These checks compare exact, case-sensitive strings, so any other ALS_RLSMLS value adds
        ' no -z option at all.
        If My.Settings.ALS_RLSMLS = "Quick" Then param = param & " -z1 "
        If My.Settings.ALS_RLSMLS = "Medium" Then param = param & " -z2 "
        If My.Settings.ALS_RLSMLS = "Best" Then param = param & " -z3 "
        CreateALSRules = param
    End Function
End Class
