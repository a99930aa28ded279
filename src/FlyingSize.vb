' SKELETON - to be filled
Public Class FlyingSize
    Inherits Form
End Class
