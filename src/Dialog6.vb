''' <summary>
''' The User Image Frame picture, saved over Suprt\UIF.bmp and put into authui.dll.
''' </summary>
Public Class Dialog6
    Inherits PictureDialog

    Public Sub New()
        MyBase.New("System32\", "authui", "Repl.bru", "Suprt\UIF.bmp")
        Me.Text = "User Image Frame"
    End Sub
End Class
