' Drives an insured-items form: a grid over a filtered, name-sorted view of the item table, with
' field groups that show the current item and its insurance premium record. The grid and the
' fields share oDVUbezpieczenia and its binding-context position, so grid clicks, key presses and
' the five-button bar's events all refill the fields from whichever row is current. The button bar
' switches between browsing (fields read-only, grid enabled) and editing (the reverse). Writing
' replaces the item's rows in dtSkladkiUbezpieczenia with one row built from the fields. The form
' hides instead of closing, so the same instance and its state can be shown again.
#Region "Option - Import"
Option Explicit On

Imports System
Imports System.Data
Imports System.ComponentModel
#End Region

Partial Public Class frmUbezpieczenia
    Inherits System.Windows.Forms.Form

#Region "Metody , obsługa kontrolki , zależności wzajemne"

    Private Sub frmUbezpieczenia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Wiele parametrów datagrida jest ustawianych w konstruktorze InitializeComponent(), 
        'Nie zostały tam ustawione sortowanie i filtrowanie danych, gdyż te parametry można zdefiniować (dynamicznie) w czasie wykonania programu.
        'W takich wypadkach poniższe procedury mogą być powtarzalne.

        dgvUbezpieczenia.AutoGenerateColumns = False
        ' The view keeps only current rows that pass FiltrDgvUbezpieczenia and sorts them by
        ' Nazwa; CellPainting and WypelnijKontrolki both read rows through this same view.
        oDVUbezpieczenia = New DataView(dsEwiZas.Tables("dtPrzedmiot"), FiltrDgvUbezpieczenia, "Nazwa", DataViewRowState.CurrentRows)
        dgvUbezpieczenia.DataSource = oDVUbezpieczenia
        dgvUbezpieczenia.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' Wrapping plus AllCells sizing lets each row grow to fit long names instead of truncating
        ' them.
        dgvUbezpieczenia.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        cbxRodzajPrzedmiotu.DataSource = dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").DefaultView
        cbxRodzajPrzedmiotu.DisplayMember = "RodzajPrzedmiotu"
        ' The fields are locked and the grid enabled before they are filled, so the form opens in
        ' browse state showing the first row of the view.
        AktywujKontrolki(False)
        WypelnijKontrolki(True)

        ButtonsFiveHorizontalUB.initAddDelActive(False)
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding keeps the form and its controls alive, so a later Show
    ''' reuses the same instance.
    ''' </summary>
    Private Sub frmUbezpieczenia_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        'pokazuj tylko raz
        Me.Visible = False
        e.Cancel = True
    End Sub

    Private Sub dgvUbezpieczenia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvUbezpieczenia.Click
        WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' KeyUp fires after arrow or page keys have moved the current row, so the fields follow
    ''' keyboard navigation as well as clicks.
    ''' </summary>
    Private Sub dgvUbezpieczenia_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvUbezpieczenia.KeyUp
        WypelnijKontrolki(True)
    End Sub

    Public Sub Odswierz()
        ' Before Load has bound the grid there is no view to read, so nothing is refreshed.
        If dgvUbezpieczenia.DataSource Is Nothing Then Return
        dgvUbezpieczenia.Refresh()
        WypelnijKontrolki(True)
    End Sub

    Private Sub dgvUbezpieczenia_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvUbezpieczenia.CellPainting

        ' A negative row index means a header cell, which has no data row behind it.
        If (e.RowIndex < 0) Then Return
        Dim oDRVPrzedmiot As DataRowView

        ' The row is looked up by position in the grid's own view.
        If oDVUbezpieczenia.Count >= 1 Then
            ' Each cell in a row looks up the same view row, so the styling below applies to the
            ' whole row.
            oDRVPrzedmiot = oDVUbezpieczenia.Item(e.RowIndex)

            If oDRVPrzedmiot.Item("IT") = True Then
                e.CellStyle.ForeColor = Color.Blue
            End If

            If oDRVPrzedmiot.Item("Ubezpieczony") = True Then
                ' The font is rebuilt from the current font with only Italic, so any earlier style
                ' on it is not kept.
                e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Italic)
            End If

            ' A null or empty liquidation reason ends here and keeps the blue or italic styling
            ' set above.
            If IsDBNull(oDRVPrzedmiot.Item("PowodLikwidacji")) Then Return
            If oDRVPrzedmiot.Item("PowodLikwidacji") = "" Then
                Return
            End If

            ' A liquidated item gets a font with only Strikeout and red text. For example, a row
            ' with IT and Ubezpieczony both true and a non-empty reason ends up red and struck
            ' out, but no longer blue or italic.
            e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Strikeout)
            e.CellStyle.ForeColor = Color.Red
        End If

    End Sub ' dgvUbezpieczenia_CellPainting

    Private Sub tbxKwoty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxSumaUbezpieczenia.KeyPress, tbxWysokoscSkladki.KeyPress
        ' pocztkowo s to tylko cyfry
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then
            Return
        End If
        If e.KeyChar = "," Then
            Return
        End If
        ' Setting Handled drops the key before it reaches the box, so only digits, commas and
        ' control keys such as Backspace get through.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Both amounts are reformatted whenever either one validates, e.g. 1234,5 becomes 1 234,50
    ''' with the culture's group and decimal signs. An empty or unreadable field becomes 0,00.
    ''' </summary>
    Private Sub tbxKwoty_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxWysokoscSkladki.Validated, tbxSumaUbezpieczenia.Validated

        ' Until an item is shown the boxes are empty: there is nothing to check.
        If lblWartoscSzacunkowaOT.Text.Length = 0 Then Exit Sub
        ' Assigning the number 0 puts the text "0" in the box, which the next lines turn into
        ' 0,00.
        If Not IsNumeric(tbxSumaUbezpieczenia.Text) Then tbxSumaUbezpieczenia.Text = 0
        If Not IsNumeric(tbxWysokoscSkladki.Text) Then tbxWysokoscSkladki.Text = 0
        tbxSumaUbezpieczenia.Text = Format(CDec(tbxSumaUbezpieczenia.Text), "##,###,##0.00")
        tbxWysokoscSkladki.Text = Format(CDec(tbxWysokoscSkladki.Text), "##,###,##0.00")

    End Sub

    Private Sub btnWstawDataOd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWstawDataOd.Click, btnWstawDataDo.Click
        Dim mbxTemp As New MaskedTextBox
        Select Case CType(sender, Control).Name
            Case "btnWstawDataOd"
                ' The button name maps to its box: btnWstawDataOd loses btnWstaw and gains mbx,
                ' giving mbxDataOd inside gbxUbezpieczenia on tpgOpis. Controls returns Nothing
                ' when no child has that name, which leads to the message below.
                mbxTemp = CType(tbcUbezpieczenia.TabPages("tpgOpis").Controls("gbxUbezpieczenia").Controls("mbx" & CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
            Case "btnWstawDataDo"
                mbxTemp = CType(tbcUbezpieczenia.TabPages("tpgOpis").Controls("gbxUbezpieczenia").Controls("mbx" & CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
        End Select

        If mbxTemp Is Nothing Then
            MessageBox.Show("Nazwa kontrolki MTB nie jest zgodna z nazwą przycisku inicjonującego.")
        Else

            Dim frm As New frmDataWstawUsun
            ' The box's Tag supplies the description shown in the date dialog.
            frm.OpisKontrolki = mbxTemp.Tag.ToString
            If mbxTemp.Text.Length = 0 Then
                ' An empty box proposes today's date: the first ten characters of today's text,
                ' which leaves out the time part that ToString appends.
                frm.DataText = Now.Date.ToString.Substring(0, 10)
            Else
                frm.DataText = mbxTemp.Text
            End If

            ' Cancel leaves the box unchanged. Otherwise the chosen text is written and the box
            ' gets focus, so leaving it later runs the date check in mbxDataAll_Validating.
            If frm.ShowDialog = DialogResult.Cancel Then
            Else
                mbxTemp.Text = frm.DataText
                mbxTemp.Focus()
            End If
            ' ShowDialog does not dispose the form it shows, so it is disposed here once its
            ' result has been read.
            frm.Dispose()
        End If

    End Sub

    Private Sub mbxDataAll_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mbxDataNabycia.Validating, mbxDataOd.Validating, mbxDataDo.Validating
        ' An empty box is no bad date: there is nothing to check.
        If CType(sender, MaskedTextBox).MaskedTextProvider.AssignedEditPositionCount = 0 Then Exit Sub
        Dim mbxTemp As Control = CType(sender, Control)
        Try
            ' CDate throws when the text is not a date in the current culture; the parsed value
            ' itself is not used.
            Dim dTemp As Date = CDate(mbxTemp.Text)
        Catch ex As Exception
            ' The default button is Cancel, which keeps the typed text. e.Cancel is not set in
            ' either case, so focus may still leave the box.
            If MessageBox.Show("Nie poprawna data. Czy zmienić ją automatycznie na bieżącą.", _
                               "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                mbxTemp.Text = Now.ToShortDateString
            End If
        Finally
        End Try
    End Sub

    Private Sub btnWstawDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWstawDataNabycia.Click
        Dim mbxTemp As New MaskedTextBox
        Select Case CType(sender, Control).Name
            Case "btnWstawDataNabycia"
                ' Same name mapping as btnWstawDataOd_Click, but the box is searched in
                ' gbxSzczegolyNabycja on tpgNabycie, so btnWstawDataNabycia resolves to
                ' mbxDataNabycia.
                mbxTemp = CType(tbcUbezpieczenia.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls("mbx" & CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
        End Select

        If mbxTemp Is Nothing Then
            MessageBox.Show("Nazwa kontrolki MTB nie jest zgodna z nazwą przycisku inicjonującego.")
        Else

            Dim frm As New frmDataWstawUsun
            frm.OpisKontrolki = mbxTemp.Tag.ToString
            If mbxTemp.Text.Length = 0 Then
                frm.DataText = Now.Date.ToString.Substring(0, 10)
            Else
                frm.DataText = mbxTemp.Text
            End If

            If frm.ShowDialog = DialogResult.Cancel Then
            Else
                mbxTemp.Text = frm.DataText
                mbxTemp.Focus()
            End If
            frm.Dispose()
        End If


    End Sub

#End Region

#Region "Metody , obsługa kontrolki , funkcje globalne"
    Private Sub MontujPodpowiedziDlaTextBoxs()
    End Sub

    Private Sub AktywujKontrolki(ByVal Aktywne As Boolean)

        ' The grid is disabled while fields are editable, so the current row cannot move in the
        ' middle of an edit.
        dgvUbezpieczenia.Enabled = Not Aktywne

        Dim oControl As Control, tbx As TextBox, mbx As MaskedTextBox, btn As Button
        Dim txb As TextBox

        ' Opis
        For Each oControl In tbcUbezpieczenia.TabPages("tpgOpis").Controls("gbxUbezpieczenia").Controls
            ' Controls are picked by name prefix and then cast, so a control whose name starts
            ' with tbx, mbx or btn must really be of that type or the cast throws. Controls
            ' without these prefixes are left as they are.
            If oControl.Name Like "tbx*" Then
                tbx = CType(oControl, TextBox)
                tbx.ReadOnly = Not Aktywne
            End If

            If oControl.Name Like "mbx*" Then
                mbx = CType(oControl, MaskedTextBox)
                mbx.ReadOnly = Not Aktywne
            End If

            If oControl.Name Like "btn*" Then
                btn = CType(oControl, Button)
                btn.Enabled = Aktywne
            End If
        Next 'For Each oControl In ...

        ' Ubezpieczyciel
        For Each oControl In tbcUbezpieczenia.TabPages("tpgUbezpieczyciel").Controls
            If oControl.Name Like "tbx*" Then
                txb = CType(oControl, TextBox)
                txb.ReadOnly = Not Aktywne
            End If
        Next 'For Each oControl In ...

    End Sub 'AktywujKontrolki

    Private Sub WypelnijKontrolki(ByVal bWypelnij As Boolean)
        If bWypelnij Then
            ' This is the same currency manager the grid moves, so Current is the row selected in
            ' the grid. With an empty view the fields keep whatever they showed before.
            If Me.BindingContext(oDVUbezpieczenia).Count > 0 Then

                Dim oDRV As DataRowView = CType(Me.BindingContext(oDVUbezpieczenia).Current, DataRowView)

                ' Every column read with CStr must hold a value, since DBNull makes it throw;
                ' KSTOpis and the liquidation texts use ToString and may be null.
                ID_Przedmiotu = CInt(oDRV("ID"))
                chbIT.Checked = CBool(oDRV("IT"))
                cbxRodzajPrzedmiotu.Text = CStr(oDRV("RodzajPrzedmiotu"))
                tbxNrKSTiNT.Text = CStr(oDRV("NrKSTiNT"))
                tbxPozycja.Text = CStr(oDRV("Pozycja"))
                tbxNazwa.Text = CStr(oDRV("Nazwa"))
                ' ToString turns DBNull into an empty string, so this column and the liquidation
                ' columns below may be null without error.
                lblKSTOpis.Text = oDRV("KSTOpis").ToString
                tbxLokalizacja.Text = CStr(oDRV("Lokalizacja"))
                tbxAdres.Text = CStr(oDRV("Adres"))
                tbxJednostkaOrganizacyjna.Text = CStr(oDRV("JednostkaOrganizacyjna"))
                tbxNazwiskoImie.Text = CStr(oDRV("NazwiskoImie"))
                tbxStanowisko.Text = CStr(oDRV("Stanowisko"))

                tbxFormaNabycja.Text = CStr(oDRV("FormaNabycja"))
                mbxDataNabycia.Text = TekstDaty(oDRV("DataNabycja"))
                tbxNrFaktury.Text = CStr(oDRV("NrFaktury"))
                tbxParagraf.Text = CStr(oDRV("Paragraf"))
                tbxPozycjaKsiegowa.Text = CStr(oDRV("PozycjaKsiegowa"))

                mbxDataOdGwarancja.Text = TekstDaty(oDRV("DataOdGwarancja"))
                cbxOkresGwarancja.Text = CStr(oDRV("OkresGwarancja"))
                lblDataDoGwarancja.Text = TekstDaty(oDRV("DataDoGwarancja"))
                cbxRodzajGwarancja.Text = CStr(oDRV("RodzajGwarancja"))

                tbxNrOT.Text = CStr(oDRV("NrOT"))
                mbxDataOT.Text = TekstDaty(oDRV("DataOT"))
                tbxWartoscNabyciaOT.Text = CStr(oDRV("WartoscNabyciaOT"))
                tbxKosztyOT.Text = CStr(oDRV("KosztyOT"))
                lblWartoscSzacunkowaOT.Text = CStr(oDRV("WartoscSzacunkowaOT"))
                tbxOpisOT.Text = CStr(oDRV("OpisOT"))

                tbxPowodLikwidacji.Text = oDRV("PowodLikwidacji").ToString
                mbxDataLikwidacji.Text = TekstDaty(oDRV("DataLikwidacji"))
                tbxDowodLikwidacji.Text = oDRV("DowodLikwidacji").ToString
                tbxNrLikwidacji.Text = oDRV("NrLikwidacji").ToString
                tbxOpisLikwidacji.Text = oDRV("OpisLikwidacji").ToString

                ' The filter matches premium rows by the item's ID, for example "ID = 7" for item
                ' 7.
                Dim oDV As New DataView(dsEwiZas.Tables("dtSkladkiUbezpieczenia"), "ID = " & oDRV("ID").ToString, "ID", DataViewRowState.CurrentRows)

                If oDV.Count > 0 Then
                    Dim oDRVTemp As DataRowView
                    ' Every matching row overwrites the same fields, so when an item has several
                    ' premium rows the fields show the last one visited.
                    For Each oDRVTemp In oDV
                        tbxDokument.Text = CStr(oDRVTemp("Dokument"))
                        mbxDataOd.Text = TekstDaty(oDRVTemp("DataOd"))
                        mbxDataDo.Text = TekstDaty(oDRVTemp("DataDo"))
                        tbxSumaUbezpieczenia.Text = Format(oDRVTemp("SumaUbezpieczenia"), "##,###,##0.00")
                        tbxWysokoscSkladki.Text = Format(oDRVTemp("WysokoscSkladki"), "##,###,##0.00")
                        tbxZakres.Text = CStr(oDRVTemp("Zakres"))
                        tbxWarunki.Text = CStr(oDRVTemp("Warunki"))
                        tbxUbezpieczyciel.Text = CStr(oDRVTemp("Ubezpieczyciel"))
                        tbxKontakt.Text = CStr(oDRVTemp("Kontakt"))
                        tbxNotes.Text = CStr(oDRVTemp("Notes"))
                    Next 'For Each oDRVTemp In oDV
                Else
                    ' An item with no premium row shows empty fields and amounts of 0,00, which
                    ' the Validated handler accepts as they are.
                    tbxDokument.Text = ""
                    mbxDataOd.Text = ""
                    mbxDataDo.Text = ""
                    tbxSumaUbezpieczenia.Text = Format(0, "##,###,##0.00")
                    tbxWysokoscSkladki.Text = Format(0, "##,###,##0.00")
                    tbxZakres.Text = ""
                    tbxWarunki.Text = ""
                    tbxUbezpieczyciel.Text = ""
                    tbxKontakt.Text = ""
                    tbxNotes.Text = ""
                End If
            End If 'If Me.BindingContext(oDVUbezpieczenia).Count > 0 Then
        Else

            ' Without filling, only the premium fields are cleared and the amounts are left empty
            ' rather than 0,00.
            tbxDokument.Text = ""
            mbxDataOd.Text = ""
            mbxDataDo.Text = ""
            tbxSumaUbezpieczenia.Text = ""
            tbxWysokoscSkladki.Text = ""
            tbxZakres.Text = ""
            tbxWarunki.Text = ""
            tbxUbezpieczyciel.Text = ""
            tbxKontakt.Text = ""
            tbxNotes.Text = ""

        End If ' If bWypelnij Then
    End Sub ' WypelnijKontrolki

    Private Sub ButtonsFiveHorizontalUB_ChangeButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalUB.ChangeButtonsFiveHorizontal
        ' The fields are refilled before they are unlocked, so editing starts from the stored
        ' values of the current row.
        WypelnijKontrolki(True)
        AktywujKontrolki(True)
        tbxDokument.Focus()
    End Sub

    Private Sub ButtonsFiveHorizontalUB_CancelButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalUB.CancelButtonsFiveHorizontal
        ' Refilling after locking throws away anything typed and shows the stored values again.
        AktywujKontrolki(False)
        WypelnijKontrolki(True)
    End Sub

    Private Sub ButtonsFiveHorizontalUB_WriteButtonsFiveHorizontal(ByVal text As String) Handles ButtonsFiveHorizontalUB.WriteButtonsFiveHorizontal
        Dim oDRVTemp As DataRowView = CType(Me.BindingContext(oDVUbezpieczenia).Current, DataRowView)
        Dim oDV As New DataView(dsEwiZas.Tables("dtSkladkiUbezpieczenia"), "ID = " & oDRVTemp("ID").ToString, "ID", DataViewRowState.CurrentRows)

        ' Any existing premium rows for the item are deleted first, so after the write the item
        ' has exactly one current premium row. Deleted rows drop out of CurrentRows views.
        If oDV.Count > 0 Then
            Dim oDVD As DataView = New DataView(dsEwiZas.Tables("dtSkladkiUbezpieczenia"), "ID = " & oDRVTemp("ID").ToString, _
                           "ID", DataViewRowState.CurrentRows)
            Dim oDRVD As DataRowView
            For Each oDRVD In oDVD
                oDRVD.Delete()
            Next 'For Each oDRVD In oDVD
        End If

        Dim oDR As DataRow = dsEwiZas.Tables("dtSkladkiUbezpieczenia").NewRow
        oDR.BeginEdit()
        oDR("ID") = oDRVTemp("ID")
        oDR("Dokument") = tbxDokument.Text
        ' A date box with no typed positions stores DBNull; otherwise its text is stored and the
        ' table converts it to the column's type.
        oDR("DataOd") = IIf(mbxDataOd.MaskedTextProvider.AssignedEditPositionCount = 0, DBNull.Value, mbxDataOd.Text)
        oDR("DataDo") = IIf(mbxDataDo.MaskedTextProvider.AssignedEditPositionCount = 0, DBNull.Value, mbxDataDo.Text)
        ' The amount is stored as the formatted text, for example "1 234,50", and the table
        ' converts it to the column's type.
        oDR("SumaUbezpieczenia") = tbxSumaUbezpieczenia.Text
        oDR("WysokoscSkladki") = tbxWysokoscSkladki.Text
        oDR("Zakres") = tbxZakres.Text
        oDR("Warunki") = tbxWarunki.Text
        oDR("Ubezpieczyciel") = tbxUbezpieczyciel.Text
        oDR("Kontakt") = tbxKontakt.Text
        oDR("Notes") = tbxNotes.Text
        oDR.EndEdit()
        dsEwiZas.Tables("dtSkladkiUbezpieczenia").Rows.Add(oDR)
        If text = "AddWrite" Then
        ElseIf text = "ChangeWrite" Then
        End If

        ' Only the fields are locked here; they are not refilled, so they keep the values just
        ' written.
        AktywujKontrolki(False)

    End Sub

    Private Sub tsbSlRodzajPrzedmiotu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSlRodzajPrzedmiotu.Click
        Dim frm As New frmEditSlRodzajPrzedmiotu
        ' Show is modeless, so each click opens another editor while this form stays usable.
        frm.Show()
    End Sub

    Private Sub tsmiLokalizacje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLokalizacje.Click
        Dim frm As New frmEditSlJednoWartosciowe
        ' InitForm must name the dictionary table before Show. The same editor class serves each
        ' single-value dictionary that backs a field on this form.
        frm.InitForm("dtSlLokalizacja")
        frm.Show()
    End Sub

    Private Sub tsmiAdresy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdresy.Click
        Dim frm As New frmEditSlJednoWartosciowe
        frm.InitForm("dtSlAdres")
        frm.Show()
    End Sub

    Private Sub tsmiJednostkaOrganizacyjna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiJednostkaOrganizacyjna.Click
        Dim frm As New frmEditSlJednoWartosciowe
        frm.InitForm("dtSlJednostkaOrganizacyjna")
        frm.Show()
    End Sub

    Private Sub tsmiOsoby_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOsoby.Click
        Dim frm As New frmEditSlJednoWartosciowe
        frm.InitForm("dtSlNazwiskoImie")
        frm.Show()
    End Sub

    Private Sub tsmiStanowiska_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStanowiska.Click
        Dim frm As New frmEditSlJednoWartosciowe
        frm.InitForm("dtSlStanowisko")
        frm.Show()
    End Sub

    Private Sub tsmiFormaNabycja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFormaNabycja.Click
        Dim frm As New frmEditSlJednoWartosciowe
        frm.InitForm("dtSlFormaNabycja")
        frm.Show()
    End Sub
#End Region

End Class
