Public NotInheritable Class AboutBoxSysEwiZas

    Private Sub AboutBoxSysEwiZas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "O programie " & My.Application.Info.Title
        Me.lblTytul.Text = My.Application.Info.Title
        Me.lblWersja.Text = "Wersja " & My.Application.Info.Version.ToString
        Me.lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
