Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Tagger
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnGetLastFMCover As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents optLastFMImage3 As System.Windows.Forms.RadioButton
    Friend WithEvents optLastFMImage2 As System.Windows.Forms.RadioButton
    Friend WithEvents optLastFMImage1 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS6 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS5 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS4 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS3 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS2 As System.Windows.Forms.RadioButton
    Friend WithEvents optWS1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnApply As DevComponents.DotNetBar.ButtonX

    Private CopyTag As copyT
    Private _imgPath As String

#Region "Constants"

    ''' <summary>
    ''' Being a Const, this value is compiled into each place in the class that uses it, and it
    ''' cannot be changed at run time.
    ''' </summary>
    Private Const MaxLevel As Integer = 2

#End Region
#Region "Private fields"

    Private _RightAlignFileSizeStyle As ElementStyle

#End Region

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor. InitializeComponent must
    ''' run before anything reads the control fields above, because they stay Nothing until it
    ''' creates them.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws, so the form's handle and child controls are still released.
        Try
            ' disposing is False when the call comes from the finalizer, and managed objects must
            ' not be touched then. components can also be Nothing, so both checks are needed
            ' before calling into it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposes its child controls here, so the WithEvents controls above
            ' don't need disposing one by one.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
