Public Class Animate
    Inherits Form
End Class
