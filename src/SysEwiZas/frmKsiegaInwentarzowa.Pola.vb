' Handles field entry on the inventory book form. Amount fields are reformatted and the
' acquisition value is checked against the asset value. Date boxes are checked, and a warranty end
' date is computed from a start date and a period. The item number and position pair is checked
' for duplicates through Przedmiot, and an OT number can be generated. Text boxes get autocomplete
' lists, and a date dialog can fill any of the four date boxes. Editing is switched on or off per
' tab, and some Validated handlers move focus to the next tab so entry runs from tab to tab.
Imports System.Data.SqlClient
Imports System.ComponentModel

Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by both amount fields. Costs that are no number (empty, or a lone comma) are set to
    ''' 0.00 first so the CDec on the costs field below never fails. Such an acquisition value
    ''' becomes 0.00 and skips the comparison with lblWartosc.
    ''' </summary>
    Private Sub tbxWartoscNabycia_Koszty_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxWartoscNabyciaOT.Validated, tbxKosztyOT.Validated
        ' Until an item is shown or added the boxes are empty: there is nothing to check.
        If lblWartosc.Text.Length = 0 Then Exit Sub
        If Not IsNumeric(tbxKosztyOT.Text) Then tbxKosztyOT.Text = Format(0, "##,###,##0.00")
        If Not IsNumeric(tbxWartoscNabyciaOT.Text) Then
            tbxWartoscNabyciaOT.Text = Format(0, "##,###,##0.00")
        Else
            ' CDec reads the text in the current culture and Format writes it back with group
            ' separators and two decimals, so a typed "1234,5" becomes the formatted amount. The
            ' formatted text still parses with CDec later.
            tbxWartoscNabyciaOT.Text = Format(CDec(tbxWartoscNabyciaOT.Text), "##,###,##0.00")
            tbxKosztyOT.Text = Format(CDec(tbxKosztyOT.Text), "##,###,##0.00")
            ' The estimated value is the sum of both fields. For example, 1,000.00 acquisition and
            ' 50.00 costs give 1,050.00. It is recomputed only when the acquisition value is a
            ' number.
            lblWartoscSzacunkowaOT.Text = Format(CDec(tbxWartoscNabyciaOT.Text) + CDec(tbxKosztyOT.Text), "##,###,##0.00")
            ' lblWartosc must hold a number here. It is not empty, because of the first check.
            If CDec(tbxWartoscNabyciaOT.Text) <> CDec(lblWartosc.Text) Then
                If System.Windows.Forms.MessageBox.Show _
                    ("Wartośc nabycia nie jest równa wartosci środka. Czy chcesz naprawić błąd?", "Komunikat", MessageBoxButtons.OKCancel, _
                     MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.OK Then
                    ' On OK the asset value takes the acquisition value, so the two agree. With the
                    ' example above and a quantity of 4, lblWartosc becomes 1,000.00 and the unit
                    ' price 250.00.
                    lblWartosc.Text = tbxWartoscNabyciaOT.Text
                    ' Relies on tbxIlosc holding a nonzero number. The unit price is kept
                    ' consistent with the new asset value.
                    tbxCenaJednostkowa.Text = Format(CDec(lblWartosc.Text) / CDec(tbxIlosc.Text), "##,###,##0.00")
                End If

            End If

        End If


    End Sub
    ''' <summary>
    ''' The caret goes to the end of the name so typing appends to it rather than replacing a
    ''' selection.
    ''' </summary>
    Private Sub tbxNazwa_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNazwa.GotFocus
        tbxNazwa.SelectionStart = tbxNazwa.Text.Length
    End Sub
    ''' <summary>
    ''' Shared by the four date boxes. e.Cancel is never set, so focus always leaves the box. If the
    ''' user declines the fix, the bad text stays in the box.
    ''' </summary>
    Private Sub mbxDataAll_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles mbxDataNabycia.Validating, mbxDataOT.Validating, mbxDataOdGwarancja.Validating, mbxDataLikwidacji.Validating
        ' An empty box is no bad date: there is nothing to check.
        If CType(sender, MaskedTextBox).MaskedTextProvider.AssignedEditPositionCount = 0 Then Exit Sub
        ' The cast to Control is enough to read and write Text.
        Dim mbx As Control = CType(sender, Control)
        Try
            ' CDate is used only as a test. It parses with the current culture, and an exception
            ' means the text is no valid date.
            Dim d As Date = CDate(mbx.Text)
        Catch ex As Exception
            If System.Windows.Forms.MessageBox.Show _
                ("Nie poprawna data. Czy zmienić ją automatycznie na bieżącą.", "Komunikat", MessageBoxButtons.OKCancel, _
                 MessageBoxIcon.Error, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.OK Then
                ' The replacement is today's date in short form, with no time part.
                mbx.Text = Now.ToShortDateString
            End If
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' Runs when either the start date or the period changes, so changing one of them updates the
    ''' end date.
    ''' </summary>
    Private Sub mbxDataOdGwarancja_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mbxDataOdGwarancja.Validated, cbxOkresGwarancja.Validated
        ' Only a full 10-character valid date and a numeric period are used, so a partly typed
        ' mask, a bad date kept or an empty period leaves the end date unchanged; with no start
        ' there is no end.
        If mbxDataOdGwarancja.MaskedTextProvider.AssignedEditPositionCount = 0 Then lblDataDoGwarancja.Text = ""
        If mbxDataOdGwarancja.Text.Length = 10 AndAlso IsDate(mbxDataOdGwarancja.Text) AndAlso IsNumeric(cbxOkresGwarancja.Text) Then
            ' The warranty period is in months.
            ' AddMonths clamps to the month's last day, so the 31st plus one month can give the
            ' 30th.
            lblDataDoGwarancja.Text = CDate(mbxDataOdGwarancja.Text).AddMonths(CInt(cbxOkresGwarancja.Text)).ToShortDateString
            ' After an end date is set, focus moves to tab index 3 and the seller name. This is
            ' one step of the tab-by-tab walk that other Validated handlers also take.
            tbcKsiegaInwentarzowa.SelectedIndex = 3
            tbxNazwaSprzedawca.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Blocks leaving the position box while its number and position pair clashes, unless the user
    ''' takes a generated position.
    ''' </summary>
    Private Sub tbxPozycja_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxPozycja.Validating
        Dim Prd As New Przedmiot
        ' Stays -1 in Add mode or when the view has no rows. Otherwise it becomes the ID of the
        ' current row, and that ID is passed along with the number and position.
        Dim wID As Integer = -1
        ' While browsing or changing, the item shown is the current row and is not a clash.
        If ButtonsFiveHorizontalKI.MyDialog <> "Add" And Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Count > 0 Then wID = CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView).Item("ID")
        If Prd.IsNrKSTiNT(tbxNrKSTiNT.Text, tbxPozycja.Text, wID) Then
            If System.Windows.Forms.MessageBox.Show _
          ("Numer " & tbxNrKSTiNT.Text & " poz. " & tbxPozycja.Text & " już istnieje w spisie. " & Environment.NewLine & _
            "Czy wygenerować nową pozycję?", "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.OK Then
                ' The position is replaced by the value MaxPozKSTiNT returns for this number.
                ' Validation then ends without checking the new value again.
                tbxPozycja.Text = Prd.MaxPozKSTiNT(tbxNrKSTiNT.Text).ToString
            Else
                ' Cancelling keeps focus in the position box until the user changes the value.
                e.Cancel = True
            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' Overwrites whatever OT number was typed with the value MaxNrOT returns.
    ''' </summary>
    Private Sub btnKreatorNumeruOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKreatorNumeruOT.Click
        Dim Prd As New Przedmiot
        tbxNrOT.Text = CStr(Prd.MaxNrOT())
    End Sub
    Private Sub tbxNrOT_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxNrOT.KeyPress
        ' Digits pass, and so do control characters such as Backspace, so the box can still be
        ' edited. Text pasted in does not pass through KeyPress.
        If (Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar)) Then
            Exit Sub
        Else
            e.Handled = True ' jeżeli inny niż cyfra, to odrzucamy.    
        End If
    End Sub
    ''' <summary>
    ''' Eight text boxes each get SuggestAppend with a custom list. Each list comes from a
    ''' SlJednoWartosciowe built on the named table. To add another field, repeat one three-line
    ''' block with its own table name.
    ''' </summary>
    Private Sub MontujPodpowiedziDlaTextBoxs()
        Dim SlPdp As SlJednoWartosciowe
        tbxNazwa.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxNazwa.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlNazwa")
        tbxNazwa.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxLokalizacja.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxLokalizacja.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlLokalizacja")
        tbxLokalizacja.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxAdres.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxAdres.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlAdres")
        tbxAdres.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxJednostkaOrganizacyjna.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxJednostkaOrganizacyjna.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlJednostkaOrganizacyjna")
        tbxJednostkaOrganizacyjna.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxNazwiskoImie.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxNazwiskoImie.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlNazwiskoImie")
        tbxNazwiskoImie.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxStanowisko.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxStanowisko.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlStanowisko")
        tbxStanowisko.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxFormaNabycja.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxFormaNabycja.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlFormaNabycja")
        tbxFormaNabycja.AutoCompleteCustomSource = SlPdp.ListaWartosci

        tbxPowodLikwidacji.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        tbxPowodLikwidacji.AutoCompleteSource = AutoCompleteSource.CustomSource
        SlPdp = New SlJednoWartosciowe("dtSlPowodLikwidacji")
        tbxPowodLikwidacji.AutoCompleteCustomSource = SlPdp.ListaWartosci

    End Sub

    ''' <summary>
    ''' After the product number, focus moves to tab index 1 and the location.
    ''' </summary>
    Private Sub tbxNrProduktu_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxNrProduktu.Validated
        tbcKsiegaInwentarzowa.SelectedIndex = 1
        tbxLokalizacja.Focus()
    End Sub

    ''' <summary>
    ''' After the position field, focus moves to tab index 2 and the form of acquisition.
    ''' </summary>
    Private Sub tbxStanowisko_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxStanowisko.Validated
        tbcKsiegaInwentarzowa.SelectedIndex = 2
        tbxFormaNabycja.Focus()
    End Sub


    ''' <summary>
    ''' After the producer remarks, focus moves to tab index 4 and the reason for disposal.
    ''' </summary>
    Private Sub tbxUwagiProducent_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbxUwagiProducent.Validated
        tbcKsiegaInwentarzowa.SelectedIndex = 4
        tbxPowodLikwidacji.Focus()
    End Sub

    ''' <summary>
    ''' Each button finds its masked box by name. "btnWstaw" is swapped for the "mbx" prefix, so
    ''' btnWstawDataOT finds mbxDataOT. The lookup runs inside that button's tab page and group box.
    ''' </summary>
    Private Sub btnWstawDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawDataNabycia.Click, btnWstawDataOT.Click, btnWstawDataOdGwarancja.Click, _
btnWstawDataLikwidacji.Click
        Dim mbx As MaskedTextBox = New MaskedTextBox()
        Dim DWU As frmDataWstawUsun
        Select Case CType(sender, Control).Name
            Case "btnWstawDataLikwidacji"
                mbx = CType(Me.tbcKsiegaInwentarzowa.TabPages("tpgZbycie").Controls("gbxLikwidacja").Controls("mbx" + CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
            Case "btnWstawDataNabycia"
                mbx = CType(Me.tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls("mbx" + CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
            Case "btnWstawDataOT"
                mbx = CType(Me.tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxOT").Controls("mbx" + CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
            Case "btnWstawDataOdGwarancja"
                mbx = CType(Me.tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxGwarancja").Controls("mbx" + CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
        End Select
        ' Controls(name) gives Nothing when no child has that name, so a renamed box shows this
        ' message instead of failing later.
        If mbx Is Nothing Then
            MessageBox.Show("Nazwa kontrolki MTB nie jest zgodna z nazwą przycisku inicjonującego.")
        Else
            DWU = New frmDataWstawUsun()
            ' The box's Tag text is passed to the dialog as its description, so each date box
            ' needs a Tag.
            DWU.OpisKontrolki = mbx.Tag.ToString
            If mbx.Text.Length = 0 Then
                ' An empty box starts the dialog at today. The first 10 characters are the date
                ' part when the short date is 10 characters long, the same length the warranty
                ' handler expects.
                DWU.DataText = (Now.Date).ToString.Substring(0, 10)
            Else
                DWU.DataText = mbx.Text
            End If
            ' Cancel leaves the box untouched. Otherwise the chosen date is written and focus goes
            ' to the box, so leaving it later runs the date validation.
            If DWU.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                mbx.Text = DWU.DataText
                mbx.Focus()
            End If

            ' A form shown with ShowDialog is not disposed when closed, so it is disposed here.
            DWU.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Aktywne True switches the form into editing. The grid is disabled then, so the current row
    ''' cannot change mid-edit. Each group applies rules by name prefix: tbx and mbx become
    ''' writable, btn become visible, chb toggle on click, and cbx are enabled. Only the direct
    ''' children of the listed pages and group boxes are reached.
    ''' </summary>
    Private Sub AktywujKontrolki(ByVal Aktywne As Boolean)
        Dim ctr As Control
        Dim ctrTtx As TextBox
        Dim ctrBtn As Button
        Dim ctrChb As CheckBox
        Dim ctrCbx As ComboBox

        dgvKsiegaInwentarzowa.Enabled = Not Aktywne

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgOpis").Controls
            If ctr.Name Like "tbx*" Then
                ctrTtx = CType(ctr, TextBox)
                ctrTtx.ReadOnly = Not Aktywne
                ' The name box is multiline only while read-only, and single-line during editing.
                If ctrTtx.Name = "tbxNazwa" Then ctrTtx.Multiline = Not Aktywne
            End If
            If ctr.Name Like "btn*" Then
                ctrBtn = CType(ctr, Button)
                ctrBtn.Visible = Aktywne
            End If
            If ctr.Name Like "chb*" Then
                ctrChb = CType(ctr, CheckBox)
                ' With AutoCheck off the check box still shows its value, but clicks do not toggle
                ' it.
                ctrChb.AutoCheck = Aktywne
            End If
            If ctr.Name Like "cbx*" Then
                ctrCbx = CType(ctr, ComboBox)
                ctrCbx.Enabled = Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgLokalizacja").Controls("gbxLokalizacja").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgLokalizacja").Controls("gbxPrzypisanyDo").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "btn*" Then
                Dim c As Button = CType(ctr, Button)
                c.Visible = Aktywne
            End If
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxOT").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "btn*" Then
                ' btnDrukujOT is skipped, so it stays as it is in both modes while the other OT
                ' buttons follow Aktywne.
                If ctr.Name = "btnDrukujOT" Then
                Else
                    Dim c As Button = CType(ctr, Button)
                    c.Visible = Aktywne
                End If
            End If
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        ' In the warranty group only the date boxes and buttons follow the mode.
        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgNabycie").Controls("gbxGwarancja").Controls
            If ctr.Name Like "btn*" Then
                Dim c As Button = CType(ctr, Button)
                c.Visible = Aktywne
            End If
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgKontakt").Controls("gbxSprzedawca").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgKontakt").Controls("gbxProducent").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
        Next

        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgPowiazanie").Controls("gbxJestSkladnikiem").Controls
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "btn*" Then
                Dim c As Button = CType(ctr, Button)
                c.Visible = Aktywne
            End If
        Next
        ' In this group only buttons follow the mode.
        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgPowiazanie").Controls("gbxSkladaSie").Controls
            If ctr.Name Like "btn*" Then
                Dim c As Button = CType(ctr, Button)
                c.Visible = Aktywne
            End If
        Next

        ' Dates, text and buttons for disposal follow the mode like those on the acquisition tab.
        For Each ctr In tbcKsiegaInwentarzowa.TabPages("tpgZbycie").Controls("gbxLikwidacja").Controls
            If ctr.Name Like "mbx*" Then
                Dim c As MaskedTextBox = CType(ctr, MaskedTextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "tbx*" Then
                Dim c As TextBox = CType(ctr, TextBox)
                c.ReadOnly = Not Aktywne
            End If
            If ctr.Name Like "btn*" Then
                Dim c As Button = CType(ctr, Button)
                c.Visible = Aktywne
            End If
        Next


    End Sub

End Class
