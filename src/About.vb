Public Class About

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Langue must be loaded before this form opens; entries 15 and 77 hold its text.
    ''' </summary>
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = language.Langue(15)
        Me.Button1.Text = language.Langue(77)
        Me.Label1.Text = "Free Video Converter V" & System.Windows.Forms.Application.ProductVersion
        ' Free, or registered to the licence name.
        Me.Label2.Visible = Not securite.ModePlus
        Me.Label3.Visible = securite.ModePlus
        Me.Label4.Text = securite.E_Nom
    End Sub
End Class
