Imports SysEwiZas.Globalne

''' <summary>
''' Depreciation screen as a user meets it under Mono (jobs 23-25): browsing a list without fixed
''' assets, values typed into the grid of value increases after Zmień.
''' </summary>
Public Class AuditAmortyzacjaTests
    <Fact>
    Public Sub PustaLista_KlikniecieWKwoteIDalej_NieRzucaWyjatku()
        NowaBaza()
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            frm.tbxWartoscKoncaAmortyzacji.Focus()
            frm.dgvAmortyzacja.Focus()
            Assert.False(frm.tbxWartoscKoncaAmortyzacji.Focused)
        End Using
    End Sub

    <Fact>
    Public Sub Zmien_PodwyzszenieWpisaneWSiatce_WchodziDoPlanu()
        NowaBaza()
        DodajPrzedmiot("Komputer", "SrodekTrwaly", True, "WartoscSzacunkowaOT", 10000D, "StawkaRocznaAmortyzacji", 20D,
                       "RokOdAmortyzacja", 2024, "MiesiacOdAmortyzacja", 1)
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            ' The user types 2000 from 1/2025 into the new row, cell by cell.
            With frm.dgvAmortyzacjaPodwyzszenie
                For Each oKomorka In {Tuple.Create(0, "2000"), Tuple.Create(1, "1"), Tuple.Create(2, "2025")}
                    .CurrentCell = .Rows(0).Cells(oKomorka.Item1)
                    Assert.True(.BeginEdit(True), "Komórka " & oKomorka.Item1 & " nie daje się edytować.")
                    .EditingControl.Text = oKomorka.Item2
                    .EndEdit()
                Next
            End With
            frm.btnObliczAmortyzacje.PerformClick()
            Dim dtPlan As DataTable = CType(frm.dgvAmortyzacjaOdpisy.DataSource, DataView).Table
            Assert.Equal(12000D, CDec(dtPlan.Compute("Sum(OdpisMiesieczny)", "")))
        End Using
    End Sub
End Class
