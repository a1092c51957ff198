Imports SysEwiZas.Globalne

''' <summary>
''' Depreciation (jobs 23–26): the write-off plan of OdpisyAmortyzacji, computed and saved on the
''' screen frmAmortyzacja, and the write-off statement for a year.
''' </summary>
Public Class AmortyzacjaTests
    ''' <summary>A plan for 10 000 from January 2024, as the screen asks for one.</summary>
    Private Shared Function Plan(ByVal Stawka As Decimal, Optional ByVal Podwyzszenie As DataTable = Nothing) As DataTable
        ' Every plan here starts in January 2024, so row 0 is January 2024, row 11 is December
        ' 2024 and row 12 is January 2025. Podwyzszenie is passed on as given, and is Nothing when
        ' the caller has no increases.
        Dim oda As New SysEwiZas.OdpisyAmortyzacji
        oda.Rok = 2024
        oda.Miesiac = 1
        oda.WartoscPoczatkowaST = 10000
        oda.RodzajAmortyzacji = "LINIOWA"
        oda.AmortyzacjaPodwyzszenie = Podwyzszenie
        oda.StawkaRocznaAmortyzacji = Stawka
        Return oda.ObliczOdpisyAmortyzacji
    End Function

    ''' <summary>Adds a fixed asset of 10 000 at 20 % from January 2024, every field filled.</summary>
    Friend Shared Function DodajSrodekTrwaly() As DataRow
        ' The asset matches Plan's inputs (10 000 at 20 % linear from January 2024), so the screen
        ' tests can expect the same monthly amounts. The KSTOpis value given here is the one the
        ' saving test checks is kept.
        Return DodajPrzedmiot("Komputer", "SrodekTrwaly", True, "KSTOpis", "Zestawy komputerowe", "WartoscSzacunkowaOT", 10000D,
                              "StawkaRocznaAmortyzacji", 20D, "RokOdAmortyzacja", 2024, "MiesiacOdAmortyzacja", 1, "RodzajAmortyzacji", "LINIOWA")
    End Function

    <Fact>
    Public Sub PlanLiniowy_20i30Procent_MiesiecznieWartoscRazyStawka_SumaRownaWartosci()
        ' At 20 % the yearly write-off is 2 000 and the monthly one is 2 000 / 12 = 166.666…,
        ' shown rounded to 166.67. 10 000 / 2 000 gives five years, hence 60 rows.
        Dim dt As DataTable = Plan(20)
        Assert.Equal(60, dt.Rows.Count)
        Assert.Equal(166.67D, CDec(dt.Rows(0)("OdpisMiesieczny")))
        Assert.Equal(10000D, CDec(dt.Compute("Sum(OdpisMiesieczny)", "")))
        ' Sixty rounded months would total 10 000.20, so the last month absorbs the difference: 59
        ' × 166.67 = 9 833.53 leaves 166.47, and 2028 sums to 11 × 166.67 + 166.47 = 1 999.84.
        Assert.Equal(0D, CDec(dt.Rows(59)("PozostaloscBiezaca")))
        ' The last row is December 2028: the sum of that year's months.
        Assert.Equal(1999.84D, CDec(dt.Rows(59)("OdpisRoczny")))

        ' At 30 % the month is 3 000 / 12 = 250 with no rounding, and 10 000 / 250 gives 40 rows.
        ' Row 35 is December 2026, a full year of 3 000. Rows 36 to 39 are January to April 2027,
        ' so that year's last row holds only 4 × 250 = 1 000.
        dt = Plan(30)
        Assert.Equal(40, dt.Rows.Count)
        Assert.Equal(250D, CDec(dt.Rows(0)("OdpisMiesieczny")))
        Assert.Equal(10000D, CDec(dt.Compute("Sum(OdpisMiesieczny)", "")))
        Assert.Equal(3000D, CDec(dt.Rows(35)("OdpisRoczny")))
        Assert.Equal(1000D, CDec(dt.Rows(39)("OdpisRoczny")))
    End Sub

    <Fact>
    Public Sub PlanZPodwyzszeniem_OdJegoMiesiacaLiczyOdPodwyzszonejWartosci()
        ' The increases table is built with these three column names and types, and one row raises
        ' the value by 2 000 from January 2025.
        Dim dtPodwyzszenie As New DataTable
        dtPodwyzszenie.Columns.Add("ZmianaWartosci", GetType(Decimal))
        dtPodwyzszenie.Columns.Add("Rok", GetType(Int16))
        dtPodwyzszenie.Columns.Add("Miesiac", GetType(Int16))
        dtPodwyzszenie.Rows.Add(2000D, 2025, 1)

        ' 2024 still runs on 10 000, so row 11 is 166.67. From row 12 the base is 12 000, giving
        ' 12 000 × 20 % / 12 = 200. After 2024's 2 000.04, the remaining 9 999.96 takes 50 more
        ' months, 62 rows in all.
        Dim dt As DataTable = Plan(20, dtPodwyzszenie)
        Assert.Equal(166.67D, CDec(dt.Rows(11)("OdpisMiesieczny")))
        Assert.Equal(200D, CDec(dt.Rows(12)("OdpisMiesieczny")))
        Assert.Equal(62, dt.Rows.Count)
        Assert.Equal(12000D, CDec(dt.Compute("Sum(OdpisMiesieczny)", "")))
    End Sub

    <Fact>
    Public Sub Oblicz_Degresywna2_PrzechodziNaLiniowa()
        NowaBaza()
        DodajSrodekTrwaly()
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            ' The fields are set after Zmień, as a user would set them. Factor 2 on a 20 % rate
            ' gives 40 % of the remaining value each year.
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            frm.cbxRodzajAmortyzacji.Text = "DEGRESYWNA"
            frm.tbxPodwyzszenieStawkiAmortyzacji.Text = "2"
            frm.btnObliczAmortyzacje.PerformClick()
            ' The plan is read back from the table under the grid's DataView, so the assertions
            ' see what the screen computed.
            Dim dt As DataTable = CType(frm.dgvAmortyzacjaOdpisy.DataSource, DataView).Table
            ' 2024: 10 000 × 40 %; 2025: 6 000 × 40 %; 2026: 1 440 < 2 000, so linear from there.
            Assert.Equal(3999.96D, CDec(dt.Rows(11)("OdpisRoczny")))
            ' After 3 999.96 + 2 400 + 2 000.04 the remaining 1 600 goes at the linear 166.67 a
            ' month over 10 more months. That is rows 36 to 45, 46 rows, and 2027's total is the
            ' whole 1 600.
            Assert.Equal(2400D, CDec(dt.Rows(23)("OdpisRoczny")))
            Assert.Equal(2000.04D, CDec(dt.Rows(35)("OdpisRoczny")))
            Assert.Equal(46, dt.Rows.Count)
            Assert.Equal(1600D, CDec(dt.Rows(45)("OdpisRoczny")))
            Assert.Equal(10000D, CDec(dt.Compute("Sum(OdpisMiesieczny)", "")))
        End Using
    End Sub

    <Fact>
    Public Sub Zapisz_ZachowujeKSTOpisIPodwyzszenieDopisaneWSiatce()
        NowaBaza()
        Dim drPrzedmiot As DataRow = DodajSrodekTrwaly()
        ' An increase of 1 000 from January 2025 is stored for the item before the screen opens,
        ' so saving must keep it beside the one typed in.
        Dim dtPodwyzszenie As DataTable = dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie")
        dtPodwyzszenie.Rows.Add(drPrzedmiot("ID"), 1000D, 2025, 1, "podwyższenie")
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            ' A new row typed into the increases grid.
            Dim cm As CurrencyManager = CType(frm.BindingContext(frm.dgvAmortyzacjaPodwyzszenie.DataSource), CurrencyManager)
            ' AddNew goes through the grid's own CurrencyManager, the same path as a new grid row,
            ' and adds 500 from January 2026.
            cm.AddNew()
            With CType(cm.Current, DataRowView)
                .Item("ZmianaWartosci") = 500D
                .Item("Miesiac") = 1
                .Item("Rok") = 2026
                .Item("Opis") = "podwyższenie"
            End With
            ' EndCurrentEdit commits the pending new row to the bound table. Without it, the row
            ' would still be in edit when Zapisz runs and would not be in the table.
            cm.EndCurrentEdit()
            frm.ButtonsFiveHorizontalAM.btnWrite.PerformClick()
        End Using
        Assert.Equal("Zestawy komputerowe", drPrzedmiot("KSTOpis").ToString)
        Assert.Equal(2, dtPodwyzszenie.Select("ID = " & drPrzedmiot("ID").ToString).Length)
        ' The saved plan covers 10 000 + 1 000 + 500 = 11 500, so both increases reached the
        ' calculation before it was written.
        Assert.Equal(11500D, CDec(dsEwiZas.Tables("dtAmortyzacjaOdpisy").Compute("Sum(OdpisMiesieczny)", "ID = " & drPrzedmiot("ID").ToString)))
    End Sub

    <Fact>
    Public Sub Zestawienie_ZaBiezacyRok_PomijaPlanUsunietegoPrzedmiotu()
        NowaBaza()
        Dim drPrzedmiot As DataRow = DodajSrodekTrwaly()
        ' A plan row of the item and one of an item deleted since.
        dsEwiZas.Tables("dtAmortyzacjaOdpisy").Rows.Add(drPrzedmiot("ID"), Now.Year, 12, 2000D, 166.67D, 5D, 6000D, 4000D)
        dsEwiZas.Tables("dtAmortyzacjaOdpisy").Rows.Add(999, Now.Year, 12, 3000D, 250D, 3D, 0D, 10000D)
        Dim Rok As Int16
        ' The year-and-month dialog is opened only to read its defaults: the current year and
        ' month 0, which are then passed to the statement unchanged.
        Using fdo As New SysEwiZas.frmKwotaOdpisówAmartyzacja
            fdo.Show()
            Rok = fdo.RokGet
            Assert.Equal(0S, fdo.MiesiacGet())
        End Using
        Assert.Equal(Now.Year, CInt(Rok))

        ' DodajDrukarkeTestowa reports whether it added a printer. The Finally removes the printer
        ' only in that case, and does so even when the job throws.
        Dim bDrukarka As Boolean = DodajDrukarkeTestowa()
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            ' The statement builder is not public, so it is found by reflection with NonPublic and
            ' Instance flags. The year and month go in as Int16 values, 0S rather than 0.
            Dim Flagi As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
            Try
                GetType(SysEwiZas.frmAmortyzacja).GetMethod("TworzDokumentOdpisyAmortyzacja", Flagi).Invoke(frm, New Object() {Rok, 0S, "", ""})
            Finally
                If bDrukarka Then UsunDrukarkeTestowa()
            End Try
            Dim sTekst As String = PierwszaStrona(frm)
            For Each oPodglad As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog).ToList
                oPodglad.Close()
            Next
            Assert.Contains("Odpisy za rok " & Now.Year, sTekst)
            Assert.Contains("|Komputer ", sTekst)
            ' The expected amount is built with the same Format pattern, so it follows the current
            ' culture's separators. It is padded to 12 characters between bars, as a column cell.
            Assert.Contains("|" & Format(2000D, "#,###,##0.00").PadLeft(12) & "|", sTekst)
            Assert.DoesNotContain(Format(3000D, "#,###,##0.00"), sTekst)
        End Using
    End Sub
End Class

''' <summary>
''' Depreciation screen as a user meets it under Mono (jobs 23-25): browsing a list without fixed
''' assets, values typed into the grid of value increases after Zmień.
''' </summary>
Public Class AuditAmortyzacjaTests
    ''' <summary>The user types an increase into the first row of the increases grid, cell by cell.</summary>
    Private Shared Sub WpiszPodwyzszenie(frm As SysEwiZas.frmAmortyzacja, ParamArray sKomorki() As String)
        ' Each value goes into row 0 by column position. The cell is made current, BeginEdit(True)
        ' opens its editor, the text is set there and EndEdit commits it, much like typing and
        ' leaving the cell. The Assert message names the cell that refused.
        With frm.dgvAmortyzacjaPodwyzszenie
            For i As Integer = 0 To sKomorki.Length - 1
                .CurrentCell = .Rows(0).Cells(i)
                Assert.True(.BeginEdit(True), "Komórka " & i & " nie daje się edytować.")
                .EditingControl.Text = sKomorki(i)
                .EndEdit()
            Next
        End With
    End Sub

    <Fact>
    Public Sub SzukajIFiltruj_DowodLikwidacjiINazwiskoZApostrofem()
        NowaBaza()
        ' The apostrophe in O'BRIEN is the edge case: inside a quoted literal of a DataView filter
        ' it must be doubled, or the expression breaks.
        DodajPrzedmiot("BIURKO", "SrodekTrwaly", True, "NazwiskoImie", "O'BRIEN", "PowodLikwidacji", "SPRZEDAŻ", "DowodLikwidacji", "LT 1/2024")
        DodajPrzedmiot("LAMPA", "SrodekTrwaly", True)
        dsEwiZas.Tables("dtSlNazwiskoImie").Rows.Add("O'BRIEN")
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            ' The test moves to the second row first, so BIURKO showing afterwards means the
            ' search itself moved the selection.
            frm.BindingContext(frm.dgvAmortyzacja.DataSource).Position = 1
            Assert.Equal("", ZDialogiem(Of SysEwiZas.frmSzukajKsiegaInwentarzowa)(AddressOf frm.tsbSzukaj.PerformClick,
                                        Sub(f)
                                            f.cbxPole.Text = "Dowód likwidacji"
                                            f.tbxTekst.Text = "LT 1/2024"
                                            f.btnOK.PerformClick()
                                        End Sub))
            Assert.Equal("BIURKO", frm.tbxNazwa.Text)
            Assert.Equal("", ZDialogiem(Of SysEwiZas.frmFiltrujKsiegaInwentarzowa)(AddressOf frm.tsbFiltruj.PerformClick,
                                        Sub(f)
                                            f.cbxPole.Text = "Nazwisko imie"
                                            f.btnOK.PerformClick()
                                        End Sub))
            ' One row left, and it carries O'BRIEN, so the filter ran on that name despite the
            ' apostrophe.
            Assert.Equal(1, frm.dgvAmortyzacja.Rows.Count)
            Assert.Equal("O'BRIEN", frm.tbxNazwiskoImie.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Lista_PrzedmiotBezTekstowLikwidacji_PokazujePustePola()
        NowaBaza()
        DodajPrzedmiot("BIURKO", "SrodekTrwaly", True)
        ' No liquidation texts at all, as data written by older code.
        DodajPrzedmiot("LAMPA", "SrodekTrwaly", True, "PowodLikwidacji", DBNull.Value, "DowodLikwidacji", DBNull.Value, "NrLikwidacji", DBNull.Value, "OpisLikwidacji", DBNull.Value)
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            frm.BindingContext(frm.dgvAmortyzacja.DataSource).Position = 1
            ' Odswierz is called after moving to the second row so that the fields show LAMPA,
            ' whose DBNull reason must appear as an empty box.
            frm.Odswierz()
            Assert.Equal("LAMPA", frm.tbxNazwa.Text)
            Assert.Equal("", frm.tbxPowodLikwidacji.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Zmien_KwotyWyczyszczone_LiczaSieJakoZeroIJeden()
        NowaBaza()
        AmortyzacjaTests.DodajSrodekTrwaly()
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            frm.cbxRodzajAmortyzacji.Text = "DEGRESYWNA"
            ' Each box is focused, cleared and left for the year box, so its leave handling runs
            ' one at a time. The expected texts use a comma decimal separator.
            For Each tbx As TextBox In {frm.tbxWartoscKoncaAmortyzacji, frm.tbxStawkaRocznaAmortyzacji, frm.tbxPodwyzszenieStawkiAmortyzacji}
                tbx.Focus()
                tbx.Text = ""
                frm.mbxRokOdAmortyzacja.Focus()
            Next
            Assert.Equal({"0,00", "0,00", "1,00"}, {frm.tbxWartoscKoncaAmortyzacji.Text, frm.tbxStawkaRocznaAmortyzacji.Text, frm.tbxPodwyzszenieStawkiAmortyzacji.Text})
        End Using
    End Sub

    <Fact>
    Public Sub PustaLista_KlikniecieWKwoteIDalej_NieRzucaWyjatku()
        NowaBaza()
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            ' With no rows there is no current item behind the amount box. Moving focus to the
            ' grid must neither throw nor leave focus in the box.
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
            ' The increase typed after Zmień must reach the calculation without saving first: 10
            ' 000 + 2 000 = 12 000.
            WpiszPodwyzszenie(frm, "2000", "1", "2025")
            frm.btnObliczAmortyzacje.PerformClick()
            Dim dtPlan As DataTable = CType(frm.dgvAmortyzacjaOdpisy.DataSource, DataView).Table
            Assert.Equal(12000D, CDec(dtPlan.Compute("Sum(OdpisMiesieczny)", "")))
        End Using
    End Sub

    <Fact>
    Public Sub PodwyzszenieZapisaneNaJednym_NieWchodziDoSiatkiAniPlanuInnego()
        NowaBaza()
        DodajPrzedmiot("REGAL", "SrodekTrwaly", True, "WartoscSzacunkowaOT", 5000D, "StawkaRocznaAmortyzacji", 20D,
                       "RokOdAmortyzacja", 2024, "MiesiacOdAmortyzacja", 1)
        Dim drSerwer As DataRow = DodajPrzedmiot("SERWER", "SrodekTrwaly", True, "WartoscSzacunkowaOT", 12000D, "StawkaRocznaAmortyzacji", 20D,
                                                 "RokOdAmortyzacja", 2024, "MiesiacOdAmortyzacja", 1)
        Using frm As New SysEwiZas.frmAmortyzacja
            frm.Show()
            ' REGAL, the first by name, gets 400 from 1/2025 typed into its grid and saved.
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            WpiszPodwyzszenie(frm, "400", "1", "2025")
            frm.ButtonsFiveHorizontalAM.btnWrite.PerformClick()
            ' Then SERWER is selected, changed and saved as it is.
            frm.BindingContext(frm.dgvAmortyzacja.DataSource).Position = 1
            frm.Odswierz()
            ' The increases grid shows only the selected item's rows, so it is empty after moving
            ' to SERWER.
            Assert.Equal(0, frm.dgvAmortyzacjaPodwyzszenie.Rows.Count)
            frm.ButtonsFiveHorizontalAM.btnChange.PerformClick()
            frm.ButtonsFiveHorizontalAM.btnWrite.PerformClick()
        End Using
        Dim sFiltr As String = "ID = " & drSerwer("ID").ToString
        Assert.Empty(dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie").Select(sFiltr))
        ' 12 000 × 20 % / 12 = 200 a month over 60 months, so the saved SERWER plan was computed
        ' without REGAL's 400.
        Assert.Equal(60, dsEwiZas.Tables("dtAmortyzacjaOdpisy").Select(sFiltr & " And OdpisMiesieczny = 200").Length)
    End Sub
End Class
