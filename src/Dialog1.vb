Public Class Dialog1
    Inherits Form
End Class
