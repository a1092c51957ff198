' Runs the edit cycle for one item on the depreciation screen. WypelnijKontrolki copies the
' current row of oDVAmortyzacja into the tab-page controls. AktywujKontrolki switches which of
' those controls accept input and locks the item list while editing. The five-button bar chains
' them: change fills and unlocks, cancel relocks and refills from the row, and write recalculates,
' rebuilds the item's write-off and increase rows in dsEwiZas, passes the edited fields to
' Przedmiot and relocks. The other handlers open dictionary editors, build the list's row filter
' and move the list to a searched value.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports VelleRix
Imports SysEwiZas.Globalne

Partial Public Class frmAmortyzacja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the form between browsing and editing. With Aktywne True the detail controls are
    ''' unlocked and the item list is disabled, so the current row cannot move mid-edit. Controls
    ''' are picked by name prefix and then cast, so a control whose prefix does not match its type
    ''' (a Label named tbx…, say) throws InvalidCastException. Only the direct children of each
    ''' container are visited.
    ''' </summary>
    Private Sub AktywujKontrolki(ByVal Aktywne As Boolean)

        '-------------------------------------------------------------------------------------------
        Me.dgvAmortyzacja.Enabled = Not (Aktywne)
        '-------------------------------------------------------------------------------------------
        For Each ctrl As Control In Me.tbcAmortyzacja.TabPages("tpgOpis").Controls
            ' These five text boxes keep whatever read-only state they already have, in both
            ' modes.
            If ctrl.Name Like "tbx*" Then
                With CType(ctrl, TextBox)
                    If .Name = "tbxNazwa" _
                    Or .Name = "tbxNrKSTiNT" _
                    Or .Name = "tbxPozycja" _
                    Or .Name = "tbxWartoscSzacunkowaOT" _
                    Or .Name = "tbxPodwyzszenieStawkiAmortyzacji" Then
                    Else
                        .ReadOnly = Not (Aktywne)
                    End If
                End With
            End If
            If ctrl.Name Like "cbx*" Then
                With CType(ctrl, ComboBox)
                    ' The item-kind box keeps its current enabled state; every other combo box
                    ' here follows Aktywne.
                    If .Name = "cbxRodzajPrzedmiotu" Then
                    Else
                        .Enabled = Aktywne
                    End If
                End With
            End If
            If ctrl.Name Like "mbx*" Then
                With CType(ctrl, MaskedTextBox)
                    .ReadOnly = Not (Aktywne)
                End With
            End If
            If ctrl.Name Like "btn*" Then
                With CType(ctrl, Button)
                    .Enabled = Aktywne
                End With
            End If
            If ctrl.Name Like "nud*" Then
                With CType(ctrl, NumericUpDown)
                    .Enabled = Aktywne
                End With
            End If
        Next
        '-------------------------------------------------------------------------------------------
        For Each ctrl As Control In Me.tbcAmortyzacja.TabPages("tpgOpis").Controls("gbxAmortyzacjaPodwyzszenie").Controls
            If ctrl.Name Like "dgv*" Then
                With CType(ctrl, DataGridView)
                    .ReadOnly = Not (Aktywne)
                    .AllowUserToAddRows = Aktywne
                    .AllowUserToDeleteRows = Aktywne
                End With
            End If
        Next
        '-------------------------------------------------------------------------------------------
        For Each ctrl As Control In Me.tbcAmortyzacja.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls
            If ctrl.Name Like "mbx*" Then
                With CType(ctrl, MaskedTextBox)
                    .ReadOnly = Not (Aktywne)
                End With
            End If
            If ctrl.Name Like "tbx*" Then
                With CType(ctrl, TextBox)
                    .ReadOnly = Not (Aktywne)
                End With
            End If
            ' On the acquisition tab, buttons are hidden rather than disabled outside edit mode.
            If ctrl.Name Like "btn*" Then
                With CType(ctrl, Button)
                    .Visible = Aktywne
                End With
            End If
        Next

    End Sub

    ''' <summary>
    ''' Loads the current list row, its increases and its write-offs into the controls. With
    ''' bWypelnij False or an empty list it changes nothing. Values are read straight from the
    ''' DataRowView, so this must run again after any move of the list position for the controls to
    ''' follow it.
    ''' </summary>
    Private Sub WypelnijKontrolki(ByVal bWypelnij As Boolean)

        If bWypelnij Then
            If Me.BindingContext(oDVAmortyzacja).Count > 0 Then

                With CType(Me.BindingContext(oDVAmortyzacja).Current, DataRowView)

                    ID_Przedmiotu = .Item("ID")

                    ' These assignments convert column values implicitly, so a DBNull in any such
                    ' column throws. Only the KSTOpis label and the liquidation fields go through
                    ' ToString.
                    chbIT.Checked = .Item("IT")
                    chbUbezpieczony.Checked = .Item("Ubezpieczony")

                    cbxRodzajPrzedmiotu.Text = .Item("RodzajPrzedmiotu")

                    tbxNrKSTiNT.Text = .Item("NrKSTiNT")
                    tbxPozycja.Text = .Item("Pozycja")
                    tbxNazwa.Text = .Item("Nazwa")

                    lblKSTOpis.Text = .Item("KSTOpis").ToString

                    tbxWartoscSzacunkowaOT.Text = .Item("WartoscSzacunkowaOT")

                    ' Shown with grouping and two decimals: 1234567.5 becomes 1,234,567.50, using
                    ' the current culture's separators.
                    tbxWartoscKoncaAmortyzacji.Text = Format(.Item("WartoscKoncaAmortyzacji"), "##,###,##0.00")

                    ' With no stored month, depreciation starts in the month after acquisition, so
                    ' an item bought in December starts in month 1. For a fixed asset
                    ' (SrodekTrwaly), a stored 0 means the current month. For any other item the
                    ' stored month is ignored and the month after acquisition is used.
                    If IsDBNull(.Item("MiesiacOdAmortyzacja")) Then
                        Me.nudMiesiacOdAmortyzacja.Value = CDate(.Item("DataNabycja")).AddMonths(1).Month
                    Else
                        If CBool(.Item("SrodekTrwaly")) Then
                            If CInt(.Item("MiesiacOdAmortyzacja")) = 0 Then
                                Me.nudMiesiacOdAmortyzacja.Value = Now.Month
                            Else
                                Me.nudMiesiacOdAmortyzacja.Value = CInt(.Item("MiesiacOdAmortyzacja"))
                            End If
                        Else
                            Me.nudMiesiacOdAmortyzacja.Value = CDate(.Item("DataNabycja")).AddMonths(1).Month
                        End If
                    End If

                    ' The start year uses the same one-month shift, so a December acquisition
                    ' starts in the next year. A stored year is taken as it is, even for items
                    ' whose stored month was ignored above.
                    If IsDBNull(.Item("RokOdAmortyzacja")) Then
                        Me.mbxRokOdAmortyzacja.Text = CDate(.Item("DataNabycja")).AddMonths(1).Year
                    Else
                        Me.mbxRokOdAmortyzacja.Text = .Item("RokOdAmortyzacja")
                    End If

                    Me.tbxStawkaRocznaAmortyzacji.Text = Format(.Item("StawkaRocznaAmortyzacji"), "##0.00")

                    ' The rate multiplier shows 1.00 only when the stored value's text is exactly
                    ' 0. Any other value is shown with two decimals.
                    If .Item("PodwyzszenieStawkiAmortyzacji").ToString = "0" Then
                        Me.tbxPodwyzszenieStawkiAmortyzacji.Text = Format(1, "##0.00")
                    Else
                        Me.tbxPodwyzszenieStawkiAmortyzacji.Text = Format(.Item("PodwyzszenieStawkiAmortyzacji"), "##0.00")
                    End If

                    ' DBNull also gives an empty string here, so a missing method shows as
                    ' LINIOWA.
                    If .Item("RodzajAmortyzacji").ToString = "" Then
                        Me.cbxRodzajAmortyzacji.Text = "LINIOWA"
                    Else
                        Me.cbxRodzajAmortyzacji.Text = .Item("RodzajAmortyzacji")
                    End If


                    'Sporządzanie DataView z dtAmortyzacjaPodwyzszenie dla bieżącego DataRowView
                    Dim oDVAmortyzacjaPodwyzszenie As DataView _
                        = New DataView(dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie"), _
                                       "ID = " + .Item("ID").ToString, _
                                       "ID", _
                                       DataViewRowState.CurrentRows _
                                      )
                    'Sprawdzanie ilości DataRowViev
                    If oDVAmortyzacjaPodwyzszenie.Count > 0 Then
                        ' The grid edits a copy of the increases until Zapisz.
                        Me.dgvAmortyzacjaPodwyzszenie.DataSource = oDVAmortyzacjaPodwyzszenie.ToTable
                    Else
                        ' With no increases, the grid is unbound rather than bound to an empty
                        ' view, and rows typed into it for another item are dropped.
                        Me.dgvAmortyzacjaPodwyzszenie.DataSource = Nothing
                        Me.dgvAmortyzacjaPodwyzszenie.Rows.Clear()
                    End If


                    'Sporządzanie DataView z dtAmortyzacjaOdpisy dla bieżącego DataRowView
                    Dim oDVAmortyzacjaOdpisy As DataView _
                        = New DataView(dsEwiZas.Tables("dtAmortyzacjaOdpisy"), _
                                       "ID = " + .Item("ID").ToString, _
                                       "ID", _
                                       DataViewRowState.CurrentRows _
                                      )
                    'Sprawdzanie ilości DataRowViev
                    If oDVAmortyzacjaOdpisy.Count > 0 Then
                        ' Unlike the increases copy, the write-off grid is bound to the live view.
                        ' The button reads Przelicz when write-offs exist, and turns red with
                        ' Oblicz when none have been calculated.
                        Me.dgvAmortyzacjaOdpisy.DataSource = oDVAmortyzacjaOdpisy
                        Me.btnObliczAmortyzacje.Text = "Przelicz"
                        Me.btnObliczAmortyzacje.BackColor = System.Drawing.SystemColors.Control
                    Else
                        Me.dgvAmortyzacjaOdpisy.DataSource = Nothing
                        Me.btnObliczAmortyzacje.Text = "Oblicz"
                        Me.btnObliczAmortyzacje.BackColor = Color.Red
                    End If

                    tbxLokalizacja.Text = .Item("Lokalizacja")
                    tbxAdres.Text = .Item("Adres")
                    tbxJednostkaOrganizacyjna.Text = .Item("JednostkaOrganizacyjna")
                    tbxNazwiskoImie.Text = .Item("NazwiskoImie")
                    tbxStanowisko.Text = .Item("Stanowisko")

                    tbxFormaNabycja.Text = .Item("FormaNabycja")
                    mbxDataNabycia.Text = TekstDaty(.Item("DataNabycja"))

                    tbxNrFaktury.Text = .Item("NrFaktury")
                    tbxParagraf.Text = .Item("Paragraf")
                    tbxPozycjaKsiegowa.Text = .Item("PozycjaKsiegowa")

                    mbxDataOdGwarancja.Text = TekstDaty(.Item("DataOdGwarancja"))
                    cbxOkresGwarancja.Text = .Item("OkresGwarancja")
                    lblDataDoGwarancja.Text = TekstDaty(.Item("DataDoGwarancja"))
                    cbxRodzajGwarancja.Text = .Item("RodzajGwarancja")

                    tbxNrOT.Text = .Item("NrOT")
                    mbxDataOT.Text = TekstDaty(.Item("DataOT"))
                    tbxWartoscNabyciaOT.Text = .Item("WartoscNabyciaOT")
                    tbxKosztyOT.Text = .Item("KosztyOT")
                    ' The same estimated value also fills tbxWartoscSzacunkowaOT above.
                    lblWartoscSzacunkowaOT.Text = .Item("WartoscSzacunkowaOT")
                    tbxOpisOT.Text = .Item("OpisOT")

                    ' An item not disposed of may have no liquidation texts (DBNull), as the list
                    ' painting allows; ToString shows them empty.
                    tbxPowodLikwidacji.Text = .Item("PowodLikwidacji").ToString
                    mbxDataLikwidacji.Text = TekstDaty(.Item("DataLikwidacji"))
                    tbxDowodLikwidacji.Text = .Item("DowodLikwidacji").ToString
                    tbxNrLikwidacji.Text = .Item("NrLikwidacji").ToString
                    tbxOpisLikwidacji.Text = .Item("OpisLikwidacji").ToString

                End With

            End If

        Else
        End If

    End Sub

    ''' <summary>
    ''' Entering edit mode refreshes the controls from the row before unlocking them, so editing
    ''' starts from the stored values.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalAM_ChangeButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalAM.ChangeButtonsFiveHorizontal
        WypelnijKontrolki(True)
        AktywujKontrolki(True)
        MontujPodpowiedziDlaTextBoxs()
        tbxWartoscKoncaAmortyzacji.Focus()
    End Sub

    ''' <summary>
    ''' Cancel relocks first, then reloads every control and a fresh copy of the increases from the
    ''' unchanged row, which discards typed values.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalAM_CancelButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalAM.CancelButtonsFiveHorizontal
        AktywujKontrolki(False)
        WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' Saves the edit; text selects the final step. ChangeWrite passes the item to
    ''' Przedmiot.Change. AddWrite and any other value skip that step but still rebuild the child
    ''' rows and relock.
    ''' </summary>
    Private Sub ButtonsFiveHorizontalAM_WriteButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalAM.WriteButtonsFiveHorizontal

        ' The calculate handler runs first with no sender or arguments, so it must not depend on
        ' either. dtOdpisyAmortyzacji is read only after it.
        Me.btnObliczAmortyzacje_Click(Nothing, Nothing)

        Dim Przedmiot As New Przedmiot()

        Przedmiot.FormaNabycja = tbxFormaNabycja.Text
        ' Only a full ten-character date from the mask is parsed. A partly filled mask leaves the
        ' date as Nothing instead of throwing.
        If Me.mbxDataNabycia.Text.Length = 10 Then
            Przedmiot.DataNabycja = CDate(Me.mbxDataNabycia.Text)
        Else
            Przedmiot.DataNabycja = Nothing
        End If
        Przedmiot.NrFaktury = tbxNrFaktury.Text
        Przedmiot.Paragraf = tbxParagraf.Text
        Przedmiot.PozycjaKsiegowa = tbxPozycjaKsiegowa.Text
        Przedmiot.KSTOpis = lblKSTOpis.Text

        ' These conversions throw on empty or non-numeric text, so a blank rate or year stops the
        ' save before the child tables below are rebuilt.
        Przedmiot.WartoscKoncaAmortyzacji = CType(Me.tbxWartoscKoncaAmortyzacji.Text, Decimal)
        Przedmiot.StawkaRocznaAmortyzacji = CType(Me.tbxStawkaRocznaAmortyzacji.Text, Decimal)
        Przedmiot.PodwyzszenieStawkiAmortyzacji = CType(Me.tbxPodwyzszenieStawkiAmortyzacji.Text, Decimal)
        Przedmiot.RodzajAmortyzacji = Me.cbxRodzajAmortyzacji.Text

        Przedmiot.MiesiacOdAmortyzacja = Convert.ToInt16(Me.nudMiesiacOdAmortyzacja.Value)
        Przedmiot.RokOdAmortyzacja = CShort(Me.mbxRokOdAmortyzacja.Text)

        With CType(Me.BindingContext(oDVAmortyzacja).Current, DataRowView)
            ' Write-offs are replaced only when the calculation produced rows. With an empty
            ' dtOdpisyAmortyzacji, the item's stored write-offs are kept.
            If dtOdpisyAmortyzacji.DefaultView.Count > 0 Then

                Dim oDVAmortyzacjaOdpisy = New DataView(dsEwiZas.Tables("dtAmortyzacjaOdpisy"), _
                                                        "ID = " + .Item("ID").ToString, _
                                                        "ID", _
                                                        DataViewRowState.CurrentRows _
                                                       )

                ' DataRowView.Delete marks stored rows as Deleted, so a later update can remove
                ' them from the database. Rows added since the last AcceptChanges disappear at
                ' once.
                For Each DRV As DataRowView In oDVAmortyzacjaOdpisy
                    DRV.Delete()
                Next

                ' The count comes from the default view, but rows are read through Rows(I) in
                ' storage order. Each copy is keyed to the current item's ID.
                For I As Int32 = 0 To dtOdpisyAmortyzacji.DefaultView.Count - 1
                    Dim dgvDatGridViewRow As DataRow = dtOdpisyAmortyzacji.Rows(I)
                    Dim dRow As DataRow = dsEwiZas.Tables("dtAmortyzacjaOdpisy").NewRow()
                    dRow.BeginEdit()
                    dRow("ID") = .Item("ID")
                    dRow("Rok") = dgvDatGridViewRow("Rok")
                    dRow("Miesiac") = dgvDatGridViewRow("Miesiac")
                    dRow("OdpisRoczny") = dgvDatGridViewRow("OdpisRoczny")
                    dRow("OdpisMiesieczny") = dgvDatGridViewRow("OdpisMiesieczny")
                    dRow("StopaAmortyzacji") = dgvDatGridViewRow("StopaAmortyzacji")
                    dRow("PozostaloscBiezaca") = dgvDatGridViewRow("PozostaloscBiezaca")
                    dRow("UmozenieBiezace") = dgvDatGridViewRow("UmozenieBiezace")
                    dRow.EndEdit()
                    dsEwiZas.Tables("dtAmortyzacjaOdpisy").Rows.Add(dRow)
                Next
                '----------------------------------------------------------------------------------------------------

            End If
            '----------------------------------------------------------------------------------------------------------------
            ' A bound grid shows the item's stored increases, so emptying it removes them too.
            If dtAmortyzacjaPodwyzszenie.DefaultView.Count > 0 Or dgvAmortyzacjaPodwyzszenie.DataSource IsNot Nothing Then

                ' Increases are replaced wholesale, not merged. An increase edited in the grid
                ' ends up as one deleted old row plus one new row.
                Dim oDVAmortyzacjaPodwyzszenie = New DataView(dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie"), _
                                                              "ID = " + .Item("ID").ToString, _
                                                              "ID", _
                                                              DataViewRowState.CurrentRows _
                                                             )

                For Each DRV As DataRowView In oDVAmortyzacjaPodwyzszenie
                    DRV.Delete()
                Next

                For I As Int32 = 0 To dtAmortyzacjaPodwyzszenie.DefaultView.Count - 1

                    Dim dgvDatGridViewRow As DataRow = dtAmortyzacjaPodwyzszenie.Rows(I)
                    Dim dRow As DataRow = dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie").NewRow()
                    dRow.BeginEdit()
                    dRow("ID") = .Item("ID")
                    dRow("Rok") = dgvDatGridViewRow("Rok")
                    dRow("Miesiac") = dgvDatGridViewRow("Miesiac")
                    dRow("ZmianaWartosci") = dgvDatGridViewRow("ZmianaWartosci")
                    dRow("Opis") = dgvDatGridViewRow("Opis")
                    dRow.EndEdit()
                    dsEwiZas.Tables("dtAmortyzacjaPodwyzszenie").Rows.Add(dRow)

                Next
                '----------------------------------------------------------------------------------------------------

            End If

        End With

        Select Case text
            Case "AddWrite"
            Case "ChangeWrite"
                ' Only a change save writes the edited fields back through Przedmiot. The item's
                ' child rows were already updated above for either path.
                Przedmiot.Change(CType(Me.BindingContext(oDVAmortyzacja).Current, DataRowView), "amortyzacja")
        End Select

        ' Relocking happens on every path, including AddWrite.
        Me.AktywujKontrolki(False)

    End Sub

    ''' <summary>
    ''' Each click opens a new, non-modal editor, so several can be open at once.
    ''' </summary>
    Private Sub tsbSlRodzajPrzedmiotu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSlRodzajPrzedmiotu.Click
        Dim ofrmEditSlRodzajPrzedmiotu As New frmEditSlRodzajPrzedmiotu
        ofrmEditSlRodzajPrzedmiotu.Show()
    End Sub

    Private Sub tsmiLokalizacje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLokalizacje.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ' The shared one-value editor is given the name of the dataset table to edit before it is
        ' shown; the handlers below differ only in that name.
        ofrmEditSlJednoWartosciowe.InitForm("dtSlLokalizacja")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiAdresy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdresy.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlAdres")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiJednostkaOrganizacyjna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiJednostkaOrganizacyjna.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlJednostkaOrganizacyjna")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiOsoby_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOsoby.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlNazwiskoImie")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiStanowiska_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStanowiska.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlStanowisko")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiFormaNabycja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFormaNabycja.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlFormaNabycja")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    Private Sub tsmiPowodLikwidacji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPowodLikwidacji.Click
        Dim ofrmEditSlJednoWartosciowe As New frmEditSlJednoWartosciowe()
        ofrmEditSlJednoWartosciowe.InitForm("dtSlPowodLikwidacji")
        ofrmEditSlJednoWartosciowe.Show()
    End Sub

    ''' <summary>
    ''' Rebuilds the list filter from both check boxes, always starting from fixed assets. Neither
    ''' box gives SrodekTrwaly = True. Both boxes give SrodekTrwaly = True and  IT = True and
    ''' IsNull(PowodLikwidacji, ' ') &gt; ' '.
    ''' </summary>
    Private Sub cbxWszystkiePokaz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxZasobyITPokaz.CheckedChanged, cbxZbytePokaz.CheckedChanged

        FiltrDgvAmortyzacja = "SrodekTrwaly = True"

        If Not (cbxZbytePokaz.Checked Or cbxZasobyITPokaz.Checked) Then
        Else

            If cbxZasobyITPokaz.Checked Then
                If FiltrDgvAmortyzacja.Length = 0 Then
                    FiltrDgvAmortyzacja = "IT = True"
                Else
                    FiltrDgvAmortyzacja = FiltrDgvAmortyzacja & " and  IT = True"
                End If
            Else
            End If

            If cbxZbytePokaz.Checked Then
                If FiltrDgvAmortyzacja.Length = 0 Then
                    ' IsNull replaces a null reason with a space, and > ' ' keeps only rows whose
                    ' reason sorts after a space, in practice items with a non-blank liquidation
                    ' reason.
                    FiltrDgvAmortyzacja = "IsNull(PowodLikwidacji, ' ') > ' '"
                Else
                    FiltrDgvAmortyzacja = FiltrDgvAmortyzacja & " and IsNull(PowodLikwidacji, ' ') > ' '"
                End If
            Else
            End If
        End If

        ' With no tables loaded, the filter string is built but neither applied nor shown.
        If dsEwiZas.Tables.Count > 0 Then
            oDVAmortyzacja.RowFilter = FiltrDgvAmortyzacja
            tssAktywnyFiltr.Text = "Filtr: " + FiltrDgvAmortyzacja
        End If


    End Sub

    ''' <summary>
    ''' DataView.Find matches the whole sort key, so the view is re-sorted on the chosen column
    ''' first. A field name not listed below keeps the current sort and searches on that.
    ''' </summary>
    Private Sub tsbSzukaj_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles tsbSzukaj.Click
        Dim oSelectDialogBoxForm As New frmSzukajKsiegaInwentarzowa()
        Dim SortPrzedSzukaniem As String = oDVAmortyzacja.Sort

        If oSelectDialogBoxForm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            If oSelectDialogBoxForm.SzukanyTekst.Length > 0 Then

                '------------------------------------------------------------------------------------------------------
                Select Case oSelectDialogBoxForm.SzukanePole
                    Case "Pozycja KŚTiNT"
                        oDVAmortyzacja.Sort = "Pozycja"
                    Case "Nr faktury"
                        oDVAmortyzacja.Sort = "NrFaktury"
                    Case "Nr OT"
                        oDVAmortyzacja.Sort = "NrOT"
                    Case "Nr produktu"
                        oDVAmortyzacja.Sort = "NrProduktu"
                    Case "Nr seryjny"
                        oDVAmortyzacja.Sort = "NrSeryjny"
                    Case "Dowód likwidacji"
                        oDVAmortyzacja.Sort = "DowodLikwidacji"
                End Select
                '------------------------------------------------------------------------------------------------------
                Dim iRowIndex As Integer = oDVAmortyzacja.Find(oSelectDialogBoxForm.SzukanyTekst)
                ' On a hit, the new sort stays in effect and the list moves to the found row's
                ' index in that order. Only a miss restores the previous sort.
                If iRowIndex > -1 Then
                    CType(Me.BindingContext(oDVAmortyzacja), CurrencyManager).Position = iRowIndex
                Else
                    MessageBox.Show("Brak " & oSelectDialogBoxForm.SzukanyTekst & " w " & oSelectDialogBoxForm.SzukanePole & ".", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oDVAmortyzacja.Sort = SortPrzedSzukaniem
                End If
                ' The controls are refilled in both cases, because the list may have moved or been
                ' re-sorted.
                WypelnijKontrolki(True)

            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub

End Class
