Public Class Dialog4
    Inherits Form
End Class
