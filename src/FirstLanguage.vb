Public Class FirstLanguage

    ''' <summary>
    ''' Lists the language files of lang\ by name, without ".lng", as the Language menu does.
    ''' </summary>
    Private Sub FirstLanguage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim entry As String
        ListBox1.Items.Clear()
        entry = Dir(Application.StartupPath & "\lang\*.lng")
        Do While entry <> ""
            ListBox1.Items.Add(Strings.Left(entry, Len(entry) - 4))
            entry = Dir()
        Loop
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' initConfig shows this dialog again until LANGUE/VALUE holds a name.
        IniFile.EcrireINI("LANGUE", "VALUE", ListBox1.Text)
        Me.Close()
    End Sub
End Class
