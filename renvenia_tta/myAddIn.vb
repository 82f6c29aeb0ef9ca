' Adds a TTA encoding step to a host that talks to it through IPlugin2. Most members return fixed
' answers that describe it as a non-MDI, file-to-file "format" add-in with ".tta" output, no
' context-menu entry and no settings. The host sets the source and destination paths through
' strSourceFile and strDestinationFile, which fill the shared fields sFile and dFile. Those must
' be set before processFile is called, because processFile reads both fields to run an external
' encoder on them.
Imports VB = Microsoft.VisualBasic
Imports gallera.interface2

Public Class myAddIn
    Implements IPlugin2
    ''' <summary>
    ''' Source path given to the encoder after -e; processFile strips any double quotes from it.
    ''' </summary>
    Private sFile As String
    ''' <summary>
    ''' Destination path given to the encoder after -o; like sFile, it is read only by processFile.
    ''' </summary>
    Private dFile As String

    Private Const Idll = "renvenia_tta.dll"
    Public ReadOnly Property dll() As String Implements gallera.interface2.IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property

    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI
        Dim r As Boolean
        r = False
        Return r
    End Function

    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        Dim r As String
        r = "main"
        Return r
    End Function

    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        Dim r As Boolean
        r = False
        Return r
    End Function

    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        Dim r As Boolean
        r = False
        Return r
    End Function

    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        Dim r As String
        r = ""
        Return r
    End Function

    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        Dim r As Integer
        r = 0 'file to file
        Return r
    End Function

    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        Dim r As String
        r = "" 'no supported filetypes
        Return r
    End Function

    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        Dim r As String
        r = "" 'no filetype, because no supported
        Return r
    End Function

    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        Dim r As String
        r = "format"
        Return r
    End Function

    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder TTA AddIn"
        End Get
    End Property

    Public Property strSourceFile() As String Implements gallera.interface2.IPlugin2.strSourceFile
        Get
            Return sFile
        End Get
        Set(ByVal Value As String)
            sFile = Value
        End Set
    End Property

    Public Property strDestinationFile() As String Implements gallera.interface2.IPlugin2.strDestinationFile
        Get
            Return dFile
        End Get
        Set(ByVal Value As String)
            dFile = Value
        End Set
    End Property

    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile
        Dim cmd As String
        ' cmd is a full command line beginning with the quoted executable path; it is built only
        ' so that the argument part can be cut out of it below.
        cmd = """" & My.Application.Info.DirectoryPath & "\Encoder\ttaenc.exe"" "
        ' All double quotes are removed from both paths, so a quote inside a path cannot end the
        ' quoted argument early and split it.
        cmd = cmd & " -e """ & Replace(sFile, """", "") & """ -o """ & Replace(dFile, """", "") & """"
        ' The encoder window is hidden, and WaitForExit blocks until the encoder process exits, so
        ' the destination file is finished when this returns; a non-zero exit code means failure.
        Dim p As New Process
        p.StartInfo.FileName = My.Application.Info.DirectoryPath & "\Encoder\ttaenc.exe"
        ' InStr finds the quote that closes the executable path, and +2 skips that quote and its
        ' space. For cmd = "X\ttaenc.exe"  -e "a.wav" -o "b.tta", this leaves  -e "a.wav" -o
        ' "b.tta", with a leading space.
        p.StartInfo.Arguments = Mid(cmd, InStr(cmd, """ ") + 2)
        p.StartInfo.UseShellExecute = False
        p.StartInfo.CreateNoWindow = True
        ' If the executable is missing, Start throws and the exception reaches the caller instead
        ' of processFile returning False.
        p.Start()
        p.WaitForExit()
        Dim ok As Boolean = (p.ExitCode = 0)
        ' ExitCode is read before Close, because after Close the process data is no longer
        ' available.
        p.Close()
        Return ok
    End Function

    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Dim s As String
        s = ""
        Return s
    End Function

    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Dim r As String
        r = ".tta"
        Return r
    End Function

    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig
        ' There are no settings, so only a fixed notice is shown; MoreOptions likewise returns an
        ' empty string.
        MsgBox("No config available.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Info")
    End Sub

    Public Sub About() Implements gallera.interface2.IPlugin2.About
        Dim s As String
        s = "PelraVex Transcoder v5 TTA Addin" & vbLf
        s = s & vbLf
        s = s & "Copyright © MelsaRio 2008" & vbLf
        s = s & "All rights reserved" & vbLf
        MsgBox(s, MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "About")
    End Sub

    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Dim r As String
        r = "True Audio (TTA)"
        Return r
    End Function

    ''' <summary>
    ''' Always returns an empty string.
    ''' </summary>
    Private Function CreateMP3Rule() As String
        Dim ret As String
        ret = ""

        Return ret
    End Function


End Class
