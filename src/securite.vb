' SKELETON - to be filled
Module securite
    Public ModePlus As Boolean
    Public E_Nom As String
    Public Sub SwitchToPlusMode()
    End Sub
    Public Function TotalerNEW(ByVal name As String) As String
        Return Nothing
    End Function
End Module
