''' <summary>
''' Insurance screen as a user meets it (job 27): browsing a list without insured items.
''' </summary>
Public Class AuditUbezpieczeniaTests
    <Fact>
    Public Sub PustaLista_KlikniecieWKwoteIDalej_NieRzucaWyjatku()
        NowaBaza()
        Using frm As New SysEwiZas.frmUbezpieczenia
            frm.Show()
            frm.tbxSumaUbezpieczenia.Focus()
            frm.tbxDokument.Focus()
            Assert.False(frm.tbxSumaUbezpieczenia.Focused)
        End Using
    End Sub
End Class
