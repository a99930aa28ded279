Partial Public Class Main
    Inherits System.Windows.Forms.Form
#Region "Collection of Form-Designer-Variables"
#End Region
End Class
