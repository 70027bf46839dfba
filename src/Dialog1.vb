''' <summary>
''' The Go Button's one picture, which OK puts into authui.dll.
''' </summary>
Public Class Dialog1
    Inherits PictureDialog

    Public Sub New()
        MyBase.New("System32\", "authui", "Repl.bru", "suprt\file1.bmp")
        Me.Text = "Go Button"
    End Sub
End Class
