Imports System.Data.SQLite
Imports priviRa.Functions
Imports DevComponents.AdvTree
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Renamer
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents optOnlyFirst As System.Windows.Forms.RadioButton
    Friend WithEvents optOnlyUp As System.Windows.Forms.RadioButton
    Friend WithEvents optOnlyLow As System.Windows.Forms.RadioButton
    Friend WithEvents GroupPanel4 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cmbTrackFormat As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GroupPanel6 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtSetting As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel7 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblYear As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTrack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblArtist As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblAlbum As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTitle As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblFile As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupPanel8 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnRemove As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lvReplace As DevComponents.AdvTree.AdvTree
    Friend WithEvents ColumnHeader7 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents ColumnHeader8 As DevComponents.AdvTree.ColumnHeader
    Friend WithEvents NodeConnector4 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents btnAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel9 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents optFirst As System.Windows.Forms.RadioButton
    Friend WithEvents optUp As System.Windows.Forms.RadioButton
    Friend WithEvents optLow As System.Windows.Forms.RadioButton
    Friend WithEvents chkRename As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ProgressBar1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents btnAdd2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnRemove2 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chkUpdateDatabase As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pgFilenameToTag As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' This field is not declared WithEvents, so no Handles clause can bind to events on this
    ''' style.
    ''' </summary>
    Private _RightAlignFileSizeStyle As DevComponents.DotNetBar.ElementStyle
    Const MaxLevel As Integer = 2
    ''' <summary>
    ''' A String field starts as Nothing, not an empty string, until it is assigned.
    ''' </summary>
    Dim dbPath As String
    ''' <summary>
    ''' VB array bounds are inclusive, so each of these three arrays has 256 slots, indexed 0
    ''' through 255. An index outside that range throws IndexOutOfRangeException. They are declared
    ''' with identical bounds, so code that walks one of them by the same index can read the others
    ''' without a separate length check.
    ''' </summary>
    Dim mDeli(0 To 255) As Integer
    Dim mDirec(0 To 255) As String
    Dim mSep(0 To 255) As String
    ''' <summary>
    ''' Long is 64-bit here, so the count cannot overflow at the sizes a 32-bit Integer would.
    ''' </summary>
    Dim iCount As Long

    ''' <summary>
    ''' InitializeComponent creates every control and assigns the WithEvents fields. Until it
    ''' returns they are all Nothing, so any setup code that touches a control must come after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base-class Dispose run even if disposing the container throws,
        ' so the form's own handle and controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects such
            ' as the container must not be touched. components is Nothing when the designer
            ' created no component that needs it, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose must run last so the form's own cleanup happens after the
            ' container's.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
