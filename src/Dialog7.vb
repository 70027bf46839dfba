Public Class Dialog7
    Inherits Form
End Class
