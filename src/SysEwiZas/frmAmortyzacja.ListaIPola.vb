' Lists items from the shared dtPrzedmiot table in a grid through oDVAmortyzacja.
' WypelnijKontrolki keeps the detail controls in step with the chosen row and is called after
' load, each click, each key release and each Odswierz. Closing only hides the form, so the same
' instance and its state live on between showings. Key filters let the amount boxes and the first
' three columns of the increase grid take only digits, control keys and commas. Validated then
' normalises and formats the four amount boxes, while the purchase date is checked on leaving and
' can be set through a date dialog.
Partial Public Class frmAmortyzacja
    Inherits System.Windows.Forms.Form

    Private Sub frmAmortyzacja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Ustawienie właściwości
        dgvAmortyzacja.AutoGenerateColumns = False 'by datagridview był zdefionowany przez projektanta
        ' The view filters rows by FiltrDgvAmortyzacja, sorts them by Nazwa and shows only current
        ' rows. CellPainting indexes this same view by grid row, so the grid must stay bound to it
        ' for colours to match rows.
        oDVAmortyzacja = New DataView(dsEwiZas.Tables("dtPrzedmiot"), FiltrDgvAmortyzacja, "Nazwa", DataViewRowState.CurrentRows)
        dgvAmortyzacja.DataSource = oDVAmortyzacja
        ' Both detail grids also keep only their designer-defined columns.
        dgvAmortyzacjaOdpisy.AutoGenerateColumns = False
        dgvAmortyzacjaPodwyzszenie.AutoGenerateColumns = False

        ' Wrapping together with AllCells sizing lets a row grow tall enough to show long text in
        ' full.
        dgvAmortyzacja.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvAmortyzacja.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        ' The combo lists the dictionary table's default view and shows its RodzajPrzedmiotu
        ' column.
        cbxRodzajPrzedmiotu.DataSource = dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").DefaultView
        cbxRodzajPrzedmiotu.DisplayMember = "RodzajPrzedmiotu"
        cbxRodzajAmortyzacji.Text = "LINIOWA"
        AktywujKontrolki(False)
        WypelnijKontrolki(True)
        ' The status strip shows the filter text as it was when the form loaded.
        tssAktywnyFiltr.Text = "Filtr: " & FiltrDgvAmortyzacja

        ButtonsFiveHorizontalAM.initAddDelActive(False)


    End Sub
    ''' <summary>
    ''' Cancelling the close and hiding the form keeps it alive for Odswierz and for showing it
    ''' again.
    ''' </summary>
    Private Sub frmAmortyzacja_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Me.Visible = False
        e.Cancel = True
    End Sub
    Private Sub dgvAmortyzacja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAmortyzacja.Click
        WypelnijKontrolki(True)
    End Sub

    Private Sub dgvAmortyzacja_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvAmortyzacja.KeyUp
        WypelnijKontrolki(True)
    End Sub
    Public Sub Odswierz()
        ' Before Load has bound the grid there is nothing to refresh, so calls made that early do
        ' nothing.
        If dgvAmortyzacja.DataSource Is Nothing Then Exit Sub
        dgvAmortyzacja.Refresh()
        WypelnijKontrolki(True)
    End Sub

    ''' <summary>
    ''' Header cells have RowIndex -1 and keep the default style. Colouring reads the row at
    ''' e.RowIndex from the grid's own view, oDVAmortyzacja.
    ''' </summary>
    Private Sub dgvAmortyzacja_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvAmortyzacja.CellPainting
        'Kolorowanie komórek datagridview
        If e.RowIndex >= 0 Then
            ' An empty view has no row to read, so painting keeps the default style.
            If oDVAmortyzacja.Count >= 1 Then
                Dim drvPrzedmiot As DataRowView = oDVAmortyzacja(e.RowIndex)
                If drvPrzedmiot.Item("IT") = True Then
                    e.CellStyle.ForeColor = Color.Blue
                End If

                If drvPrzedmiot.Item("Ubezpieczony") = True Then
                    e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Italic)
                End If

                ' A null reason ends the method with the IT and insured styling kept, and an empty
                ' reason changes nothing. Any other text strikes the row out in red, which
                ' overrides blue. The new Font carries only Strikeout, so italic is lost: an
                ' insured item with a reason shows struck out but not italic.
                If IsDBNull(drvPrzedmiot.Item("PowodLikwidacji")) Then
                    Exit Sub
                ElseIf drvPrzedmiot.Item("PowodLikwidacji") = "" Then
                Else
                    e.CellStyle.Font = New Font(e.CellStyle.Font, FontStyle.Strikeout)
                    e.CellStyle.ForeColor = Color.Red
                End If
            End If
        End If
    End Sub

    Private Sub dgvAmortyzacjaPodwyzszenie_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvAmortyzacjaPodwyzszenie.EditingControlShowing
        ' Only the first three columns of the increase grid get the number key filter; the others
        ' edit freely.
        If Me.dgvAmortyzacjaPodwyzszenie.CurrentCell.ColumnIndex = 0 Or
           Me.dgvAmortyzacjaPodwyzszenie.CurrentCell.ColumnIndex = 1 Or
           Me.dgvAmortyzacjaPodwyzszenie.CurrentCell.ColumnIndex = 2 Then
            Dim nTB As TextBox = CType(e.Control, TextBox)
            ' The grid reuses its editing box, so the handler is removed before it is added again.
            RemoveHandler nTB.KeyPress, AddressOf tbxLiczby_KeyPress
            AddHandler nTB.KeyPress, AddressOf tbxLiczby_KeyPress
        Else
        End If
    End Sub
    ''' <summary>
    ''' Allows digits, control keys such as Backspace, and the comma as decimal separator. Handled
    ''' swallows every other key before it reaches the box.
    ''' </summary>
    Private Sub tbxLiczby_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Char.IsDigit(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Then
        ElseIf e.KeyChar = "," Then
        Else
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same key rule as tbxLiczby_KeyPress, for the four amount boxes on the form.
    ''' </summary>
    Private Sub tbxKwoty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxWartoscSzacunkowaOT.KeyPress, _
                                                                                                                    tbxWartoscKoncaAmortyzacji.KeyPress, _
                                                                                                                    tbxStawkaRocznaAmortyzacji.KeyPress, _
                                                                                                                    tbxPodwyzszenieStawkiAmortyzacji.KeyPress
        If Char.IsDigit(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Then
        ElseIf e.KeyChar = "," Then
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Formatownie_kontrola_Amortyzacji_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxWartoscSzacunkowaOT.Validated, _
                                                                                                                      tbxWartoscKoncaAmortyzacji.Validated, _
                                                                                                                      tbxStawkaRocznaAmortyzacji.Validated, _
                                                                                                                      tbxPodwyzszenieStawkiAmortyzacji.Validated
        ' Until an item is shown the boxes are empty: there is nothing to check.
        If lblWartoscSzacunkowaOT.Text.Length = 0 Then Exit Sub
        ' Text that is not a number, as in an emptied box, counts as 0. The annual rate is capped at
        ' 100 percent, and a rate increase that is negative or not a number is replaced by 1.
        If Not IsNumeric(tbxWartoscKoncaAmortyzacji.Text) Then tbxWartoscKoncaAmortyzacji.Text = 0
        If Not IsNumeric(tbxStawkaRocznaAmortyzacji.Text) Then tbxStawkaRocznaAmortyzacji.Text = 0
        ' For example, 150 typed as the annual rate becomes 100.
        If CDec(tbxStawkaRocznaAmortyzacji.Text) > 100 Then tbxStawkaRocznaAmortyzacji.Text = 100
        If Not IsNumeric(tbxPodwyzszenieStawkiAmortyzacji.Text) OrElse CDec(tbxPodwyzszenieStawkiAmortyzacji.Text) < 0 Then tbxPodwyzszenieStawkiAmortyzacji.Text = 1


        ' Each box gets group separators and exactly two decimals. For example, 1234,5 becomes 1
        ' 234,50 under a culture that uses a space and a comma.
        tbxWartoscSzacunkowaOT.Text = Format(CDec(tbxWartoscSzacunkowaOT.Text), "##,###,##0.00")
        tbxWartoscKoncaAmortyzacji.Text = Format(CDec(tbxWartoscKoncaAmortyzacji.Text), "##,###,##0.00")
        tbxStawkaRocznaAmortyzacji.Text = Format(CDec(tbxStawkaRocznaAmortyzacji.Text), "##,###,##0.00")
        tbxPodwyzszenieStawkiAmortyzacji.Text = Format(CDec(tbxPodwyzszenieStawkiAmortyzacji.Text), "##,###,##0.00")
    End Sub

    ''' <summary>
    ''' Despite its name, the handler is wired only to the purchase date box.
    ''' </summary>
    Private Sub mbxDataAll_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles mbxDataNabycia.Validating
        ' An empty box is no bad date: there is nothing to check.
        If CType(sender, MaskedTextBox).MaskedTextProvider.AssignedEditPositionCount = 0 Then Exit Sub
        Dim ctrl As Control = CType(sender, Control)
        Try
            ' The conversion follows the current culture. On failure the user may accept today's
            ' short date, and Cancel leaves the bad text in place because e.Cancel is never set.
            Dim dateIn As DateTime = CDate(ctrl.Text)
        Catch ex As Exception
            If MessageBox.Show("Nie poprawna data. Czy zmienić ją automatycznie na bieżącą.", "Komunikat", MessageBoxButtons.OKCancel, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.OK Then
                ctrl.Text = Now.ToShortDateString
            End If
        Finally

        End Try
    End Sub

    Private Sub btnWstawDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawDataNabycia.Click

        Dim mbx As New MaskedTextBox
        Dim wkt As frmDataWstawUsun
        Select Case CType(sender, Control).Name
            Case "btnWstawDataNabycia"
                ' The box is found by name: btnWstawDataNabycia becomes mbxDataNabycia inside
                ' gbxSzczegolyNabycja on tpgNabycie. A missing box at that last step yields
                ' Nothing, which the next check reports.
                mbx = CType(Me.tbcAmortyzacja.TabPages("tpgNabycie").Controls("gbxSzczegolyNabycja").Controls("mbx" & CType(sender, Control).Name.Replace("btnWstaw", "")), MaskedTextBox)
        End Select
        If mbx Is Nothing Then
            MessageBox.Show("Nazwa kontrolki MTB nie jest zgodna z nazwą przycisku inicjonującego.")
            Exit Sub
        End If
        wkt = New frmDataWstawUsun
        ' The box's Tag supplies the description shown in the dialog, so that Tag must be set.
        wkt.OpisKontrolki = mbx.Tag.ToString
        If mbx.Text.Length = 0 Then
            ' An empty box starts the dialog at today, taking the first 10 characters of the
            ' culture's date-time text as the date part.
            wkt.DataText = Now.Date.ToString.Substring(0, 10)
        Else
            wkt.DataText = mbx.Text
        End If
        ' Cancel leaves the box unchanged. OK writes the chosen date back and focuses the box, so
        ' leaving it later runs the date check.
        If wkt.ShowDialog = Windows.Forms.DialogResult.Cancel Then
        Else
            mbx.Text = wkt.DataText
            mbx.Focus()
        End If
        ' Forms shown with ShowDialog are not disposed on close, so this releases the dialog.
        wkt.Dispose()
    End Sub

    Private Sub MontujPodpowiedziDlaTextBoxs()

    End Sub

    Private Sub cbxRodzajAmortyzacji_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxRodzajAmortyzacji.SelectedIndexChanged
        ' Only the degressive method unlocks the rate increase box. Validated still turns a
        ' negative or non-numeric increase into 1.
        If cbxRodzajAmortyzacji.Text = "DEGRESYWNA" Then
            tbxPodwyzszenieStawkiAmortyzacji.ReadOnly = False
        Else
            tbxPodwyzszenieStawkiAmortyzacji.ReadOnly = True
        End If
    End Sub

End Class
