Public Class FlyingBitRate

    ''' <summary>
    ''' Main copies the range and value of its NumericBitRate into TrackBar1 and opens this dialog
    ''' as its owner; moving the bar sets that bitrate, and with it the cap of the free mode.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        CType(Owner, Main).NumericBitRate.Value = TrackBar1.Value
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub FlyingBitRate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = language.Langue(29)
        Me.Button1.Text = language.Langue(77)
    End Sub
End Class
