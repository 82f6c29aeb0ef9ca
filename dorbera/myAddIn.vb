' Implements the host's plugin interface for a format add-in that encodes one file to TAK. The
' host assigns strSourceFile and strDestinationFile, then calls processFile. processFile runs
' takc.exe from an Encoder folder, with switches that CreateTAK builds from My.Settings. The
' config dialog opened by ShowConfig writes those settings, and they are reread on every encode.
' Most other members return fixed values that describe the add-in to the host.
Imports gx.interface2
Imports System.io
Imports System.Text

Public Class myAddIn
    Implements gallera.interface2.IPlugin2

    ''' <summary>
    ''' The source and destination paths are set only through the two properties below, and
    ''' processFile reads them as they stand, so both must be assigned before it runs.
    ''' </summary>
    Private sFile As String
    Private dFile As String

    Private Const Idll As String = "dorbera.dll"
    Public ReadOnly Property dll() As String Implements IPlugin2.dll
        Get
            Return Idll
        End Get
    End Property
    Public Function isMDI() As Boolean Implements gallera.interface2.IPlugin2.isMDI

        Return False

    End Function
    Public Function GetMDIFormName() As String Implements gallera.interface2.IPlugin2.GetMDIFormName
        Return "main"
    End Function
    Public Function HideMainWindow() As Boolean Implements gallera.interface2.IPlugin2.HideMainWindow
        Return False
    End Function
    Public Function ShowInContextMenu() As Boolean Implements gallera.interface2.IPlugin2.ShowInContextMenu
        Return False
    End Function
    Public Function ContextMenuString() As String Implements gallera.interface2.IPlugin2.ContextMenuString
        Return ""
    End Function
    Public Function ProcessType() As Integer Implements gallera.interface2.IPlugin2.ProcessType
        Return 0
    End Function
    Public Function ProcessFileTypeSupport() As String Implements gallera.interface2.IPlugin2.ProcessFileTypeSupport
        Return ""
    End Function
    Public Function ProcessFileType() As String Implements gallera.interface2.IPlugin2.ProcessFileType
        Return ""
    End Function
    Public Function TypeOfAddIn() As String Implements gallera.interface2.IPlugin2.TypeOfAddIn
        Return "format"
    End Function
    Public ReadOnly Property Name() As String Implements gallera.interface2.IPlugin2.Name
        Get
            Return "PelraVex Transcoder TAK AddIn"
        End Get
    End Property
    Public Property strSourceFile() As String Implements gallera.interface2.IPlugin2.strSourceFile
        Get
            Return sFile
        End Get
        Set(ByVal value As String)
            sFile = value
        End Set
    End Property
    Public Property strDestinationFile() As String Implements gallera.interface2.IPlugin2.strDestinationFile
        Get
            Return dFile
        End Get
        Set(ByVal value As String)
            dFile = value
        End Set
    End Property
    Public Function processFile() As Boolean Implements gallera.interface2.IPlugin2.processFile


        Dim encoderPath As String = My.Application.Info.DirectoryPath + "\Encoder\takc.exe"
        ' The process arguments are this string with the leading encoder path cut off. With preset
        ' 2, verify on and save off, they become three spaces, then -e -p2 -overwrite -v -wm0,
        ' then the quoted source and destination paths. The quotes keep a path containing spaces
        ' as one argument.
        Dim commandLine As String = encoderPath + " " + (" " + (CreateTAK + " """ + (sFile + ("""" + (" """ + (dFile + """"))))))

        ' Blocks with no timeout until the hidden encoder process exits; only a clean exit with the
        ' destination file written counts as done.
        Using p As Process = Process.Start(New ProcessStartInfo(encoderPath, commandLine.Substring(encoderPath.Length)) With {.WindowStyle = ProcessWindowStyle.Hidden})
            p.WaitForExit()
            Return p.ExitCode = 0 AndAlso File.Exists(dFile)
        End Using
    End Function
    Public Function MoreOptions() As String Implements gallera.interface2.IPlugin2.MoreOptions
        Return ""
    End Function
    Public Function GetSuffix() As String Implements gallera.interface2.IPlugin2.GetSuffix
        Return ".tak"
    End Function
    Public Sub ShowConfig() Implements gallera.interface2.IPlugin2.ShowConfig

        'Show config
        Dim cForm As New config
        ' Show opens the dialog without blocking and returns at once. Because CreateTAK reads
        ' My.Settings on each call, settings saved with OK apply to the next processFile.
        cForm.Show()
    End Sub
    Public Sub About() Implements gallera.interface2.IPlugin2.About


        Dim cText As String
        cText = "PelraVex Transcoder v5 TAK Addin" & vbLf
        cText = cText & vbLf
        cText = cText & "Copyright © MelsaRio 2008" & vbLf
        cText = cText & "All rights reserved" & vbLf
        MsgBox(cText, MsgBoxStyle.Information, "About")
    End Sub
    Public Function GetFormatLong() As String Implements gallera.interface2.IPlugin2.GetFormatLong
        Return "Tom's Audio Kompressor (TAK)"
    End Function
    Private Function CreateTAK() As String


        ' The preset number is the combo box index the config dialog saved, turned into text by
        ' the & operator, so index 3 yields -p3.
        Dim cTAK_Config As String = " -e" & " -p" & My.Settings.TAK_Preset & " -overwrite "

        'Verify
        If My.Settings.TAK_Verify Then cTAK_Config = cTAK_Config & " -v "
        ' Exactly one of -wm1 or -wm0 is always appended, chosen by TAK_Save. The -v switch before
        ' it is added only when TAK_Verify is set.
        If My.Settings.TAK_Save Then
            cTAK_Config = cTAK_Config & " -wm1 "
        Else
            cTAK_Config = cTAK_Config & " -wm0 "
        End If

        'Return
        Return cTAK_Config


    End Function

End Class
