' Registration dialog that labels itself from the loaded language strings and checks a name and
' key against securite.TotalerNEW. When the key is accepted, it stores both in the LICENCE section
' of the INI file and updates the main form.
Imports System.Windows.Forms

Public Class register
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label2.Text = Langue(67)
        Me.Label3.Text = Langue(68)
        Me.Label1.Text = Langue(69)
        Me.Text = Langue(65)
        Me.Button1.Text = Langue(70)
        Me.Button2.Text = Langue(71)
        
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' With Resume Next, any failing statement is skipped and the rest of the handler still
        ' runs.
        On Error Resume Next
        Dim nom As String = Me.TextBox1.Text
        Dim key As String = Trim(Me.TextBox2.Text)


        ' A name under 5 or over 100 characters, or a key under 3 characters after trimming, ends
        ' the handler without any message.
        If Len(nom) < 5 Then
            Exit Sub
        End If
        If Len(nom) > 100 Then
            Exit Sub
        End If
        If Len(key) < 3 Then
            Exit Sub
        End If
        Dim tmp As String = securite.TotalerNEW(nom)
        If key = tmp Then
            'serial valide
            Dim tmpq As String = Main.myCheckLicence(tmp, nom)
            ' A result of "0" from Main.myCheckLicence rejects the key: both fields are cleared
            ' and nothing is saved.
            If tmpq = "0" Then
                Me.TextBox1.Text = ""
                Me.TextBox2.Text = ""
                Exit Sub
            End If
            securite.E_Nom = nom
            Main.TimerCheckLicence.Enabled = True
            securite.ModePlus = True
            Main.Text = "Free Video Converter V" & System.Windows.Forms.Application.ProductVersion
            EcrireINI("LICENCE", "Nom", nom)
            EcrireINI("LICENCE", "Code", key)
            Main.RegisterVideoConverterPlusToolStripMenuItem.Visible = False
            Me.Close()

        Else
            'bad serial
            Me.TextBox1.Text = ""
            Me.TextBox2.Text = ""
        End If
    End Sub

End Class
