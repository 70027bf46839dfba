Public Class Dialog3
    Inherits Form
End Class
