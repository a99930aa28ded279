' SKELETON - to be filled
Public Class FlyingBitRate
    Inherits Form
    Friend WithEvents TrackBar1 As New TrackBar
End Class
