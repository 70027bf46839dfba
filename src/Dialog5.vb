Public Class Dialog5
    Inherits Form
End Class
