''' <summary>
''' The two Ease of Access pictures, which Repl.bru puts into authui.dll.
''' </summary>
Public Class Dialog8
    Inherits PictureDialog

    Public Sub New()
        MyBase.New("System32\", "authui", "Repl.bru", "suprt\file1a.bmp", "suprt\file4a.bmp")
        Me.Text = "Ease of Access"
    End Sub
End Class
