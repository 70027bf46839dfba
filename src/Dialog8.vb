Public Class Dialog8
    Inherits Form
End Class
