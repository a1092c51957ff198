' Browses and selects records of an inventory book grid. Clicking the grid, or releasing a key in
' it, copies the current row of oDVMikroKsiegaInwentarzowa into the detail controls on the tab
' pages and loads that row's history. AktywujKontrolki switches the detail controls between a
' read-only browse state and an edit state, and locks the grid while editing; it finds controls by
' walking named containers and matching name prefixes. The link buttons open frmLink modally to
' edit e-mail, WWW and photo values that live in form fields rather than in controls.
' WypelnijKontrolki fills those fields, and they change only when the dialog reports Zapisz.
' btnWybierz stores the current row and its ID in fields and then closes the form.
Imports System.Drawing.Printing

Partial Public Class frmMikroKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any click re-reads the current binding position, so a click on a header or empty area just
    ''' refreshes the same row.
    ''' </summary>
    Private Sub dgvMikroKsiegaInwentarzowa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvMikroKsiegaInwentarzowa.Click
        WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' KeyUp fires after the grid has handled navigation keys, so Current already points at the row
    ''' the arrow or page key moved to.
    ''' </summary>
    Private Sub dgvMikroKsiegaInwentarzowa_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvMikroKsiegaInwentarzowa.KeyUp
        WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' True turns on editing and disables the grid so the current row cannot change mid-edit; False
    ''' restores browsing. Each control's type is inferred from its name prefix and it is cast
    ''' directly, so a control whose prefix does not match its type raises InvalidCastException. A
    ''' tab page or group box name that is not found returns Nothing, and the following .Controls
    ''' call then fails.
    ''' </summary>
    Private Sub AktywujKontrolki(ByVal Aktywne As Boolean)
        dgvMikroKsiegaInwentarzowa.Enabled = Not (Aktywne)

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgOpis").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
                ' Only tbxNazwa changes shape: it is multiline while read-only and single-line
                ' while editable.
                If tbxTemp.Name = "tbxNazwa" Then
                    tbxTemp.Multiline = Not (Aktywne)
                End If
            End If

            If oControl.Name Like "btn*" Then
                Dim btnTemp As Button = oControl
                btnTemp.Visible = Aktywne
            End If

            If oControl.Name Like "chb*" Then
                Dim chbTemp As CheckBox = oControl
                ' AutoCheck False makes the box ignore clicks while still showing its value,
                ' without the greyed look that Enabled = False would give.
                chbTemp.AutoCheck = Aktywne
            End If

            If oControl.Name Like "cbx*" Then
                Dim cbxTemp As ComboBox = oControl
                ' ComboBox has no ReadOnly, so combo boxes are disabled instead.
                cbxTemp.Enabled = Aktywne
            End If
        Next

        ' On this page only text boxes inside the two group boxes are switched; controls placed
        ' directly on the tab page keep their state.
        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgLokalizacja").Controls("gbxLokalizacja").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgLokalizacja").Controls("gbxPrzypisanyDo").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "btn*" Then
                Dim btnTemp As Button = oControl
                btnTemp.Visible = Aktywne
            End If


            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxOT").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "btn*" Then
                ' The OT print button stays visible in both modes, so the OT document can be
                ' printed while browsing. Continue For also skips the mbx check, which cannot
                ' match a btn name anyway.
                If oControl.Name = "btnDrukujOT" Then Continue For
                Dim btnTemp As Button = oControl
                btnTemp.Visible = Aktywne
            End If


            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        ' In the warranty group only buttons and masked boxes are switched; any other controls in
        ' it are left as they are.
        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxGwarancja").Controls
            If oControl.Name Like "btn*" Then
                Dim btnTemp As Button = oControl
                btnTemp.Visible = Aktywne
            End If

            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next


        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgKontakt").Controls("gbxSprzedawca").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgKontakt").Controls("gbxProducent").Controls
            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If
        Next

        For Each oControl As Control In tbcKsiegaInwentarzowa.TabPages("tpgZbycie").Controls("gbxLikwidacja").Controls
            If oControl.Name Like "mbx*" Then
                Dim mbxTemp As MaskedTextBox = oControl
                mbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "tbx*" Then
                Dim tbxTemp As TextBox = oControl
                tbxTemp.ReadOnly = Not (Aktywne)
            End If

            If oControl.Name Like "btn*" Then
                Dim btnTemp As Button = oControl
                btnTemp.Visible = Aktywne
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads the current row through the form's CurrencyManager for the data view. The Count check
    ''' avoids reading Current on an empty view; in that case, and whenever False is passed, the
    ''' controls keep whatever they showed before.
    ''' </summary>
    Private Sub WypelnijKontrolki(ByVal bWypelnij As Boolean)
        If bWypelnij Then
            If BindingContext(oDVMikroKsiegaInwentarzowa).Count > 0 Then
                Dim drv As DataRowView = BindingContext(oDVMikroKsiegaInwentarzowa).Current
                ' Equals(True) gives False for both False and DBNull, so a null flag shows as
                ' unchecked instead of failing a cast.
                chbSrodekTrwaly.Checked = drv("SrodekTrwaly").Equals(True)
                chbIT.Checked = drv("IT").Equals(True)
                chbUbezpieczony.Checked = drv("Ubezpieczony").Equals(True)
                cbxRodzajPrzedmiotu.Text = drv("RodzajPrzedmiotu").ToString()
                tbxNrKSTiNT.Text = drv("NrKSTiNT").ToString()
                tbxPozycja.Text = drv("Pozycja").ToString()
                tbxNazwa.Text = drv("Nazwa").ToString()
                tbxIlosc.Text = drv("Ilosc").ToString()
                tbxCenaJednostkowa.Text = drv("CenaJednostkowa").ToString()
                lblWartosc.Text = drv("Wartosc").ToString()
                tbxJm.Text = drv("Jm").ToString()

                ' The photo path is held in a field rather than a control so butPlikFoto can edit
                ' it through frmLink.
                m_PlikFoto = drv("Foto").ToString()

                tbxNrSeryjny.Text = drv("NrSeryjny").ToString()
                tbxNrProduktu.Text = drv("NrProduktu").ToString()
                cbxStatus.Text = drv("Status").ToString()
                tbxLokalizacja.Text = drv("Lokalizacja").ToString()
                tbxAdres.Text = drv("Adres").ToString()
                tbxJednostkaOrganizacyjna.Text = drv("JednostkaOrganizacyjna").ToString()
                tbxNazwiskoImie.Text = drv("NazwiskoImie").ToString()
                tbxStanowisko.Text = drv("Stanowisko").ToString()

                'Forma nabycia
                tbxFormaNabycja.Text = drv("FormaNabycja").ToString()
                mbxDataNabycia.Text = drv("DataNabycja").ToString()
                tbxNrFaktury.Text = drv("NrFaktury").ToString()
                tbxParagraf.Text = drv("Paragraf").ToString()
                tbxPozycjaKsiegowa.Text = drv("PozycjaKsiegowa").ToString()
                mbxDataOdGwarancja.Text = drv("DataOdGwarancja").ToString()
                cbxOkresGwarancja.Text = drv("OkresGwarancja").ToString()
                lblDataDoGwarancja.Text = drv("DataDoGwarancja").ToString()
                cbxRodzajGwarancja.Text = drv("RodzajGwarancja").ToString()
                tbxNrOT.Text = drv("NrOT").ToString()
                mbxDataOT.Text = drv("DataOT").ToString()
                tbxWartoscNabyciaOT.Text = drv("WartoscNabyciaOT").ToString()
                tbxKosztyOT.Text = drv("KosztyOT").ToString()
                lblWartoscSzacunkowaOT.Text = drv("WartoscSzacunkowaOT").ToString()
                tbxOpisOT.Text = drv("OpisOT").ToString()
                ' Formats the rate with two decimals, e.g. 14 becomes "14.00" and 0.5 becomes
                ' "0.50", using the current culture's decimal separator.
                tbxStawkaRocznaAmortyzacji.Text = Format(drv("StawkaRocznaAmortyzacji"), "##0.00")

                'likwidacja
                tbxPowodLikwidacji.Text = drv("PowodLikwidacji").ToString()
                mbxDataLikwidacji.Text = drv("DataLikwidacji").ToString()
                tbxDowodLikwidacji.Text = drv("DowodLikwidacji").ToString()
                tbxNrLikwidacji.Text = drv("NrLikwidacji").ToString()
                tbxOpisLikwidacji.Text = drv("OpisLikwidacji").ToString()

                'producent
                tbxNazwaProducent.Text = drv("NazwaProducent")
                tbxOsobaProducent.Text = drv("OsobaProducent")
                tbxTelefonFaxProducent.Text = drv("TelefonFaxProducent")
                mbxKodPocztowyProducent.Text = drv("KodPocztowyProducent").ToString()
                tbxPocztaProducent.Text = drv("PocztaProducent").ToString()
                tbxAdresProducent.Text = drv("AdresProducent").ToString()
                tbxUwagiProducent.Text = drv("UwagiProducent").ToString()
                ' E-mail and WWW values have no visible controls; they are kept in fields that the
                ' link buttons below read and update.
                m_EmailProducent = drv("EmailProducent").ToString()
                m_WWWProducent = drv("WWWProducent").ToString()

                'sprzedawca
                tbxNazwaSprzedawca.Text = drv("NazwaSprzedawca")
                tbxOsobaSprzedawca.Text = drv("OsobaSprzedawca")
                tbxTelefonFaxSprzedawca.Text = drv("TelefonFaxSprzedawca")
                mbxKodPocztowySprzedawca.Text = drv("KodPocztowySprzedawca").ToString()
                tbxPocztaSprzedawca.Text = drv("PocztaSprzedawca").ToString()
                tbxAdresSprzedawca.Text = drv("AdresSprzedawca").ToString()
                tbxUwagiSprzedawca.Text = drv("UwagiSprzedawca").ToString()
                m_EmailSprzedawca = drv("EmailSprzedawca").ToString()
                m_WWWSprzedawca = drv("WWWSprzedawca").ToString()

                lblKSTOpis.Text = drv("KSTOpis").ToString()


                ' Refreshes the history grid last, keyed by the same row's ID, so the history
                ' always matches the row just shown.
                WypelnijHistoria(drv("ID"))
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Builds a filter such as "ID = 42" from an Integer, so no quoting is needed. The view is
    ''' sorted by ID and shows only current rows, which leaves out deleted ones. An empty result
    ''' sets DataSource to Nothing, so the history grid clears instead of keeping the previous row's
    ''' history.
    ''' </summary>
    Private Sub WypelnijHistoria(ByVal ID As Integer)
        Dim dv As New DataView(Globalne.dsEwiZas.Tables("dtHistoria"), _
                                   "ID = " & ID.ToString(), _
                                   "ID", _
                                   DataViewRowState.CurrentRows)
        If dv.Count > 0 Then
            dgvKsiegaInwentarzowaHistoria.DataSource = dv
        Else
            dgvKsiegaInwentarzowaHistoria.DataSource = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Opens frmLink modally, seeded with the stored e-mail. ShowDialog blocks until it closes, and
    ''' the field changes only when Zapisz is True, so cancelling keeps the old value.
    ''' </summary>
    Private Sub btnWstawEmailSprzedawca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawEmailSprzedawca.Click
        Dim l As New frmLink
        l.TopMost = True
        l.StartPosition = FormStartPosition.CenterParent
        l.Wartosc = m_EmailSprzedawca
        l.EdycjaSo = False
        l.ShowDialog()

        If l.Zapisz = True Then
            m_EmailSprzedawca = l.Wartosc
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the e-mail button, but sets CzyWWW, which the e-mail handlers leave at its
    ''' default.
    ''' </summary>
    Private Sub btnWstawWWWSprzedawca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawWWWSprzedawca.Click
        Dim l As New frmLink
        l.TopMost = True
        l.StartPosition = FormStartPosition.CenterParent
        l.Wartosc = m_WWWSprzedawca
        l.EdycjaSo = False
        l.CzyWWW = True
        l.ShowDialog()

        If l.Zapisz = True Then
            m_WWWSprzedawca = l.Wartosc
        End If
    End Sub

    Private Sub btnWstawEmailProducent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawEmailProducent.Click
        Dim l As New frmLink
        l.TopMost = True
        l.StartPosition = FormStartPosition.CenterParent
        l.Wartosc = m_EmailProducent
        l.EdycjaSo = False
        l.ShowDialog()

        If l.Zapisz = True Then
            m_EmailProducent = l.Wartosc
        End If
    End Sub

    Private Sub btnWstawWWWProducent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawWWWProducent.Click
        Dim l As New frmLink
        l.TopMost = True
        l.StartPosition = FormStartPosition.CenterParent
        l.Wartosc = m_WWWProducent
        l.EdycjaSo = False
        l.CzyWWW = True
        l.ShowDialog()

        If l.Zapisz = True Then
            m_WWWProducent = l.Wartosc
        End If
    End Sub

    ''' <summary>
    ''' Same dialog flow, with CzyFoto set; a saved value replaces the photo path field that
    ''' WypelnijKontrolki fills.
    ''' </summary>
    Private Sub butPlikFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPlikFoto.Click
        Dim l As New frmLink
        l.TopMost = True
        l.StartPosition = FormStartPosition.CenterParent
        l.Wartosc = m_PlikFoto
        l.EdycjaSo = False
        l.CzyFoto = True
        l.ShowDialog()

        If l.Zapisz = True Then
            m_PlikFoto = l.Wartosc
        End If
    End Sub

    ''' <summary>
    ''' Stores the current row view and its ID in form fields before closing, so they stay readable
    ''' on the form instance after Close. With no rows, Current raises an exception before anything
    ''' is stored.
    ''' </summary>
    Private Sub btnWybierz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWybierz.Click
        Dim drv As DataRowView = BindingContext(oDVMikroKsiegaInwentarzowa).Current

        IDChildren_ = drv("ID")
        DataRowViewMikroKsiegaInwentarzowa_ = drv

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching IDChildren_ or DataRowViewMikroKsiegaInwentarzowa_, so they keep
    ''' whatever values they held before.
    ''' </summary>
    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
    End Sub
End Class
