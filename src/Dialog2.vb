''' <summary>
''' The Shutdown Button's four pictures from suprt, which OK puts into authui.dll.
''' </summary>
Public Class Dialog2
    Inherits PictureDialog

    Public Sub New()
        MyBase.New("System32\", "authui", "Repl.bru", "suprt\file1s.bmp", "suprt\file1sl.bmp", "suprt\file4s.bmp", "suprt\file4sl.bmp")
        Me.Text = "Shutdown Button"
    End Sub
End Class
