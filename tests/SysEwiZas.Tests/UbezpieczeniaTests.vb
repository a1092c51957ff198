''' <summary>
''' The insurance screen (jobs 27-29): three items, of which Biurko and Komputer are insured and
''' Samochód is not; the screen is driven through its own buttons and dialogs.
''' </summary>
Public Class UbezpieczeniaTests
    Implements IDisposable
    Private ReadOnly frm As SysEwiZas.frmUbezpieczenia
    ''' <summary>
    ''' Set only when DodajDrukarkeTestowa listed a test printer, so Dispose removes only a printer
    ''' this instance added.
    ''' </summary>
    Private ReadOnly bDrukarkaDodana As Boolean

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own database, items and
    ''' shown form.
    ''' </summary>
    Public Sub New()
        NowaBaza()
        bDrukarkaDodana = DodajDrukarkeTestowa()
        ' Biurko is insured, but it is in Pokój 1 and has no IT flag, so the place filter, the IT
        ' view and the place inventory leave it out.
        DodajPrzedmiot("Biurko", "RodzajPrzedmiotu", "Meble", "Ubezpieczony", True, "SrodekTrwaly", True, "Lokalizacja", "Pokój 1", "NrSeryjny", "SN-100")
        DodajPrzedmiot("Komputer", "RodzajPrzedmiotu", "Komputery", "Ubezpieczony", True, "IT", True, "PowodLikwidacji", "SPRZEDAŻ",
                  "Lokalizacja", "Pokój O'Neill", "NrSeryjny", "SN-200", "NrKSTiNT", "491", "Stanowisko", "Księgowa",
                  "NazwaProducent", "Firma P", "NazwaSprzedawca", "Firma S")
        ' Samochód shares Komputer's place and IT flag but is not insured, so only the insurance
        ' status keeps it out of the screen's list.
        DodajPrzedmiot("Samochód", "RodzajPrzedmiotu", "Auta", "IT", True, "SrodekTrwaly", True, "Lokalizacja", "Pokój O'Neill", "NrSeryjny", "SN-300")
        With SysEwiZas.Globalne.dsEwiZas
            ' These dictionary rows supply the values the filter dialog offers in
            ' Filtruj_PoMiejscuIPozostalychPolach_ZawezaListe. The apostrophe tests quoting.
            .Tables("dtSlLokalizacja").Rows.Add("Pokój O'Neill")
            .Tables("dtSlNazwa").Rows.Add("Komputer")
            .Tables("dtSlStanowisko").Rows.Add("Księgowa")
            .Tables("dtSlKST").Rows.Add("491", "Komputery")
            .Tables("dtSlKontakty").Rows.Add("P", "", "Firma P")
            .Tables("dtSlKontakty").Rows.Add("S", "", "Firma S")
        End With
        ' Show runs Load, and the form opens on its first insured item, Biurko.
        frm = New SysEwiZas.frmUbezpieczenia
        frm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        frm.Dispose()
        If bDrukarkaDodana Then UsunDrukarkeTestowa()
    End Sub

    <Fact>
    Public Sub Polisa_ZmienZapisz_DatyZOknaDatySaOdczytane()
        Dim opisy As New List(Of String)
        frm.ButtonsFiveHorizontalUB.btnChange.PerformClick()
        frm.tbxDokument.Text = "POL/1"
        For Each oPara In {Tuple.Create(frm.btnWstawDataOd, #1/1/2026#), Tuple.Create(frm.btnWstawDataDo, #12/31/2026#)}
            ' ZDialogiem returns "" only when no other modal window, such as a message box, opened
            ' during the click.
            Assert.Equal("", ZDialogiem(Of SysEwiZas.frmDataWstawUsun)(AddressOf oPara.Item1.PerformClick,
                Sub(d)
                    opisy.Add(d.lblOpis.Text)
                    d.MonthCalendar1.SetDate(oPara.Item2)
                    d.btnOK.PerformClick()
                End Sub))
        Next
        frm.ButtonsFiveHorizontalUB.btnWrite.PerformClick()

        ' The captions, in this order, show that each button opened the date dialog for its own
        ' field.
        Assert.Equal({"Data od", "Data do"}, opisy)
        Using frm2 As New SysEwiZas.frmUbezpieczenia
            frm2.Show()
            Assert.Equal("Biurko", frm2.tbxNazwa.Text)
            Assert.Equal("POL/1", frm2.tbxDokument.Text)
            ' Dates read back in dd.MM.yyyy because NowaBaza sets the pl-PL culture.
            Assert.Equal("01.01.2026", frm2.mbxDataOd.Text)
            Assert.Equal("31.12.2026", frm2.mbxDataDo.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Polisa_DataDoUsunieta_ZapisanaBezDatyIOdczytanaPusta()
        frm.ButtonsFiveHorizontalUB.btnChange.PerformClick()
        frm.tbxDokument.Text = "POL/2"
        frm.mbxDataOd.Text = "01.01.2026"
        frm.mbxDataDo.Text = "31.12.2026"
        ' btnUsun in the date dialog clears the DataDo field instead of setting a date.
        Assert.Equal("", ZDialogiem(Of SysEwiZas.frmDataWstawUsun)(AddressOf frm.btnWstawDataDo.PerformClick, Sub(d) d.btnUsun.PerformClick()))
        frm.ButtonsFiveHorizontalUB.btnWrite.PerformClick()

        Dim oPolisa As DataRow = SysEwiZas.Globalne.dsEwiZas.Tables("dtSkladkiUbezpieczenia").Select("Dokument = 'POL/2'").Single
        ' The cleared date must be saved as DBNull, not as a default date.
        Assert.True(IsDBNull(oPolisa("DataDo")))
        Using frm2 As New SysEwiZas.frmUbezpieczenia
            frm2.Show()
            Assert.Equal("01.01.2026", frm2.mbxDataOd.Text)
            ' Zero assigned positions means the masked box shows an empty mask.
            Assert.Equal(0, frm2.mbxDataDo.MaskedTextProvider.AssignedEditPositionCount)
        End Using
    End Sub

    <Fact>
    Public Sub Lista_WlasneKoloryIPolaWyboruZostajaPrzyUbezpieczonych()
        Dim kolory As New Dictionary(Of Integer, String)
        ' Records, for each painted row, the fore colour and whether the font is struck out.
        ' Refresh plus DoEvents makes the grid paint so the dictionary fills.
        AddHandler frm.dgvUbezpieczenia.CellPainting,
            Sub(s, e) If e.RowIndex >= 0 Then kolory(e.RowIndex) = e.CellStyle.ForeColor.Name & If(e.CellStyle.Font.Strikeout, "/skreślony", "")
        frm.dgvUbezpieczenia.Refresh()
        Application.DoEvents()
        Assert.NotEqual("Blue", kolory(0))
        ' Row 1 is Komputer, which has a liquidation reason, so it must be red and struck out. Row
        ' 0 must keep a colour other than blue.
        Assert.Equal("Red/skreślony", kolory(1))

        ' Checking the box narrows the list to IT items. Samochód is IT but never appears, because
        ' it is not insured.
        frm.cbxZasobyITPokaz.Checked = True
        Assert.Equal("Komputer", Lista())
        frm.cbxZasobyITPokaz.Checked = False
        Assert.Equal("Biurko,Komputer", Lista())
    End Sub

    <Fact>
    Public Sub Szukaj_PoNrSeryjnym_PokazujePrzedmiot()
        ' An item without liquidation data at all, as data written by older code.
        DodajPrzedmiot("Akwarium", "Ubezpieczony", True, "NrSeryjny", "SN-400", "PowodLikwidacji", DBNull.Value,
                  "DowodLikwidacji", DBNull.Value, "NrLikwidacji", DBNull.Value, "OpisLikwidacji", DBNull.Value)
        Assert.Equal("", ZDialogiem(Of SysEwiZas.frmSzukajKsiegaInwentarzowa)(AddressOf frm.tsbSzukaj.PerformClick,
            Sub(d)
                d.cbxPole.SelectedItem = "Nr seryjny"
                d.tbxTekst.Text = "SN-400"
                d.btnOK.PerformClick()
            End Sub))
        Assert.Equal("Akwarium", frm.tbxNazwa.Text)
        Assert.Equal("", frm.tbxPowodLikwidacji.Text & frm.tbxDowodLikwidacji.Text & frm.tbxNrLikwidacji.Text & frm.tbxOpisLikwidacji.Text)
    End Sub

    <Fact>
    Public Sub Filtruj_PoMiejscuIPozostalychPolach_ZawezaListe()
        ' Each entry is "field label|value". Every value is chosen so that only Komputer matches
        ' among the insured items.
        For Each sPara In {"Lokalizacja|Pokój O'Neill", "KŚT|491 Komputery", "Nazwa|Komputer", "Powód likwidacji|SPRZEDAŻ",
                           "Producent|Firma P", "Stanowiska|Księgowa", "Sprzedawca|Firma S"}
            Dim oPara() As String = sPara.Split("|"c)
            Assert.Equal("", ZDialogiem(Of SysEwiZas.frmFiltrujKsiegaInwentarzowa)(AddressOf frm.tsbFiltruj.PerformClick,
                Sub(d)
                    d.cbxPole.SelectedItem = oPara(0)
                    d.cbxTekst.SelectedItem = oPara(1)
                    d.btnOK.PerformClick()
                End Sub))
            ' The field label is prefixed on both sides so a failing assert names the filter.
            Assert.Equal(oPara(0) & ": Komputer", oPara(0) & ": " & Lista())
            ' The tabs follow the list to the one item left.
            Assert.Equal(oPara(0) & ": Komputer", oPara(0) & ": " & frm.tbxNazwa.Text)
        Next
    End Sub

    <Fact>
    Public Sub SpisZNatury_ZMiejscem_ZawieraUbezpieczonePrzedmiotyMiejsca()
        Try
            ' The parameters dialog starts the print job. PierwszaStrona then draws its first page
            ' and returns the built text.
            Dim sInne As String = ZDialogiem(Of SysEwiZas.frmSpisZNaturyParametry)(AddressOf frm.tsbDrukujSpis.PerformClick,
                Sub(d)
                    d.rbnLokalizacja.Checked = True
                    d.cbxLokalizacja.Text = "Pokój O'Neill"
                    d.tsbWykonaj.PerformClick()
                End Sub)
            Assert.Equal("", sInne)
            Dim sSpis As String = PierwszaStrona(frm)
            ' The header line shows the place with its apostrophe doubled.
            Assert.Contains("Parametry: Lokalizacja = 'Pokój O''Neill'", sSpis)
            ' Only Komputer is both insured and in this place. Biurko is elsewhere and Samochód is
            ' uninsured.
            Assert.Contains("|Komputer ", sSpis)
            Assert.DoesNotContain("Samochód", sSpis)
            Assert.DoesNotContain("Biurko", sSpis)
        Finally
            ' Print previews opened by the job are disposed even when an assert fails.
            For Each f In Application.OpenForms.OfType(Of PrintPreviewDialog).ToArray
                f.Dispose()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Kwoty_PustaIZDwomaPrzecinkami_PoOpuszczeniuZera()
        frm.ButtonsFiveHorizontalUB.btnChange.PerformClick()
        frm.tbxSumaUbezpieczenia.Text = ""
        ' Focus goes to the empty amount field and then away to tbxDokument. Both fields must end
        ' as "0,00", including the text with two commas.
        frm.tbxWysokoscSkladki.Text = "1,,5"
        frm.tbxSumaUbezpieczenia.Focus()
        frm.tbxDokument.Focus()
        Assert.Equal("0,00|0,00", frm.tbxSumaUbezpieczenia.Text & "|" & frm.tbxWysokoscSkladki.Text)
    End Sub

    Private Function Lista() As String
        ' Gives the Nazwa of each grid row in display order, joined with commas.
        Return String.Join(",", frm.dgvUbezpieczenia.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView)("Nazwa")))
    End Function
End Class

''' <summary>
''' Insurance screen as a user meets it (job 27): browsing a list without insured items.
''' </summary>
Public Class AuditUbezpieczeniaTests
    <Fact>
    Public Sub PustaLista_KlikniecieWKwoteIDalej_NieRzucaWyjatku()
        NowaBaza()
        Using frm As New SysEwiZas.frmUbezpieczenia
            frm.Show()
            ' On an empty list, leaving the amount field must move focus on without an exception.
            frm.tbxSumaUbezpieczenia.Focus()
            frm.tbxDokument.Focus()
            Assert.False(frm.tbxSumaUbezpieczenia.Focused)
        End Using
    End Sub
End Class
