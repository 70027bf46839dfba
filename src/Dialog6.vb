Public Class Dialog6
    Inherits Form
End Class
