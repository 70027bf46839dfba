''' <summary>
''' The Branding Logo's one picture, which Repl2.bru puts into Basebrd.dll.
''' </summary>
Public Class Dialog5
    Inherits PictureDialog

    Public Sub New()
        MyBase.New("Branding\Basebrd\", "Basebrd", "Repl2.bru", "Suprt\Back.bmp")
        Me.Text = "Branding Logo"
    End Sub
End Class
