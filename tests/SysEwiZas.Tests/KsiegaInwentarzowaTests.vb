''' <summary>
''' The inventory book (frmKsiegaInwentarzowa) driven as a user drives it: its five-button strip, its
''' tool buttons and the dialogs they open. A timer answers what opens modally: a message box gets OK
''' and its caption is kept in Komunikaty, any other dialog gets the next step from Dialogi (or is
''' closed when none is left).
''' </summary>
Public Class KsiegaInwentarzowaTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own timer, message list
    ''' and dialog queue.
    ''' </summary>
    Private WithEvents Zegar As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Captions of the message boxes answered, in order; tests assert their number or content.
    ''' </summary>
    Private ReadOnly Komunikaty As New List(Of String)
    ''' <summary>
    ''' First in, first out: each step is used by one modal dialog that is not a message box.
    ''' </summary>
    Private ReadOnly Dialogi As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' True only when the constructor added the test printer, so Dispose removes nothing it did not
    ''' add.
    ''' </summary>
    Private ReadOnly bDrukarkaDodana As Boolean

    Public Sub New()
        NowaBaza()
        bDrukarkaDodana = DodajDrukarkeTestowa()
        ' The kind KRZESŁO with KŚT 808 and a 20 % rate; typing "KRZ" in the kind box completes to
        ' it.
        Dim oRodzaj As New SysEwiZas.SlRodzajuPrzedmiotu With {.RodzajPrzedmiotu = "KRZESŁO", .NrKST = "808", .ParagrafKST = "4210", .Jm = "SZT", .StawkaRocznaAmortyzacji = 20D}
        oRodzaj.AddNew()
        Zegar.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Zegar.Dispose()
        ' Print previews opened by the stocktaking tests are closed here.
        For Each f As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog).ToList()
            f.Close()
        Next
        If bDrukarkaDodana Then UsunDrukarkeTestowa()
    End Sub

    Private Sub Zegar_Tick(sender As Object, e As EventArgs) Handles Zegar.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Forms that are not modal, not visible or already answered are skipped, so a dialog
            ' still closing is not answered twice on the next tick.
            If Not f.Modal OrElse Not f.Visible OrElse f.DialogResult <> DialogResult.None Then Continue For
            ' Message boxes are recognised by the name of their runtime type.
            If f.GetType().Name = "MessageBoxForm" Then
                Komunikaty.Add(f.Text)
                ' Setting DialogResult on a modal form closes it.
                f.DialogResult = DialogResult.OK
            ElseIf Dialogi.Count > 0 Then
                Dialogi.Dequeue()(f)
            Else
                ' With no step left, a dialog is cancelled.
                f.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    Private Shared Sub Klik(ki As SysEwiZas.frmKsiegaInwentarzowa, sPrzycisk As String)
        ' Buttons are found by name among the controls of the five-button strip, so a wrong name
        ' throws.
        CType(ki.ButtonsFiveHorizontalKI.Controls(sPrzycisk), Button).PerformClick()
    End Sub

    Private Shared Function Wiersz(iID As Integer) As DataRow
        ' Select returns an array; indexing it with 0 throws when no row has that ID.
        Return SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").Select("ID = " & iID)(0)
    End Function

    ''' <summary>Dodaj, a kind typed in, the name, place and producer, then Zapisz.</summary>
    Private Shared Sub Dodaj(ki As SysEwiZas.frmKsiegaInwentarzowa, sNazwa As String, Optional sLokalizacja As String = "", Optional sProducent As String = "")
        Klik(ki, "btnAdd")
        ki.cbxRodzajPrzedmiotu.Text = "KRZ"
        ' The name box takes the focus before typing, so the kind box is left as it is when a user
        ' moves on.
        ki.tbxNazwa.Focus()
        ki.tbxNazwa.Text = sNazwa
        ki.tbxLokalizacja.Text = sLokalizacja
        ki.tbxNazwaProducent.Text = sProducent
        Klik(ki, "btnWrite")
    End Sub

    <Fact>
    Public Sub Przedmiot_DodajZmienUsun()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Klik(ki, "btnAdd")
            ' Marked as a fixed asset before the kind is chosen.
            ki.chbSrodekTrwaly.Checked = True
            ki.cbxRodzajPrzedmiotu.Text = "KRZ"
            ' The KŚT number comes from the kind added in the constructor.
            Assert.Equal("808", ki.tbxNrKSTiNT.Text)
            ki.tbxNazwa.Focus()
            ki.tbxNazwa.Text = "KRZESŁO BIUROWE"
            ki.tbxLokalizacja.Text = "POKÓJ 1"
            ki.tbxAdres.Text = "UL. POLNA 1"
            Klik(ki, "btnWrite")
            Dim dr1 As DataRow = Wiersz(1)
            Assert.Equal("KRZESŁO BIUROWE", dr1("Nazwa"))
            ' The 20 % rate comes from the kind as well.
            Assert.Equal(20D, dr1("StawkaRocznaAmortyzacji"))
            Assert.Equal("LINIOWA", dr1("RodzajAmortyzacji"))
            ' The first item added gets position 1.
            Assert.Equal(1S, dr1("Pozycja"))

            Klik(ki, "btnAdd")
            ' A new entry starts with the address from the previous one cleared.
            Assert.Equal("", ki.tbxAdres.Text)
            ki.cbxRodzajPrzedmiotu.Text = "KRZ"
            ki.tbxNazwa.Focus()
            ki.tbxNazwa.Text = "TABORET"
            Klik(ki, "btnWrite")
            ' Not marked as a fixed asset, the second item gets a different depreciation method
            ' from the first.
            Assert.Equal("JEDNORAZOWA", Wiersz(2)("RodzajAmortyzacji"))

            ' Values kept on the depreciation screen and the link to the item it belongs to.
            dr1("WartoscKoncaAmortyzacji") = 500D
            dr1("IDChildren") = 2
            ' This CurrencyManager belongs to the same DefaultView the book binds to, so setting
            ' Position selects the record shown.
            Dim cm As CurrencyManager = CType(ki.BindingContext(SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").DefaultView), CurrencyManager)
            cm.Position = 0
            Klik(ki, "btnChange")
            ' Leaving the position box checks the number; the item's own row is no clash.
            ki.tbxPozycja.Focus()
            ki.tbxNazwa.Focus()
            ki.tbxLokalizacja.Text = "POKÓJ 2"
            Klik(ki, "btnWrite")
            Assert.Empty(Komunikaty)
            Assert.Equal("POKÓJ 2", dr1("Lokalizacja"))
            Assert.Equal(500D, dr1("WartoscKoncaAmortyzacji"))
            Assert.Equal(2, dr1("IDChildren"))
            ' The history row for ID 1 keeps the old location.
            Dim drHistoria As DataRow = SysEwiZas.Globalne.dsEwiZas.Tables("dtHistoria").Select("ID = 1")(0)
            Assert.Equal("POKÓJ 1", drHistoria("Bylo"))

            ' Position 1 is the second item; Odswierz brings the shown fields up to date before
            ' Usuń.
            cm.Position = 1
            ki.Odswierz()
            Klik(ki, "btnDelete")
            ' Usuń raises exactly one message box, which the timer answers with OK, and the item
            ' goes.
            Assert.Single(Komunikaty)
            Assert.Equal(1, SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").DefaultView.Count)
            ' The book then shows the remaining item.
            Assert.Equal("KRZESŁO BIUROWE", ki.tbxNazwa.Text)
        End Using

        ' Opened again, the book shows the stored item as it is.
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Assert.Equal("KRZESŁO BIUROWE", ki.tbxNazwa.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Skladnik_DolaczDoPierwszegoPrzedmiotuIUsun()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dodaj(ki, "BIURKO")
            Dodaj(ki, "LAMPA")
            ' A field left empty, as in data written by older code.
            Wiersz(2)("NrSeryjny") = DBNull.Value
            Dim cm As CurrencyManager = CType(ki.BindingContext(SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").DefaultView), CurrencyManager)
            cm.Position = 0
            Klik(ki, "btnChange")
            ki.tbcKsiegaInwentarzowa.SelectedTab = ki.tpgPowiazanie
            ' The queued step clicks Wybierz in the small book the insert button opens.
            Dialogi.Enqueue(Sub(f) CType(f, SysEwiZas.frmMikroKsiegaInwentarzowa).btnWybierz.PerformClick())
            ki.btnWstawChildenDGV.PerformClick()
            Klik(ki, "btnWrite")
            ' The second item now points to the first as its parent, and the parent's component
            ' grid shows one row.
            Assert.Equal(1, Wiersz(2)("IDChildren"))
            Assert.Equal(1, ki.dgvKsiegaInwentarzowaChildren.Rows.Count)

            ' A new item entered right after does not take the component over.
            Dodaj(ki, "REGAŁ")
            ' The component still points to the first item after a third item is entered.
            Assert.Equal(1, Wiersz(2)("IDChildren"))

            cm.Position = 0
            Klik(ki, "btnChange")
            ki.tbcKsiegaInwentarzowa.SelectedTab = ki.tpgPowiazanie
            ' The only component row is selected before the remove button is clicked.
            ki.dgvKsiegaInwentarzowaChildren.Rows(0).Selected = True
            ki.btnUsunChildenDGV.PerformClick()
            Klik(ki, "btnWrite")
            ' Removal sets the link back to 0.
            Assert.Equal(0, Wiersz(2)("IDChildren"))
            Assert.Empty(Komunikaty)
        End Using
    End Sub

    <Fact>
    Public Sub SzukajIFiltruj_DowodLikwidacjiIProducent()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dodaj(ki, "BIURKO", sProducent:="FABRYKA MEBLI")
            ' Set directly in the row, since Dodaj does not fill it.
            Wiersz(1)("DowodLikwidacji") = "LT 1/2024"
            Dodaj(ki, "LAMPA")

            Dialogi.Enqueue(Sub(f)
                                Dim oSzukaj As SysEwiZas.frmSzukajKsiegaInwentarzowa = CType(f, SysEwiZas.frmSzukajKsiegaInwentarzowa)
                                oSzukaj.cbxPole.Text = "Dowód likwidacji"
                                oSzukaj.tbxTekst.Text = "LT 1/2024"
                                oSzukaj.btnOK.PerformClick()
                            End Sub)
            ki.tsbSzukaj.PerformClick()
            Assert.Empty(Komunikaty)
            ' After the search the book shows the found item.
            Assert.Equal("BIURKO", ki.tbxNazwa.Text)

            Dialogi.Enqueue(Sub(f)
                                Dim oFiltruj As SysEwiZas.frmFiltrujKsiegaInwentarzowa = CType(f, SysEwiZas.frmFiltrujKsiegaInwentarzowa)
                                oFiltruj.cbxPole.Text = "Producent"
                                oFiltruj.cbxTekst.Text = "FABRYKA MEBLI"
                                oFiltruj.btnOK.PerformClick()
                            End Sub)
            ki.tsbFiltruj.PerformClick()
            Dim dv As DataView = SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").DefaultView
            Assert.Equal(1, dv.Count)
            ' The filter is applied to the table's DefaultView, which leaves one item.
            Assert.Equal("BIURKO", dv(0)("Nazwa"))

            ' KŚT with an empty KŚT list gives an empty text, which the book reports.
            Dialogi.Enqueue(Sub(f)
                                Dim oFiltruj As SysEwiZas.frmFiltrujKsiegaInwentarzowa = CType(f, SysEwiZas.frmFiltrujKsiegaInwentarzowa)
                                oFiltruj.cbxPole.Text = "KŚT"
                                oFiltruj.btnOK.PerformClick()
                            End Sub)
            ki.tsbFiltruj.PerformClick()
            ' Exactly one message box, with the caption "Komunikat".
            Assert.Equal({"Komunikat"}, Komunikaty)
        End Using
    End Sub

    ''' <summary>Runs the stocktaking list with the given choice in its dialog and returns the list text, its first page drawn.</summary>
    Private Function Spis(ki As SysEwiZas.frmKsiegaInwentarzowa, krok As Action(Of SysEwiZas.frmSpisZNaturyParametry)) As String
        ' The step applies the choice, then Wykonaj runs the list.
        Dialogi.Enqueue(Sub(f)
                            krok(CType(f, SysEwiZas.frmSpisZNaturyParametry))
                            CType(f, SysEwiZas.frmSpisZNaturyParametry).tsbWykonaj.PerformClick()
                        End Sub)
        ki.tsbDrukujSpis.PerformClick()
        Return PierwszaStrona(ki)
    End Function

    <Fact>
    Public Sub SpisZNatury_ZMiejscemIBezPrzyFiltrzeIT()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dodaj(ki, "DRUKARKA", "POKÓJ 1")
            ' Only the first item is marked as IT.
            Wiersz(1)("IT") = True
            Dodaj(ki, "SZAFA", "POKÓJ 1")
            ' With the IT filter on, the list shows only IT items and names the filter in its
            ' parameter line.
            ki.cbxZasobyITPokaz.Checked = True

            Dim sSpis As String = Spis(ki, Sub(oParam) oParam.rbnJednostkaOrganizacyjna.Checked = True)
            Assert.Contains("Parametry: IT = True", sSpis)
            Assert.Contains("DRUKARKA", sSpis)
            Assert.DoesNotContain("SZAFA", sSpis)

            sSpis = Spis(ki, Sub(oParam)
                                 oParam.rbnLokalizacja.Checked = True
                                 oParam.cbxLokalizacja.Text = "POKÓJ 1"
                             End Sub)
            ' The location choice is joined to the IT filter with "and".
            Assert.Contains("Parametry: Lokalizacja = 'POKÓJ 1' and IT = True", sSpis)
        End Using
    End Sub

    <Fact>
    Public Sub SpisZNatury_KonczySieKomisjaIInnymiOsobami()
        ' The first item has DBNull.Value as its liquidation date and is expected on the list.
        DodajPrzedmiot("BIURKO", "DataLikwidacji", DBNull.Value)
        ' Disposed of on 2.1.2025.
        DodajPrzedmiot("SZAFA")
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dim sSpis As String = Spis(ki, Sub(oParam)
                                               oParam.tbxKomisja1.Text = "Jan Nowak"
                                               oParam.tbxKomisja3.Text = "Ewa Lis"
                                               oParam.tbxInneOsoby2.Text = "Adam Kot"
                                           End Sub)
            ' Members 1 and 3 are filled and member 2 is left empty: the line joins only the
            ' filled names with a comma, and the other-persons line follows.
            Assert.EndsWith("Komisja: Jan Nowak, Ewa Lis" & Environment.NewLine & "Inne osoby: Adam Kot" & Environment.NewLine, sSpis)
            Assert.Contains("BIURKO", sSpis)
            Assert.DoesNotContain("SZAFA", sSpis)
        End Using
    End Sub

    <Fact>
    Public Sub NowyRodzajPrzedmiotu_BezNazwyNicNieUstawia()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Klik(ki, "btnAdd")
            Dialogi.Enqueue(Sub(f)
                                Dim oRodzaj As SysEwiZas.frmSlRodzajPrzedmiotu = CType(f, SysEwiZas.frmSlRodzajPrzedmiotu)
                                ' Kind and KŚT filled in the dialog; after saving, the book's kind
                                ' box shows the new kind.
                                oRodzaj.tbxRodzajPrzedmiotu.Text = "BIURKO"
                                oRodzaj.tbxNrKST.Text = "802"
                                oRodzaj.btnZapisz.PerformClick()
                            End Sub)
            ki.btnDodajRodzajPrzedmiotu.PerformClick()
            Assert.Equal("BIURKO", ki.cbxRodzajPrzedmiotu.Text)

            Klik(ki, "btnCancel")
            Klik(ki, "btnAdd")
            ' Zapisz with no name typed.
            Dialogi.Enqueue(Sub(f) CType(f, SysEwiZas.frmSlRodzajPrzedmiotu).btnZapisz.PerformClick())
            ki.btnDodajRodzajPrzedmiotu.PerformClick()
            ' The kind box stays empty and the table keeps two kinds, KRZESŁO and BIURKO.
            Assert.Equal("", ki.cbxRodzajPrzedmiotu.Text)
            Assert.Equal(2, SysEwiZas.Globalne.dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Rows.Count)
        End Using

        ' A rate with a dot left, then a rate emptied and Enter.
        Using oRodzaj As New SysEwiZas.frmSlRodzajPrzedmiotu
            oRodzaj.Show()
            oRodzaj.tbxRodzajPrzedmiotu.Text = "REGAŁ"
            oRodzaj.tbxStawkaRocznaAmortyzacji.Focus()
            ' A rate typed with a dot is shown as "0,00" once the box is left.
            oRodzaj.tbxStawkaRocznaAmortyzacji.Text = "12.5"
            oRodzaj.tbxRodzajPrzedmiotu.Focus()
            Assert.Equal("0,00", oRodzaj.tbxStawkaRocznaAmortyzacji.Text)
            oRodzaj.tbxStawkaRocznaAmortyzacji.Focus()
            ' The rate box emptied and saved: the stored rate is 0.
            oRodzaj.tbxStawkaRocznaAmortyzacji.Text = ""
            oRodzaj.btnZapisz.PerformClick()
        End Using
        Assert.Equal(0D, SysEwiZas.Globalne.dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Select("RodzajPrzedmiotu = 'REGAŁ'")(0)("StawkaRocznaAmortyzacji"))
    End Sub

    <Fact>
    Public Sub PowodLikwidacji_ZmianaNazwyWSlownikuPoprawiaPrzedmioty()
        ' Pozycja is given as the string "1".
        Dim oPrzedmiot As New SysEwiZas.Przedmiot With {.Nazwa = "SZAFA", .Pozycja = "1", .PowodLikwidacji = "SPRZEDAŻ"}
        Dim iID As Integer = oPrzedmiot.AddNew()
        Using oEdit As New SysEwiZas.frmEditSlJednoWartosciowe
            oEdit.InitForm("dtSlPowodLikwidacji")
            oEdit.Show()
            Dim dgv As DataGridView = oEdit.dgvSlownikiJednowartosciowe
            ' The cell of the row holding SPRZEDAŻ becomes current before editing.
            dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "SPRZEDAŻ").Cells(0)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "ODSPRZEDAŻ"
            ' EndEdit commits the rename; the item holding the old reason then has the new one.
            dgv.EndEdit()
        End Using
        Assert.Equal("ODSPRZEDAŻ", Wiersz(iID)("PowodLikwidacji"))
        ' Two message boxes are raised and answered with OK along the way.
        Assert.Equal(2, Komunikaty.Count)
    End Sub

    <Fact>
    Public Sub DataWstawUsun_UsunPoczatekGwarancji_OprozniaKoniecBezPytania()
        ' A 24-month warranty with an end date already set.
        DodajPrzedmiot("BIURKO", "OkresGwarancja", 24S, "DataDoGwarancja", #1/2/2027#)
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Klik(ki, "btnChange")
            ki.tbcKsiegaInwentarzowa.SelectedTab = ki.tpgNabycie
            ' The date dialog's Usuń clears the warranty start.
            Dialogi.Enqueue(Sub(f) CType(f, SysEwiZas.frmDataWstawUsun).btnUsun.PerformClick())
            ki.btnWstawDataOdGwarancja.PerformClick()
            ' Moving the focus away makes the book react to the cleared start.
            ki.tbxNrFaktury.Focus()
            ' The masked box shows its literals, so spaces and dots are trimmed before comparing
            ' with an empty text.
            Assert.Equal("", ki.mbxDataOdGwarancja.Text.Trim(" "c, "."c))
            Assert.Equal("", ki.lblDataDoGwarancja.Text)
            Klik(ki, "btnWrite")
        End Using
        Assert.Empty(Komunikaty)
        ' The cleared end date is stored as Date.MinValue.
        Assert.Equal(Date.MinValue, Wiersz(1)("DataDoGwarancja"))
    End Sub

    <Fact>
    Public Sub Przedmiot_ZapisanyBezDatyLikwidacji_PokazujePustaDate()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dodaj(ki, "BIURKO")
        End Using
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Assert.Equal("BIURKO", ki.tbxNazwa.Text)
            Assert.Equal("", ki.mbxDataLikwidacji.Text.Trim(" "c, "."c))
            ' An item with no liquidation texts at all, as data written by older code.
            DodajPrzedmiot("SZAFA", "PowodLikwidacji", DBNull.Value, "DowodLikwidacji", DBNull.Value, "NrLikwidacji", DBNull.Value, "OpisLikwidacji", DBNull.Value)
            ' Position 1 is the item just added; Odswierz shows it.
            ki.BindingContext(SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").DefaultView).Position = 1
            ki.Odswierz()
            Assert.Equal("SZAFA", ki.tbxNazwa.Text)
            Assert.Equal("", ki.tbxPowodLikwidacji.Text)
        End Using
    End Sub

    <Fact>
    Public Sub RodzajPrzedmiotu_PoWpisanejLiterzeEscape_OprozniaWybor()
        ' A second kind, so "K" has more than one kind to choose from.
        Dim oRodzaj As New SysEwiZas.SlRodzajuPrzedmiotu With {.RodzajPrzedmiotu = "BIURKO", .NrKST = "802", .Jm = "SZT"}
        oRodzaj.AddNew()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Klik(ki, "btnAdd")
            ' OnKeyPress is non-public; calling it through reflection raises KeyPress as a typed
            ' key would.
            Dim oKlawisz As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            ' K typed: the kind is completed.
            oKlawisz.Invoke(ki.cbxRodzajPrzedmiotu, {New KeyPressEventArgs("K"c)})
            ki.cbxRodzajPrzedmiotu.Text = "K"
            ' One typed letter completes to KRZESŁO, the kind added in the constructor.
            Assert.Equal("KRZESŁO", ki.cbxRodzajPrzedmiotu.Text)
            oKlawisz.Invoke(ki.cbxRodzajPrzedmiotu, {New KeyPressEventArgs(ChrW(Keys.Escape))})
            ' Escape empties the kind box.
            Assert.Equal("", ki.cbxRodzajPrzedmiotu.Text)
            ' The first kind on the list was not picked on the way.
            Assert.Equal("KRZESŁO", ki.tbxNazwa.Text)
            Assert.Empty(Komunikaty)
            Klik(ki, "btnCancel")
        End Using
    End Sub

    <Fact>
    Public Sub RodzajDopisanyWEdytorze_PoZamknieciuDodajGoWybiera()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            Dodaj(ki, "KRZESŁO")
            Using oEdit As New SysEwiZas.frmEditSlRodzajPrzedmiotu
                oEdit.Show()
                Dim dgv As DataGridView = oEdit.dgvtSlRodzajPrzedmiotu
                ' The last row is the grid's blank row for a new entry.
                Dim iWiersz As Integer = dgv.Rows.Count - 1
                dgv.CurrentCell = dgv.Rows(iWiersz).Cells(0)
                dgv.EditingControl.Text = "DRUKARKA"
                dgv.CurrentCell = dgv.Rows(iWiersz).Cells(1)
                dgv.EditingControl.Text = "491"
                ' Moving to row 0 commits the new row before the editor closes.
                dgv.CurrentCell = dgv.Rows(0).Cells(0)
                oEdit.Close()
            End Using
            Klik(ki, "btnAdd")
            ki.chbSrodekTrwaly.Checked = True
            ki.cbxRodzajPrzedmiotu.Text = "KRZ"
            Assert.Equal("808", ki.tbxNrKSTiNT.Text)
            ki.cbxRodzajPrzedmiotu.Text = "DRU"
            ' The kind entered in the editor is chosen in the book and brings its KŚT number.
            Assert.Equal("491", ki.tbxNrKSTiNT.Text)
            Klik(ki, "btnCancel")
        End Using
        ' The table holds two kinds: the one from the constructor and the one entered in the
        ' editor.
        Assert.Equal({"DRUKARKA", "KRZESŁO"}, SysEwiZas.Globalne.dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Rows.Cast(Of DataRow).Select(Function(r) CStr(r("RodzajPrzedmiotu"))).OrderBy(Function(s) s))
    End Sub
End Class

''' <summary>
''' Faults found while using the inventory book screen and its dialogs. A timer answers each message
''' box with OK and keeps its text in Komunikaty.
''' </summary>
Public Class AuditKsiegaTests
    Implements IDisposable

    Private WithEvents Zegar As New Timer With {.Interval = 50}
    Private ReadOnly Komunikaty As New List(Of String)
    ''' <summary>
    ''' The answer given to every message box; a test may set Cancel to decline an offer.
    ''' </summary>
    Private Odpowiedz As DialogResult = DialogResult.OK

    Public Sub New()
        NowaBaza()
        Zegar.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Zegar.Dispose()
    End Sub

    Private Sub Zegar_Tick(sender As Object, e As EventArgs) Handles Zegar.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            ' Only message boxes are answered here, and only once each.
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                ' The text is read from the message box's non-public msgbox_text field, so
                ' Komunikaty here holds message texts rather than captions.
                Komunikaty.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = Odpowiedz
            End If
        Next
    End Sub

    <Fact>
    Public Sub Lokalizacja_ZmianaNazwyWSlownikuPodajeLiczbePoprawionychPrzedmiotow()
        For Each sNazwa As String In {"BIURKO", "SZAFA", "KRZESŁO"}
            ' Two items in POKÓJ 1 and one with an empty location.
            Dim oPrzedmiot As New SysEwiZas.Przedmiot With {.Nazwa = sNazwa, .Pozycja = "1", .Lokalizacja = If(sNazwa = "KRZESŁO", "", "POKÓJ 1")}
            oPrzedmiot.AddNew()
        Next
        For Each sWartosc As String In {"POKÓJ 1", "POKÓJ 2"}
            Dim oSlownik As New SysEwiZas.SlJednoWartosciowe("dtSlLokalizacja") With {.Wartosc = sWartosc}
            oSlownik.AddNew()
        Next
        Using oEdit As New SysEwiZas.frmEditSlJednoWartosciowe
            oEdit.InitForm("dtSlLokalizacja")
            oEdit.Show()
            ' The new name sorts after the next row, and the rename is committed by moving there.
            Dim dgv As DataGridView = oEdit.dgvSlownikiJednowartosciowe
            ' Row 0 holds POKÓJ 1.
            dgv.CurrentCell = dgv.Rows(0).Cells(0)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "POKÓJ 3"
            dgv.CurrentCell = dgv.Rows(1).Cells(0)
            ' A value added in the empty last row renames nothing.
            dgv.CurrentCell = dgv.Rows(dgv.Rows.Count - 1).Cells(0)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "POKÓJ 4"
            dgv.CurrentCell = dgv.Rows(0).Cells(0)
        End Using
        ' Both items in POKÓJ 1 are renamed; the item with an empty location is not.
        Assert.Equal(2, SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").Select("Lokalizacja = 'POKÓJ 3'").Length)
        Assert.Single(SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").Select("Lokalizacja = ''"))
        ' The message gives the number of items changed, here 2.
        Assert.Contains("Poprawiono 2 wierszy w Księdze Inwentarzowej", Komunikaty)
    End Sub

    <Fact>
    Public Sub KST_DwaKodyDopisaneWEdytorze_ZostajaJakWpisane()
        Dim dtKST As DataTable = SysEwiZas.Globalne.dsEwiZas.Tables("dtSlKST")
        Using oEdit As New SysEwiZas.frmEditSlKST
            oEdit.Show()
            Dim dgv As DataGridView = oEdit.dgvtSlKST
            ' As typed: a code, Tab, its description, then on into the row below for the next one.
            For Each oKod In {Tuple.Create("491", "ZESPOŁY KOMPUTEROWE"), Tuple.Create("808", "MEBLE BIUROWE")}
                ' The last row is the blank row for a new entry, so each code goes into its own
                ' new row.
                Dim iWiersz As Integer = dgv.Rows.Count - 1
                dgv.CurrentCell = dgv.Rows(iWiersz).Cells(0)
                dgv.EditingControl.Text = oKod.Item1
                dgv.CurrentCell = dgv.Rows(iWiersz).Cells(1)
                dgv.EditingControl.Text = oKod.Item2
            Next
            ' Moving back to row 0 commits the last row before the editor closes.
            dgv.CurrentCell = dgv.Rows(0).Cells(0)
            oEdit.Close()
        End Using
        ' Each code stays with the description typed after it, in the order entered.
        Assert.Equal({"491 ZESPOŁY KOMPUTEROWE", "808 MEBLE BIUROWE"}, dtKST.Rows.Cast(Of DataRow).Select(Function(r) r("Kod") & " " & r("Opis")))
    End Sub

    <Fact>
    Public Sub PustaKsiega_KlikniecieWIloscIDalej_NieRzucaWyjatku()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            ' Focus moved into the quantity box and on to the next box with the book empty.
            ki.tbxIlosc.Focus()
            ki.tbxNrSeryjny.Focus()
            Assert.False(ki.tbxIlosc.Focused)
        End Using
    End Sub

    <Fact>
    Public Sub NowyPrzedmiot_PolaBezLiczbyIZlaDataGwarancji_NieRzucajaIPrzedmiotSieZapisuje()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            CType(ki.ButtonsFiveHorizontalKI.Controls("btnAdd"), Button).PerformClick()
            ' Each box as left with Tab: the box, its tab, what is typed, what it shows after.
            For Each oPole In {Tuple.Create(ki.tbxIlosc, ki.tpgOpis, "", "1,0"),
                               Tuple.Create(ki.tbxCenaJednostkowa, ki.tpgOpis, ",", "0,00"),
                               Tuple.Create(ki.tbxStawkaRocznaAmortyzacji, ki.tpgNabycie, "", "0,00"),
                               Tuple.Create(ki.tbxKosztyOT, ki.tpgNabycie, ",", "0,00")}
                ' The tab is selected first, because a box on a tab that is not shown cannot take
                ' the focus.
                ki.tbcKsiegaInwentarzowa.SelectedTab = oPole.Item2
                oPole.Item1.Focus()
                oPole.Item1.Text = oPole.Item3
                ' Moves on as Tab does; e.g. an empty quantity shows "1,0" and a lone comma in the
                ' unit price shows "0,00".
                ki.SelectNextControl(oPole.Item1, True, True, True, True)
                Assert.Equal(oPole.Item4, oPole.Item1.Text)
            Next
            Assert.Empty(Komunikaty)
            ' A bad warranty start kept, the offer of today's date declined: no end date, and the
            ' item is saved without a warranty.
            Odpowiedz = DialogResult.Cancel
            ki.tbxNazwa.Text = "BIURKO"
            ki.mbxDataOdGwarancja.Focus()
            ' A date that does not exist, 31 February.
            ki.mbxDataOdGwarancja.Text = "31.02.2025"
            ki.SelectNextControl(ki.mbxDataOdGwarancja, True, True, True, True)
            Assert.Equal("", ki.lblDataDoGwarancja.Text)
            CType(ki.ButtonsFiveHorizontalKI.Controls("btnWrite"), Button).PerformClick()
            Dim drPrzedmiot As DataRow = SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").Rows(0)
            Assert.Equal("BIURKO", drPrzedmiot("Nazwa"))
            ' The item is saved, and its warranty start is stored as Date.MinValue.
            Assert.Equal(Date.MinValue, drPrzedmiot("DataOdGwarancja"))
        End Using
    End Sub
End Class
