Public Class HDdownload

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim resultado As Long = Language.ApiLink("96IWOjb3VuZ3J5", String.Empty, String.Empty)
        ' Runs only after ApiLink returns; if that call throws, the dialog stays open.
        Me.Close()
    End Sub

    Private Sub HDdownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
