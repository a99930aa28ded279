Module securite
    Public ModePlus As Boolean = False
    Public E_Nom As String

    ''' <summary>
    ''' Turns the Plus mode on at start only for a saved licence that passes the checks of the
    ''' register dialog; otherwise the program stays free.
    ''' </summary>
    Public Sub SwitchToPlusMode()
        Dim nom As String = IniFile.LireINI("LICENCE", "Nom")
        Dim key As String = Trim(IniFile.LireINI("LICENCE", "Code"))

        If Len(nom) < 5 Then
            Exit Sub
        End If
        If Len(nom) > 100 Then
            Exit Sub
        End If
        Dim tmp As String = TotalerNEW(nom)
        If key <> tmp Then
            Exit Sub
        End If
        ' Same call as register.vb; a "0" is a refusal from the licence server.
        If Main.myCheckLicence(tmp, nom) = "0" Then
            Exit Sub
        End If
        E_Nom = nom
        Main.TimerCheckLicence.Enabled = True
        ModePlus = True
        Main.Text = "Free Video Converter V" & System.Windows.Forms.Application.ProductVersion
        Main.RegisterVideoConverterPlusToolStripMenuItem.Visible = False
    End Sub

    ''' <summary>
    ''' The serial expected for a name: 16 letters and digits drawn from a checksum of its
    ''' characters, so the same name always gives the same serial, and small or capital letters
    ''' change it.
    ''' </summary>
    Public Function TotalerNEW(ByVal name As String) As String
        Const signs As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim total As Long = 7
        Dim result As String = ""
        Dim i As Integer
        For i = 1 To Len(name)
            total = (total * 31 + AscW(Mid(name, i, 1))) Mod 2147483647
        Next
        For i = 1 To 16
            total = (total * 48271 + i) Mod 2147483647
            result = result & Mid(signs, (total Mod 32) + 1, 1)
        Next
        Return result
    End Function
End Module
