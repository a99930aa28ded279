' SKELETON - to be filled
Public Class FirstLanguage
    Inherits Form
End Class
