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
    ''' Stand-in for the maker's serial rule, which is not in these files: it gives " " for every
    ''' name, which no serial equals, since register and SwitchToPlusMode trim the serial they
    ''' compare. So every name and serial is refused, and the program stays free.
    ''' </summary>
    Public Function TotalerNEW(ByVal name As String) As String
        Return " "
    End Function
End Module
