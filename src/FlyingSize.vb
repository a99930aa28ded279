Public Class FlyingSize

    ''' <summary>
    ''' The size typed becomes the owner's ComboSize entry "W x H", added to the list when it is
    ''' missing, as clickformat does with a saved size typed by hand.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim videoSize As String = NumericUpDown1.Value & " x " & NumericUpDown2.Value
        With CType(Owner, Main).ComboSize
            .Text = videoSize
            If .Text <> videoSize Then
                .Items.Add(videoSize)
                .Text = videoSize
            End If
        End With
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FlyingSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = language.Langue(26)
        Me.Button1.Text = language.Langue(71)
        Me.Button2.Text = language.Langue(70)
    End Sub
End Class
