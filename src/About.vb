' SKELETON - to be filled
Public Class About
    Inherits Form
End Class
