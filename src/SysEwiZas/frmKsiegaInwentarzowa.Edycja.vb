' Shows one inventory item in the editing controls and saves it back, driven by the add, change,
' delete, cancel and write events of the ButtonsFiveHorizontalKI button bar. WypelnijKontrolki
' either copies the current row of the dtPrzedmiot default view into the controls or resets them
' to new-item defaults. The write handler copies the controls into a Przedmiot object, adds or
' changes it according to the event text, and then rebuilds the item's child links. It also offers
' the entered texts to the dictionary tables and the contact list. Producer and seller e-mail and
' WWW values and the photo value live in m_ form fields rather than in controls. They are carried
' from load to save through those fields and edited in frmLink dialogs.
Imports VelleRix
Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

#Region " Zmienne "

#End Region

#Region " Kontrolki "

#End Region

#Region " Procedury "

    ''' <summary>
    ''' With bWypelnij True the controls are loaded from the row the binding context currently
    ''' points at; with False they get new-item defaults. Loading with an empty view changes
    ''' nothing, so the controls keep whatever they showed before.
    ''' </summary>
    Private Sub WypelnijKontrolki(ByVal bWypelnij As Boolean)

        If bWypelnij Then
            ' Reading Current on an empty view would fail, so the count is checked first.
            If Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Count > 0 Then
                With CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView)
                    ' CType on a DBNull column throws InvalidCastException, so every column read
                    ' with CType must hold a value. The producer, seller, KSTOpis and liquidation
                    ' text columns use ToString instead, which turns DBNull into "" (an item not
                    ' disposed of may have no liquidation texts).
                    chbSrodekTrwaly.Checked = CType(.Item("SrodekTrwaly"), Boolean)
                    chbIT.Checked = CType(.Item("IT"), Boolean)
                    chbUbezpieczony.Checked = CType(.Item("Ubezpieczony"), Boolean)
                    ' The flag is raised only around this programmatic change of the combo text
                    ' and lowered right after it; keep the pair together when moving this
                    ' assignment.
                    ControlKeycbxRodzajPrzedmiotu = True
                    cbxRodzajPrzedmiotu.Text = CType(.Item("RodzajPrzedmiotu"), String)
                    ControlKeycbxRodzajPrzedmiotu = False
                    tbxNrKSTiNT.Text = CType(.Item("NrKSTiNT"), String)
                    tbxPozycja.Text = CType(.Item("Pozycja"), String)
                    tbxNazwa.Text = CType(.Item("Nazwa"), String)
                    tbxIlosc.Text = CType(.Item("Ilosc"), String)
                    tbxCenaJednostkowa.Text = CType(.Item("CenaJednostkowa"), String)
                    lblWartosc.Text = CType(.Item("Wartosc"), String)
                    tbxJm.Text = CType(.Item("Jm"), String)
                    ' The photo value is kept in a field, not a control, because it is edited only
                    ' through the frmLink dialog opened by butPlikFoto and saved as Foto.
                    m_PlikFoto = CType(.Item("Foto"), String)

                    tbxNrSeryjny.Text = CType(.Item("NrSeryjny"), String)
                    tbxNrProduktu.Text = CType(.Item("NrProduktu"), String)
                    cbxStatus.Text = CType(.Item("Status"), String)

                    tbxLokalizacja.Text = CType(.Item("Lokalizacja"), String)
                    tbxAdres.Text = CType(.Item("Adres"), String)
                    tbxJednostkaOrganizacyjna.Text = CType(.Item("JednostkaOrganizacyjna"), String)
                    tbxNazwiskoImie.Text = CType(.Item("NazwiskoImie"), String)
                    tbxStanowisko.Text = CType(.Item("Stanowisko"), String)

                    tbxFormaNabycja.Text = CType(.Item("FormaNabycja"), String)
                    ' TekstDaty gets the raw column value, not a CType result, so an empty date
                    ' column reaches it unconverted.
                    mbxDataNabycia.Text = TekstDaty(.Item("DataNabycja"))
                    tbxNrFaktury.Text = CType(.Item("NrFaktury"), String)
                    tbxParagraf.Text = CType(.Item("Paragraf"), String)
                    tbxPozycjaKsiegowa.Text = CType(.Item("PozycjaKsiegowa"), String)
                    mbxDataOdGwarancja.Text = TekstDaty(.Item("DataOdGwarancja"))
                    cbxOkresGwarancja.Text = CType(.Item("OkresGwarancja"), String)
                    lblDataDoGwarancja.Text = TekstDaty(.Item("DataDoGwarancja"))
                    cbxRodzajGwarancja.Text = CType(.Item("RodzajGwarancja"), String)

                    tbxNrOT.Text = CType(.Item("NrOT"), String)
                    mbxDataOT.Text = TekstDaty(.Item("DataOT"))
                    tbxWartoscNabyciaOT.Text = CType(.Item("WartoscNabyciaOT"), String)
                    tbxKosztyOT.Text = CType(.Item("KosztyOT"), String)
                    lblWartoscSzacunkowaOT.Text = CType(.Item("WartoscSzacunkowaOT"), String)
                    tbxOpisOT.Text = CType(.Item("OpisOT"), String)

                    ' The format keeps two decimals, so a stored 15 shows as 15.00 with the
                    ' culture's decimal separator.
                    tbxStawkaRocznaAmortyzacji.Text = Format(.Item("StawkaRocznaAmortyzacji"), "##0.00")

                    tbxPowodLikwidacji.Text = .Item("PowodLikwidacji").ToString
                    mbxDataLikwidacji.Text = TekstDaty(.Item("DataLikwidacji"))
                    tbxDowodLikwidacji.Text = .Item("DowodLikwidacji").ToString
                    tbxNrLikwidacji.Text = .Item("NrLikwidacji").ToString
                    tbxOpisLikwidacji.Text = .Item("OpisLikwidacji").ToString

                    ' This is read after the rate text is shown. It keeps the unformatted value;
                    ' the save takes the rate the form shows.
                    m_StawkaRocznaAmortyzacji = CType(.Item("StawkaRocznaAmortyzacji"), Decimal)

                    tbxNazwaProducent.Text = CType(.Item("NazwaProducent"), String)
                    tbxOsobaProducent.Text = CType(.Item("OsobaProducent"), String)
                    tbxTelefonFaxProducent.Text = CType(.Item("TelefonFaxProducent"), String)
                    mbxKodPocztowyProducent.Text = .Item("KodPocztowyProducent").ToString
                    tbxPocztaProducent.Text = .Item("PocztaProducent").ToString
                    tbxAdresProducent.Text = .Item("AdresProducent").ToString
                    tbxUwagiProducent.Text = .Item("UwagiProducent").ToString
                    ' The e-mail and WWW values are not shown in any control; they are held here
                    ' until a dialog edits them or the write handler saves them.
                    m_EmailProducent = .Item("EmailProducent").ToString
                    m_WWWProducent = .Item("WWWProducent").ToString

                    tbxNazwaSprzedawca.Text = CType(.Item("NazwaSprzedawca"), String)
                    tbxOsobaSprzedawca.Text = CType(.Item("OsobaSprzedawca"), String)
                    tbxTelefonFaxSprzedawca.Text = CType(.Item("TelefonFaxSprzedawca"), String)
                    mbxKodPocztowySprzedawca.Text = .Item("KodPocztowySprzedawca").ToString
                    tbxPocztaSprzedawca.Text = .Item("PocztaSprzedawca").ToString
                    tbxAdresSprzedawca.Text = .Item("AdresSprzedawca").ToString
                    tbxUwagiSprzedawca.Text = .Item("UwagiSprzedawca").ToString
                    m_EmailSprzedawca = .Item("EmailSprzedawca").ToString
                    m_WWWSprzedawca = .Item("WWWSprzedawca").ToString

                    lblKSTOpis.Text = .Item("KSTOpis").ToString

                    ' The item's own ID selects its history and its child links, while its
                    ' IDChildren value selects the parent link.
                    Call WypelnijHistoria(CType(.Item("ID"), Integer))
                    Call WyswietlChildePowiazanie(CType(.Item("ID"), Integer))
                    Call WyswietlParentPowiazanie(CType(.Item("IDChildren"), Integer))
                End With
            End If
        Else

            ' Defaults for a new item; the write handler later relies on some of them.
            chbSrodekTrwaly.Checked = False
            chbIT.Checked = False
            chbUbezpieczony.Checked = False
            ControlKeycbxRodzajPrzedmiotu = True
            cbxRodzajPrzedmiotu.Text = ""
            cbxRodzajPrzedmiotu.SelectedIndex = -1
            ControlKeycbxRodzajPrzedmiotu = False
            tbxNrKSTiNT.Text = ""
            ' "0" is the marker the write handler checks to compute the next position number
            ' through MaxPozKSTiNT.
            tbxPozycja.Text = "0"
            tbxNazwa.Text = ""
            ' The format gives "1.0", with the culture's decimal separator, so the quantity text
            ' converts back to Decimal on save.
            tbxIlosc.Text = Format(1, "##,###,##0.0")
            tbxCenaJednostkowa.Text = Format(0, "##,###,##0.00")
            lblWartosc.Text = Format(0, "##,###,##0.00")
            tbxJm.Text = "SZT"
            ' "Brak" is the photo value a new item keeps until the photo dialog changes it.
            m_PlikFoto = "Brak"

            tbxNrSeryjny.Text = ""
            tbxNrProduktu.Text = ""
            cbxStatus.Text = "UŻYTKOWANY"

            tbxLokalizacja.Text = ""
            tbxAdres.Text = ""
            tbxJednostkaOrganizacyjna.Text = ""
            tbxNazwiskoImie.Text = ""
            tbxStanowisko.Text = ""

            tbxFormaNabycja.Text = "ZAKUP"
            mbxDataNabycia.Text = ""
            tbxNrFaktury.Text = ""
            tbxParagraf.Text = ""
            tbxPozycjaKsiegowa.Text = ""
            mbxDataOdGwarancja.Text = ""
            cbxOkresGwarancja.Text = "12"
            lblDataDoGwarancja.Text = ""
            cbxRodzajGwarancja.Text = "Gwarancja"

            tbxNrOT.Text = ""
            mbxDataOT.Text = ""
            ' The Integer 0 is converted to the text "0", which the write handler converts back to
            ' Decimal without error.
            tbxWartoscNabyciaOT.Text = 0
            tbxKosztyOT.Text = 0
            lblWartoscSzacunkowaOT.Text = 0
            tbxOpisOT.Text = ""

            ' The default rate of 100 matches the rate the write handler forces for items that are
            ' not fixed assets.
            tbxStawkaRocznaAmortyzacji.Text = Format(100, "##0.00")

            tbxPowodLikwidacji.Text = ""
            mbxDataLikwidacji.Text = ""
            tbxDowodLikwidacji.Text = ""
            tbxNrLikwidacji.Text = ""
            tbxOpisLikwidacji.Text = ""

            tbxNazwaProducent.Text = ""
            tbxOsobaProducent.Text = ""
            tbxTelefonFaxProducent.Text = ""
            mbxKodPocztowyProducent.Text = ""
            tbxPocztaProducent.Text = ""
            tbxAdresProducent.Text = ""
            tbxUwagiProducent.Text = ""
            m_EmailProducent = ""
            m_WWWProducent = ""

            tbxNazwaSprzedawca.Text = ""
            tbxOsobaSprzedawca.Text = ""
            tbxTelefonFaxSprzedawca.Text = ""
            tbxUwagiSprzedawca.Text = ""
            mbxKodPocztowySprzedawca.Text = ""
            tbxPocztaSprzedawca.Text = ""
            tbxAdresSprzedawca.Text = ""
            m_EmailSprzedawca = ""
            m_WWWSprzedawca = ""

            lblKSTOpis.Text = ""

            ' This is cleared together with the fields.
            m_StawkaRocznaAmortyzacji = 0.0

            ' The child-link grid is emptied only when resetting; the load branch refills it
            ' through WyswietlChildePowiazanie instead.
            dgvKsiegaInwentarzowaChildren.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds a new view of dtHistoria filtered to the given ID (ID 42 gives the filter "ID = 42"),
    ''' sorted by ID and limited to current rows. The view is bound to the history grid only when it
    ''' has rows; otherwise the grid's source is set to Nothing, which empties it.
    ''' </summary>
    Private Sub WypelnijHistoria(ByVal ID As Integer)

        Dim wDataviewHistoria As New DataView(dsEwiZas.Tables("dtHistoria"), "ID = " & ID.ToString, "ID", DataViewRowState.CurrentRows)

        If wDataviewHistoria.Count > 0 Then
            dgvKsiegaInwentarzowaHistoria.DataSource = wDataviewHistoria
        Else
            dgvKsiegaInwentarzowaHistoria.DataSource = Nothing
        End If

    End Sub

#End Region

#Region " Obsługa zdarzeń "

#Region " Sprzedawca "

    ''' <summary>
    ''' Edits the seller e-mail in a modal frmLink dialog. Editing is allowed only while the seller
    ''' name box is not read-only, so it follows the form's edit mode. The field changes only when
    ''' the dialog reports Zapisz after closing, and the dialog is disposed in either case.
    ''' </summary>
    Private Sub btnWstawEmailSprzedawca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawEmailSprzedawca.Click

        Dim wfrmLink As New frmLink
        With wfrmLink
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Wartosc = m_EmailSprzedawca
            .EdycjaSo = Not tbxNazwaSprzedawca.ReadOnly
            .ShowDialog()
            If .Zapisz Then
                m_EmailSprzedawca = .Wartosc
            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Same flow as the seller e-mail, with CzyWWW set so the dialog handles a WWW address.
    ''' </summary>
    Private Sub btnWstawWWWSprzedawca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawWWWSprzedawca.Click

        Dim wfrmLink As New frmLink
        With wfrmLink
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Wartosc = m_WWWSprzedawca
            .EdycjaSo = Not tbxNazwaSprzedawca.ReadOnly
            .CzyWWW = True
            .ShowDialog()
            If .Zapisz Then
                m_WWWSprzedawca = .Wartosc
            End If
            .Dispose()
        End With

    End Sub

#End Region

#Region " Producent "

    ''' <summary>
    ''' Producer counterpart of the seller e-mail dialog; edit permission follows the producer name
    ''' box.
    ''' </summary>
    Private Sub btnWstawEmailProducent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawEmailProducent.Click

        Dim wfrmLink As New frmLink
        With wfrmLink
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Wartosc = m_EmailProducent
            .EdycjaSo = Not tbxNazwaProducent.ReadOnly
            .ShowDialog()
            If .Zapisz Then
                m_EmailProducent = .Wartosc
            End If
            .Dispose()
        End With

    End Sub

    ''' <summary>
    ''' Producer WWW address, edited the same way with CzyWWW set.
    ''' </summary>
    Private Sub btnWstawWWWProducent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawWWWProducent.Click

        Dim wfrmLink As New frmLink
        With wfrmLink
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Wartosc = m_WWWProducent
            .EdycjaSo = Not tbxNazwaProducent.ReadOnly
            .CzyWWW = True
            .ShowDialog()
            If .Zapisz Then
                m_WWWProducent = .Wartosc
            End If
            .Dispose()
        End With

    End Sub

#End Region

#Region " Foto "

    ''' <summary>
    ''' Photo value dialog with CzyFoto set; edit permission follows the serial number box's
    ''' read-only state.
    ''' </summary>
    Private Sub butPlikFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPlikFoto.Click

        Dim wfrmLink As New frmLink
        With wfrmLink
            .TopMost = True
            .StartPosition = FormStartPosition.CenterParent
            .Wartosc = m_PlikFoto
            .EdycjaSo = Not tbxNrSeryjny.ReadOnly
            .CzyFoto = True
            .ShowDialog()
            If .Zapisz Then
                m_PlikFoto = .Wartosc
            End If
            .Dispose()
        End With

    End Sub

#End Region

#End Region

#Region " Przyciski operujące na KI "

    ''' <summary>
    ''' Add: controls are enabled and hints mounted first, then reset to defaults, so the new item
    ''' starts from the defaults rather than from the row last shown. The first tab is then selected
    ''' and the item-kind combo focused.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalKI_AddButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalKI.AddButtonsFiveHorizontal
        Call AktywujKontrolki(True)
        Call MontujPodpowiedziDlaTextBoxs()
        Call WypelnijKontrolki(False)
        tbcKsiegaInwentarzowa.SelectedIndex = 0
        cbxRodzajPrzedmiotu.Focus()
    End Sub

    ''' <summary>
    ''' Change: the current row is reloaded first, so editing starts from the stored values and not
    ''' from earlier unsaved text, and only then are the controls enabled.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalKI_ChangeButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalKI.ChangeButtonsFiveHorizontal
        Call WypelnijKontrolki(True)
        Call AktywujKontrolki(True)
        Call MontujPodpowiedziDlaTextBoxs()
    End Sub

    ''' <summary>
    ''' Delete: asks for confirmation naming the number and position, for example "... 123 p4?". On
    ''' OK the row is deleted through the DataRowView, the controls are disabled and reloaded from
    ''' whichever row the binding context points at next.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalKI_DeleteButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalKI.DeleteButtonsFiveHorizontal

        With CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView)
            If MessageBox.Show("Czy chcesz usunąć przedmiot " & .Item("NrKSTiNT") & " p" & .Item("Pozycja") & "?", "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                .Delete()
                Call AktywujKontrolki(False)
                Call WypelnijKontrolki(True)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Cancel writes nothing to the row; it disables editing and reloads the current row, which
    ''' discards unsaved text in the controls.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalKI_CancelButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalKI.CancelButtonsFiveHorizontal
        Call AktywujKontrolki(False)
        Call WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' Write: the event text "AddWrite" inserts a new item and "ChangeWrite" updates the current
    ''' one. Every value is taken from the controls or the m_ fields, so WypelnijKontrolki must have
    ''' filled them first. For any other text no item is saved and wid stays 0, yet the link and
    ''' dictionary steps below still run.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalKI_WriteButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalKI.WriteButtonsFiveHorizontal

        Dim wid As Integer
        Dim wdv As DataView
        Dim wcm As CurrencyManager
        Dim wrow As DataRowView
        Dim wklt As Integer
        Dim wprz As Przedmiot = New Przedmiot
        ' A position of "0" means none was given, so MaxPozKSTiNT computes one for the entered
        ' number. The result is written back into the box so the saved Pozycja and the displayed
        ' one agree.
        If tbxPozycja.Text = "0" Then
            tbxPozycja.Text = wprz.MaxPozKSTiNT(tbxNrKSTiNT.Text).ToString
        End If
        wprz.SrodekTrwaly = chbSrodekTrwaly.Checked
        wprz.IT = chbIT.Checked
        wprz.Ubezpieczony = chbUbezpieczony.Checked
        wprz.RodzajPrzedmiotu = cbxRodzajPrzedmiotu.Text
        wprz.NrKSTiNT = tbxNrKSTiNT.Text
        wprz.KSTOpis = lblKSTOpis.Text
        wprz.Pozycja = tbxPozycja.Text
        wprz.Nazwa = tbxNazwa.Text
        ' These String-to-Decimal conversions follow the current culture; text that is not a
        ' number throws before anything has been saved.
        wprz.Ilosc = CType(tbxIlosc.Text, Decimal)
        wprz.CenaJednostkowa = CType(tbxCenaJednostkowa.Text, Decimal)
        wprz.Wartosc = CType(lblWartosc.Text, Decimal)
        wprz.Jm = tbxJm.Text
        wprz.Foto = m_PlikFoto

        wprz.NrSeryjny = tbxNrSeryjny.Text
        wprz.NrProduktu = tbxNrProduktu.Text
        wprz.Status = cbxStatus.Text

        wprz.Lokalizacja = tbxLokalizacja.Text
        wprz.Adres = tbxAdres.Text
        wprz.JednostkaOrganizacyjna = tbxJednostkaOrganizacyjna.Text
        wprz.NazwiskoImie = tbxNazwiskoImie.Text
        wprz.Stanowisko = tbxStanowisko.Text

        wprz.FormaNabycja = tbxFormaNabycja.Text
        ' A date is taken only when the mask text is exactly 10 characters long and a valid date.
        ' Anything shorter, or a bad date kept after the check's question, is stored as Nothing.
        If mbxDataNabycia.Text.Length = 10 AndAlso IsDate(mbxDataNabycia.Text) Then
            wprz.DataNabycja = CType(mbxDataNabycia.Text, Date)
        Else
            wprz.DataNabycja = Nothing
        End If

        wprz.NrFaktury = tbxNrFaktury.Text
        wprz.Paragraf = tbxParagraf.Text
        wprz.PozycjaKsiegowa = tbxPozycjaKsiegowa.Text
        If mbxDataOdGwarancja.Text.Length = 10 AndAlso IsDate(mbxDataOdGwarancja.Text) Then
            wprz.DataOdGwarancja = CType(mbxDataOdGwarancja.Text, Date)
        Else
            wprz.DataOdGwarancja = Nothing
        End If
        ' An empty or non-numeric warranty period throws here, because CType to Short needs a
        ' number.
        wprz.OkresGwarancja = CType(cbxOkresGwarancja.Text, Short)
        ' Unlike the other dates, this label is checked only for a length of 10 before conversion,
        ' with no IsDate test.
        If lblDataDoGwarancja.Text.Length = 10 Then
            wprz.DataDoGwarancja = CType(lblDataDoGwarancja.Text, Date)
        Else
            wprz.DataDoGwarancja = Nothing
        End If
        wprz.RodzajGwarancja = cbxRodzajGwarancja.Text

        wprz.NrOT = tbxNrOT.Text
        If mbxDataOT.Text.Length = 10 AndAlso IsDate(mbxDataOT.Text) Then
            wprz.DataOT = CType(mbxDataOT.Text, Date)
        Else
            wprz.DataOT = Nothing
        End If
        wprz.WartoscNabyciaOT = CType(tbxWartoscNabyciaOT.Text, Decimal)
        wprz.KosztyOT = CType(tbxKosztyOT.Text, Decimal)
        wprz.WartoscSzacunkowaOT = CType(lblWartoscSzacunkowaOT.Text, Decimal)
        wprz.OpisOT = tbxOpisOT.Text

        ' The rate shown on the form is taken here; it is replaced by 100 further down when the
        ' item is not a fixed asset.
        wprz.StawkaRocznaAmortyzacji = CType(tbxStawkaRocznaAmortyzacji.Text, Decimal)

        wprz.PowodLikwidacji = tbxPowodLikwidacji.Text
        If mbxDataLikwidacji.Text.Length = 10 AndAlso IsDate(mbxDataLikwidacji.Text) Then
            wprz.DataLikwidacji = CType(mbxDataLikwidacji.Text, Date)
        Else
            wprz.DataLikwidacji = Nothing
        End If
        wprz.DowodLikwidacji = tbxDowodLikwidacji.Text
        wprz.NrLikwidacji = tbxNrLikwidacji.Text
        wprz.OpisLikwidacji = tbxOpisLikwidacji.Text

        wprz.NazwaProducent = tbxNazwaProducent.Text
        wprz.OsobaProducent = tbxOsobaProducent.Text
        wprz.TelefonFaxProducent = tbxTelefonFaxProducent.Text
        wprz.UwagiProducent = tbxUwagiProducent.Text
        wprz.KodPocztowyProducent = mbxKodPocztowyProducent.Text
        wprz.PocztaProducent = tbxPocztaProducent.Text
        wprz.AdresProducent = tbxAdresProducent.Text
        wprz.EmailProducent = m_EmailProducent
        wprz.WwwProducent = m_WWWProducent

        wprz.NazwaSprzedawca = tbxNazwaSprzedawca.Text
        wprz.OsobaSprzedawca = tbxOsobaSprzedawca.Text
        wprz.TelefonFaxSprzedawca = tbxTelefonFaxSprzedawca.Text
        wprz.UwagiSprzedawca = tbxUwagiSprzedawca.Text
        wprz.KodPocztowySprzedawca = mbxKodPocztowySprzedawca.Text
        wprz.PocztaSprzedawca = tbxPocztaSprzedawca.Text
        wprz.AdresSprzedawca = tbxAdresSprzedawca.Text
        wprz.EmailSprzedawca = m_EmailSprzedawca
        wprz.WwwSprzedawca = m_WWWSprzedawca

        ' Depreciation starts the month after acquisition. AddMonths(1) also rolls the year, so
        ' month 12 of year N gives month 1 of year N+1. Without a full valid date both
        ' fields keep whatever Przedmiot starts with.
        If mbxDataNabycia.Text.Length = 10 AndAlso IsDate(mbxDataNabycia.Text) Then
            ' The date is parsed with the current culture. AddMonths clamps the day, so an
            ' acquisition on 31 January gives the last day of February, which is month 2, and an
            ' acquisition in month 3 gives month 4 of the same year.
            wprz.MiesiacOdAmortyzacja = CType(CType(mbxDataNabycia.Text, Date).AddMonths(1).Month, Short)
            wprz.RokOdAmortyzacja = CType(CType(mbxDataNabycia.Text, Date).AddMonths(1).Year, Short)
        End If
        ' Fixed assets are saved as LINIOWA with the rate the form shows. Everything else is
        ' saved as JEDNORAZOWA at 100.
        If chbSrodekTrwaly.Checked Then
            wprz.RodzajAmortyzacji = "LINIOWA"
        Else
            wprz.StawkaRocznaAmortyzacji = 100
            wprz.RodzajAmortyzacji = "JEDNORAZOWA"
        End If
        ' The rate increase factor is set to 1 on every save, whichever type of depreciation is
        ' chosen.
        wprz.PodwyzszenieStawkiAmortyzacji = 1

        Select Case text

            Case "AddWrite"
                ' AddNew returns the new item's ID. The grid's own view is then sorted by ID,
                ' which stays in effect, so Find can look the ID up. The currency manager moves to
                ' the new row only when it is found; on -1 the position is left where it was.
                wid = wprz.AddNew

                wcm = CType(Me.BindingContext(dgvKsiegaInwentarzowa.DataSource, dgvKsiegaInwentarzowa.DataMember), CurrencyManager)
                wdv = CType(wcm.List, DataView)
                wdv.Sort = "ID"
                wklt = wdv.Find(wid)
                If wklt > -1 Then
                    wcm.Position = wklt
                End If

            Case "ChangeWrite"
                ' IDChildren and WartoscKoncaAmortyzacji have no controls, so they are copied from
                ' the current row to keep Change from overwriting them. ZapiszZmiany runs before
                ' Change is applied to the current row with "all".
                wrow = CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView)
                wid = CType(wrow.Item("ID"), Integer)
                wprz.IDChildren = CType(wrow.Item("IDChildren"), Integer)
                wprz.WartoscKoncaAmortyzacji = CType(wrow.Item("WartoscKoncaAmortyzacji"), Decimal)
                Call ZapiszZmiany(wrow, wprz)
                wprz.Change(CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView), "all")

        End Select

        ' Both calls take the ID of the item just added or changed, the removal first and the
        ' insertion second, so the item's links are rebuilt from the child grid on every save.
        Call UsunChildenPowiazania(wid)
        Call WstawChildePowiazanie(wid)

        ' słowniki

        Dim wslNazwa As New SlJednoWartosciowe("dtSlNazwa")
        ' Each entered text is offered to its own single-value dictionary table, even when empty;
        ' whether repeats are skipped is up to SlJednoWartosciowe.AddNew.
        With wslNazwa
            .Wartosc = tbxNazwa.Text
            .AddNew()
        End With

        Dim wslLokalizacja As New SlJednoWartosciowe("dtSlLokalizacja")
        With wslLokalizacja
            .Wartosc = tbxLokalizacja.Text
            .AddNew()
        End With

        Dim wslAdres As New SlJednoWartosciowe("dtSlAdres")
        With wslAdres
            .Wartosc = tbxAdres.Text
            .AddNew()
        End With

        Dim wslJednostkaOrganizacyjna As New SlJednoWartosciowe("dtSlJednostkaOrganizacyjna")
        With wslJednostkaOrganizacyjna
            .Wartosc = tbxJednostkaOrganizacyjna.Text
            .AddNew()
        End With

        Dim wslNazwiskoImie As New SlJednoWartosciowe("dtSlNazwiskoImie")
        With wslNazwiskoImie
            .Wartosc = tbxNazwiskoImie.Text
            .AddNew()
        End With

        Dim wslStanowisko As New SlJednoWartosciowe("dtSlStanowisko")
        With wslStanowisko
            .Wartosc = tbxStanowisko.Text
            .AddNew()
        End With

        Dim wslFormaNabycja As New SlJednoWartosciowe("dtSlFormaNabycja")
        With wslFormaNabycja
            .Wartosc = tbxFormaNabycja.Text
            .AddNew()
        End With

        Dim wslPowodLikwidacji As New SlJednoWartosciowe("dtSlPowodLikwidacji")
        With wslPowodLikwidacji
            .Wartosc = tbxPowodLikwidacji.Text
            .AddNew()
        End With

        Dim wSprzedawca As SlKontakty
        ' A seller contact is stored only when the name is longer than 5 characters. "ABCDE" is
        ' skipped and "ABCDEF" is stored; the e-mail and WWW values are not passed to the contact.
        If tbxNazwaSprzedawca.Text.Length > 5 Then
            wSprzedawca = New SlKontakty
            wSprzedawca.Nazwa = tbxNazwaSprzedawca.Text
            wSprzedawca.Osoba = tbxOsobaSprzedawca.Text
            wSprzedawca.Uwagi = tbxUwagiSprzedawca.Text
            wSprzedawca.KodPocztowy = mbxKodPocztowySprzedawca.Text
            wSprzedawca.Poczta = tbxPocztaSprzedawca.Text
            wSprzedawca.Adres = tbxAdresSprzedawca.Text
            wSprzedawca.AddNew()
        End If

        Dim wProducent As SlKontakty
        ' Same length rule for the producer contact; both contacts go through SlKontakty.AddNew
        ' independently.
        If tbxNazwaProducent.Text.Length > 5 Then
            wProducent = New SlKontakty
            wProducent.Nazwa = tbxNazwaProducent.Text
            wProducent.Osoba = tbxOsobaProducent.Text
            wProducent.Uwagi = tbxUwagiProducent.Text
            wProducent.KodPocztowy = mbxKodPocztowyProducent.Text
            wProducent.Poczta = tbxPocztaProducent.Text
            wProducent.Adres = tbxAdresProducent.Text
            wProducent.AddNew()
        End If

        ' Editing ends with the controls disabled; they keep showing the values just saved.
        Call AktywujKontrolki(False)

    End Sub

#End Region

#Region " Pola tekstowe "

#End Region

End Class
