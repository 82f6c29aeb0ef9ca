' Stand-in for RattleSoft.UI (not to be had here): WarningBox, a notice with an image, a text and a
' close button that raises Close.
Namespace RattleSoft.UI

    Public Class WarningBox
        Inherits UserControl

        Private ReadOnly picImage As New PictureBox With {.Dock = DockStyle.Left, .Width = 40, .SizeMode = PictureBoxSizeMode.CenterImage}
        Private ReadOnly lblText As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
        Private WithEvents btnClose As New Button With {.Dock = DockStyle.Right, .Width = 24, .Text = "x", .FlatStyle = FlatStyle.Flat}

        Public Event Close As EventHandler

        Public Sub New()
            Controls.AddRange(New Control() {lblText, btnClose, picImage})
        End Sub

        Public Property WarningText As String
            Get
                Return lblText.Text
            End Get
            Set(value As String)
                lblText.Text = value
            End Set
        End Property

        Public Property WarningImage As Image
            Get
                Return picImage.Image
            End Get
            Set(value As Image)
                picImage.Image = value
            End Set
        End Property

        Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
            RaiseEvent Close(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace
