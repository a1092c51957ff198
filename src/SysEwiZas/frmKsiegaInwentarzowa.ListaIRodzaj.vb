' Drives the inventory-book form, whose main grid is bound to the dtPrzedmiot default view sorted
' by Nazwa. The selected row fills the detail controls whenever the grid is clicked, a key is
' released in it or Odswierz runs. An item kind can be chosen by typing with autocomplete, by
' validation, by toggling chbSrodekTrwaly or by adding one in a dialog, and every path ends in
' UstawKontrolkiPowiazaneZRodzajemPrzedmiotu. The ControlKeycbxRodzajPrzedmiotu flag, shared by
' three handlers, stops autocompletion while code sets the text or the user deletes. Numeric boxes
' are filtered by key and normalised on validation.
Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns come from the designer, so automatic generation is turned off before binding. The
    ''' sort is set on the view rather than the grid, which keeps grid row indexes equal to view
    ''' indexes, as the cell painter requires. Controls start disabled and are then filled from the
    ''' current row.
    ''' </summary>
    Private Sub frmKsiegaInwentarzowa_Load(ByVal sender As System.Object, _
           ByVal e As System.EventArgs) Handles MyBase.Load
        dgvKsiegaInwentarzowa.AutoGenerateColumns = False
        dgvKsiegaInwentarzowaChildren.AutoGenerateColumns = False
        dgvKsiegaInwentarzowaHistoria.AutoGenerateColumns = False
        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "Nazwa"
        Me.dgvKsiegaInwentarzowa.DataSource = dsEwiZas.Tables("dtPrzedmiot").DefaultView
        Me.dgvKsiegaInwentarzowa.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Me.dgvKsiegaInwentarzowa.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        Me.dgvKsiegaInwentarzowaChildren.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        Me.dgvKsiegaInwentarzowaChildren.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        Me.cbxRodzajPrzedmiotu.DataSource = dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").DefaultView
        Me.cbxRodzajPrzedmiotu.DisplayMember = "RodzajPrzedmiotu"

        AktywujKontrolki(False)
        WypelnijKontrolki(True)

        Me.tssAktywnyFiltr.Text = "Filtr: " + FiltrDgvKsiegaInwentarzowa

    End Sub

    ''' <summary>
    ''' The close is cancelled and the form only hidden, so the same instance keeps its bindings and
    ''' state and can be shown again.
    ''' </summary>
    Private Sub frmKsiegaInwentarzowa_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Visible = False
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' A click and a released key such as an arrow can both move the current row, so each refills
    ''' the detail controls from it.
    ''' </summary>
    Private Sub dgvKsiegaInwentarzowa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvKsiegaInwentarzowa.Click
        WypelnijKontrolki(True)
    End Sub

    Private Sub dgvKsiegaInwentarzowa_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvKsiegaInwentarzowa.KeyUp
        WypelnijKontrolki(True)
    End Sub
    ''' <summary>
    ''' Does nothing until Load has bound the grid; otherwise it repaints the grid and refills the
    ''' details.
    ''' </summary>
    Public Sub Odswierz()
        If dgvKsiegaInwentarzowa.DataSource Is Nothing Then Exit Sub
        Me.dgvKsiegaInwentarzowa.Refresh()
        WypelnijKontrolki(True)
    End Sub
    ''' <summary>
    ''' Header cells (row index -1) are skipped. Each New Font replaces the whole style. For
    ''' example, an insured IT item with a liquidation reason is drawn red and struck out, neither
    ''' blue nor italic.
    ''' </summary>
    Private Sub dgvKsiegaInwentarzowa_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvKsiegaInwentarzowa.CellPainting
        Dim DRView As DataRowView
        If e.RowIndex < 0 Then
        Else
            If dsEwiZas.Tables("dtPrzedmiot").DefaultView.Count >= 1 Then
                DRView = dsEwiZas.Tables("dtPrzedmiot").DefaultView(e.RowIndex)
                If DRView("IT") = True Then e.CellStyle.ForeColor = Color.Blue
                If DRView("Ubezpieczony") = True Then e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Italic)
                ' Only a non-empty liquidation reason marks the row; DBNull and an empty string
                ' both leave it as it is.
                If IsDBNull(DRView("PowodLikwidacji")) Then
                    ' Nie pokazujemy w tabeli, co ma wartosc null
                ElseIf DRView("PowodLikwidacji") = "" Then
                Else
                    e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Strikeout) : e.CellStyle.ForeColor = Color.Red
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the first column of data rows is drawn underlined in blue.
    ''' </summary>
    Private Sub dgvKsiegaInwentarzowaChildren_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvKsiegaInwentarzowaChildren.CellPainting
        If e.RowIndex < 0 Then
        Else
            If e.ColumnIndex = 0 Then e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Underline) : e.CellStyle.ForeColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' The dialog is modal; after OK, a non-empty sMemo is applied as the kind. ShowDialog does not
    ''' dispose the form, so it is disposed here on every outcome.
    ''' </summary>
    Private Sub BtnDodajRodzajPrzedmiotu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDodajRodzajPrzedmiotu.Click
        Dim frmSlRodzajPrzedmiotu As New frmSlRodzajPrzedmiotu
        frmSlRodzajPrzedmiotu.InitForm("")
        frmSlRodzajPrzedmiotu.StartPosition = FormStartPosition.CenterScreen
        If frmSlRodzajPrzedmiotu.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If (sMemo.Length > 0) Then
                UstawKontrolkiPowiazaneZRodzajemPrzedmiotu(sMemo)
            Else
            End If
        End If
        frmSlRodzajPrzedmiotu.Dispose()

    End Sub

    ''' <summary>
    ''' Runs both on toggling the checkbox and on validating the combo box, so switching between KST
    ''' and KSNT data reapplies the current kind. Text of one character or none is ignored.
    ''' </summary>
    Private Sub chbSrodekTrwaly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbSrodekTrwaly.CheckedChanged, cbxRodzajPrzedmiotu.Validated
        If Me.cbxRodzajPrzedmiotu.Text.Length > 1 Then UstawKontrolkiPowiazaneZRodzajemPrzedmiotu(cbxRodzajPrzedmiotu.Text)
    End Sub

    Private Sub cbxRodzajPrzedmiotu_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbxRodzajPrzedmiotu.KeyPress
        Dim cb As ComboBox

        cb = DirectCast(sender, ComboBox)
        ' Escape clears the choice. Escape and other control keys such as Backspace set the flag
        ' so that TextChanged does not autocomplete, which lets the user delete characters. The
        ' flag is set before the clearing, whose TextChanged would otherwise pick the first kind.
        If Asc(e.KeyChar) = Keys.Escape Then
            ControlKeycbxRodzajPrzedmiotu = True
            cb.SelectedIndex = -1
            cb.Text = ""
        ElseIf Char.IsControl(e.KeyChar) Then
            ControlKeycbxRodzajPrzedmiotu = True
        Else
            ControlKeycbxRodzajPrzedmiotu = False
        End If
    End Sub


    ''' <summary>
    ''' Loads the kind through SlRodzajuPrzedmiotu.Show and copies its name, number, paragraph, rate
    ''' and unit into the form; the item name is always overwritten with the kind.
    ''' </summary>
    Private Sub UstawKontrolkiPowiazaneZRodzajemPrzedmiotu(ByVal sRodzajPrzedmiotu As String)
        Dim SlRodzajuPrzedmiotu As New SlRodzajuPrzedmiotu
        SlRodzajuPrzedmiotu.Show(sRodzajPrzedmiotu)
        ' Raising the flag makes TextChanged skip autocompletion instead of calling this method
        ' again. Afterwards it is lowered whatever it was before.
        ControlKeycbxRodzajPrzedmiotu = True
        Me.cbxRodzajPrzedmiotu.Text = SlRodzajuPrzedmiotu.RodzajPrzedmiotu
        ControlKeycbxRodzajPrzedmiotu = False
        Me.tbxNazwa.Text = Me.cbxRodzajPrzedmiotu.Text
        ' Checked takes the KST number, paragraph, description and rate from the kind. Unchecked
        ' takes the KSNT number and paragraph, clears the description and fixes the rate at 100
        ' with two decimals.
        If Me.chbSrodekTrwaly.Checked = True Then
            Me.tbxNrKSTiNT.Text = SlRodzajuPrzedmiotu.NrKST
            Me.tbxParagraf.Text = SlRodzajuPrzedmiotu.ParagrafKST
            ' NrKST is set from the box before ShowNrKSTOpis, whose result is then read from
            ' NrKSTOpis.
            SlRodzajuPrzedmiotu.NrKST = Me.tbxNrKSTiNT.Text
            SlRodzajuPrzedmiotu.ShowNrKSTOpis()
            Me.lblKSTOpis.Text = SlRodzajuPrzedmiotu.NrKSTOpis
            Me.tbxStawkaRocznaAmortyzacji.Text = SlRodzajuPrzedmiotu.StawkaRocznaAmortyzacji
        Else
            Me.tbxNrKSTiNT.Text = SlRodzajuPrzedmiotu.NrKSNT
            Me.tbxParagraf.Text = SlRodzajuPrzedmiotu.ParagrafKSNT
            Me.lblKSTOpis.Text = ""
            Me.tbxStawkaRocznaAmortyzacji.Text = 100.ToString("##0.00")
        End If
        Me.tbxJm.Text = SlRodzajuPrzedmiotu.Jm


    End Sub


    Private Sub cbxRodzajPrzedmiotu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxRodzajPrzedmiotu.TextChanged
        Dim cb As ComboBox
        cb = DirectCast(sender, ComboBox)

        ' Autocompletes only after printable keys, never while the flag is raised.
        If Not ControlKeycbxRodzajPrzedmiotu Then

            Dim intFoundItem As Integer
            Dim sEntry As String
            sEntry = cb.Text
            ' FindString returns the first item beginning with the text, ignoring case. For
            ' example, typed CH with an item CHAIR selects it, leaves the caret after CH and
            ' highlights AIR, so the next key replaces the suggestion.
            intFoundItem = cb.FindString(sEntry)
            If intFoundItem <> -1 Then
                cb.SelectedIndex = intFoundItem
                cb.SelectionStart = sEntry.Length
                cb.SelectionLength = cb.Text.Length - cb.SelectionStart
                Call UstawKontrolkiPowiazaneZRodzajemPrzedmiotu(cb.Text.ToUpper)
            Else
                ' Text matching no item offers to add a new kind. Declining drops the last
                ' character, so CHX becomes CH, which raises TextChanged again and autocompletes
                ' the shorter text.
                If MessageBox.Show(cb.Text.ToUpper() + " nie poprawny wpis lub brak takiego [Rodzaj przedmotu]." + Environment.NewLine + "Czy chcesz dodać nowy?", "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                    BtnDodajRodzajPrzedmiotu_Click(Nothing, Nothing)
                Else
                    cb.Text = cb.Text.Substring(0, cb.Text.Length - 1)
                End If

            End If
        End If


    End Sub


    ''' <summary>
    ''' Accepts digits, control keys such as Backspace, and one comma; setting Handled swallows any
    ''' other key, such as a second comma after 12,5. Pasted text does not pass through KeyPress.
    ''' </summary>
    Private Sub tbxIlosc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxIlosc.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then Exit Sub
        If e.KeyChar = "," And tbxIlosc.Text.IndexOf(",") = -1 Then Exit Sub
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Applies the quantity filter to the cost, acquisition value, price and rate boxes, checking
    ''' the text of whichever box raised the event.
    ''' </summary>
    Private Sub tbxCena_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxKosztyOT.KeyPress, tbxWartoscNabyciaOT.KeyPress, tbxCenaJednostkowa.KeyPress, tbxStawkaRocznaAmortyzacji.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then Exit Sub
        If e.KeyChar = "," And DirectCast(sender, TextBox).Text.IndexOf(",") = -1 Then Exit Sub
        e.Handled = True
    End Sub
    Private Sub tbxStawkaRocznaAmortyzacji_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxStawkaRocznaAmortyzacji.Validated
        ' Until an item is shown or added the boxes are empty: there is nothing to check.
        If lblWartosc.Text.Length = 0 Then Exit Sub
        ' The rate is capped at 100 and shown with two decimals. For example, 150 becomes 100,00
        ' and 12,5 becomes 12,50. A rate that is no number (empty, or a lone comma) becomes 0,00.
        If Not IsNumeric(tbxStawkaRocznaAmortyzacji.Text) Then tbxStawkaRocznaAmortyzacji.Text = 0
        If CDec(tbxStawkaRocznaAmortyzacji.Text) > 100 Then
            tbxStawkaRocznaAmortyzacji.Text = 100
        End If
        tbxStawkaRocznaAmortyzacji.Text = CDec(Me.tbxStawkaRocznaAmortyzacji.Text).ToString("##0.00")
    End Sub

    Private Sub tbxIlosc_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxIlosc.Validated
        ' Until an item is shown or added the boxes are empty: there is nothing to check.
        If lblWartosc.Text.Length = 0 Then Exit Sub
        ' A quantity that is no number (empty, or a lone comma), zero or less becomes 1. It is
        ' shown with one decimal, so 3 becomes 3,0.
        If Not IsNumeric(tbxIlosc.Text) OrElse CDec(tbxIlosc.Text) <= 0 Then tbxIlosc.Text = 1
        ' Thousands are grouped with the current culture's separator, so 1234,5 is shown with a
        ' separator after the 1.
        tbxIlosc.Text = CDec(Me.tbxIlosc.Text).ToString("##,###,##0.0")
    End Sub

    Private Sub tbxCena_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxCenaJednostkowa.Validated
        ' A price that is no number (empty, or a lone comma) becomes 0,00, and the item value is
        ' not recalculated.
        If Not IsNumeric(tbxCenaJednostkowa.Text) Then
            tbxCenaJednostkowa.Text = CDec(0).ToString("##,###,##0.00")
            Exit Sub
        End If
        tbxCenaJednostkowa.Text = CDec(Me.tbxCenaJednostkowa.Text).ToString("##,###,##0.00")
        ' Price times quantity gives the item value, e.g. 12,50 × 3,0 = 37,50. The quantity,
        ' acquisition value and cost boxes must already hold numbers, as CDec throws on other
        ' text.
        Me.lblWartosc.Text = (CDec(Me.tbxCenaJednostkowa.Text) * CDec(Me.tbxIlosc.Text)).ToString("##,###,##0.00")
        ' A zero acquisition value takes the item value, and the estimated value becomes value
        ' plus costs: 37,50 with costs of 2,50 gives 40.
        If CDec(Me.tbxWartoscNabyciaOT.Text) = 0 Then
            Me.tbxWartoscNabyciaOT.Text = Me.lblWartosc.Text
            Me.lblWartoscSzacunkowaOT.Text = CDec(Me.lblWartosc.Text) + CDec(Me.tbxKosztyOT.Text)
        ElseIf CDec(Me.tbxWartoscNabyciaOT.Text) <> CDec(Me.lblWartosc.Text) Then
            ' A different non-zero acquisition value is overwritten, and the estimate recomputed,
            ' only if the user confirms.
            If MessageBox.Show("Wartośc nabycia nie jest równa wartosci środka. Czy chcesz naprawić błąd?", "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.OK Then
                Me.tbxWartoscNabyciaOT.Text = Me.lblWartosc.Text
                Me.lblWartoscSzacunkowaOT.Text = (CDec(Me.tbxWartoscNabyciaOT.Text) + CDec(Me.tbxKosztyOT.Text)).ToString("##,###,##0.00")
            End If
        End If

    End Sub

End Class
