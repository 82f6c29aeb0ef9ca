' Stand-in for DevComponents DotNetBar (not to be had here): its controls as the WinForms controls they extend.
Namespace DevComponents.DotNetBar

    ''' <summary>Mono's button keeps its caption four pixels inside its edges and leaves out one whose line has no room
    ''' there; a DotNetBar button draws it across its face, so the padding gives that room back.</summary>
    Partial Public Class ButtonX
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            Padding = New Padding(-3)
        End Sub
        Public Property ColorTable As eButtonColor
        Public Property Tooltip As String
        Public Property Style As eDotNetBarStyle
    End Class

    Partial Public Class LabelX
        Inherits Label
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property WordWrap As Boolean
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Partial Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>A check box whose CheckValue follows its check ("Y" / "N").</summary>
    Partial Public Class CheckBoxX
        Inherits CheckBox
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property CheckValue As Object
            Get
                Return If(Checked, "Y", "N")
            End Get
            Set(ByVal value As Object)
                Checked = value IsNot Nothing AndAlso (value.Equals("Y") OrElse value.Equals(True))
            End Set
        End Property
    End Class

    Partial Public Class ComboBoxEx
        Inherits ComboBox
    End Class

    Partial Public Class GroupPanel
        Inherits GroupBox
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Partial Public Class ProgressBarX
        Inherits ProgressBar
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>An entry of a combo box; shows its text.</summary>
    Partial Public Class ComboItem
        Inherits Component
        Public Property Text As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Tag As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

End Namespace
