' Stand-in for NorvatorUI.Wizard.Header (the vendor's library is not available): the banner
' at the top of a wizard page, with a bold title, a description and an image on the right.
Namespace NorvatorUI.Wizard

    Public Class Header
        Inherits UserControl

        Private ReadOnly LblTitle As New Label
        Private ReadOnly LblDescription As New Label
        Private ReadOnly Picture As New PictureBox

        Public Sub New()
            Picture.Dock = DockStyle.Right
            Picture.Width = 64
            Picture.SizeMode = PictureBoxSizeMode.CenterImage
            LblTitle.Location = New Point(12, 8)
            LblTitle.AutoSize = True
            LblTitle.Font = New Font(Font, FontStyle.Bold)
            LblDescription.Location = New Point(24, 28)
            LblDescription.AutoSize = True
            Dim Line As New Label With {.BorderStyle = BorderStyle.Fixed3D, .Height = 2, .Dock = DockStyle.Bottom}
            Controls.AddRange(New Control() {LblTitle, LblDescription, Picture, Line})
        End Sub

        Public Property Title() As String
            Get
                Return LblTitle.Text
            End Get
            Set(ByVal value As String)
                LblTitle.Text = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return LblDescription.Text
            End Get
            Set(ByVal value As String)
                LblDescription.Text = value
            End Set
        End Property

        ''' <summary>Nothing is accepted (no image).</summary>
        Public Property Image() As Image
            Get
                Return Picture.Image
            End Get
            Set(ByVal value As Image)
                Picture.Image = value
            End Set
        End Property

    End Class

End Namespace
