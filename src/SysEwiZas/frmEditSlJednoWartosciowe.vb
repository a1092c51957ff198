''' <summary>
''' Lets the user edit one single-value dictionary table held in dsEwiZas and carries renamed
''' entries into the inventory table dtPrzedmiot. The caller must call InitForm with the table name
''' before the form loads, and Load then binds the grid to that table. While a cell is edited, typed
''' text is forced to upper case, and CellBeginEdit records the cell's text in sWartoscOld.
''' CellEndEdit compares that recorded text with the new text. When both are non-empty and differ,
''' and the user confirms, the dtPrzedmiot rows whose matching column holds the old text are given
''' the new text.
''' </summary>
Public Class frmEditSlJednoWartosciowe
    ''' <summary>
    ''' Name of the dictionary table in dsEwiZas. It stays empty until InitForm sets it, and the
    ''' empty value is what Load checks for.
    ''' </summary>
    Private sTablica As String = ""
    ''' <summary>
    ''' Cell text captured when editing starts. CellEndEdit compares against it and uses it to find
    ''' the inventory rows to rename.
    ''' </summary>
    Private sWartoscOld As String

    Private Sub frmEditSlJednoWartosciowe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a prior InitForm call the name is still empty, so the form only shows the error
        ' and the grid is left unbound.
        If sTablica = "" Then
            MessageBox.Show("Nie zdefinowano słownika jednowartosciowego", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The view that WidokSlownika builds from the grid and the named table becomes the grid's
        ' data source.
        dgvSlownikiJednowartosciowe.DataSource = WidokSlownika(dgvSlownikiJednowartosciowe, dsEwiZas.Tables(sTablica))
    End Sub

    ''' <summary>
    ''' Must be called before the form is shown, because Load reads sTablica only once.
    ''' </summary>
    Public Sub InitForm(ByVal NazwaSlownika As String)
        sTablica = NazwaSlownika
    End Sub

    Private Sub dgvSlownikiJednowartosciowe_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSlownikiJednowartosciowe.EditingControlShowing
        ' Only text-box editors are switched to upper case, so typed dictionary entries are stored
        ' in capitals; other editor types are left unchanged.
        If TypeOf (e.Control) Is TextBox Then
            CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper
        End If
    End Sub

    Private Sub dgvSlownikiJednowartosciowe_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvSlownikiJednowartosciowe.CellBeginEdit
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' Captured before the edit so that CellEndEdit still has the text that the inventory rows
        ' carry.
        sWartoscOld = dgv.Item(e.ColumnIndex, e.RowIndex).Value.ToString
    End Sub

    Private Sub dgvSlownikiJednowartosciowe_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSlownikiJednowartosciowe.CellEndEdit
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim sWartoscNew As String = dgv.Item(e.ColumnIndex, e.RowIndex).Value.ToString
        Dim dvTemp As DataView
        Dim drvTemp As DataRowView
        ' An emptied cell, a new value or an unchanged value asks nothing and changes no inventory
        ' record.
        If sWartoscNew.Length <= 0 Or sWartoscOld.Length <= 0 Then
            Exit Sub
        ElseIf sWartoscOld = sWartoscNew Then
            Exit Sub
        End If

        ' On Cancel nothing in dtPrzedmiot changes and sWartoscOld keeps the old text, while the
        ' grid cell keeps the new one.
        If MessageBox.Show("Czy zaktualizować bazę? Stary wpis: " + sWartoscOld + " nowy: " + sWartoscNew, "Komunikat", MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            ' Each dictionary table maps to the dtPrzedmiot column named after it without the dtSl
            ' prefix, for example dtSlAdres to Adres. Any other table name updates no rows.
            Select Case sTablica
                Case "dtSlLokalizacja"
                    ' Single quotes are doubled so the old text forms a valid RowFilter literal:
                    ' O'NEIL becomes Lokalizacja = 'O''NEIL'. Only current rows are matched, so
                    ' deleted rows are left out.
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "Lokalizacja = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        ' The count is taken before any row changes, so the message reports how
                        ' many rows matched the old text.
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            ' BeginEdit and EndEdit wrap each assignment so that the change is
                            ' committed to the underlying DataRow at once.
                            drvTemp.BeginEdit()
                            drvTemp.Item("Lokalizacja") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlAdres"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "Adres = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("Adres") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlJednostkaOrganizacyjna"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "JednostkaOrganizacyjna = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("JednostkaOrganizacyjna") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlNazwiskoImie"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "NazwiskoImie = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("NazwiskoImie") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlStanowisko"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "Stanowisko = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("Stanowisko") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlFormaNabycja"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "FormaNabycja = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("FormaNabycja") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlNazwa"
                    ' This applies the same pattern to the Nazwa column, which is also the sort
                    ' key of every view built in this handler.
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "Nazwa = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("Nazwa") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
                Case "dtSlPowodLikwidacji"
                    dvTemp = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "PowodLikwidacji = '" + Replace(sWartoscOld, "'", "''") + "'", "Nazwa", DataViewRowState.CurrentRows)
                    If dvTemp.Count > 0 Then
                        MessageBox.Show("Poprawiono " + dvTemp.Count.ToString + " wierszy w Księdze Inwentarzowej", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        For Each drvTemp In dvTemp
                            drvTemp.BeginEdit()
                            drvTemp.Item("PowodLikwidacji") = sWartoscNew
                            drvTemp.EndEdit()
                        Next
                    End If
            End Select
            ' Keeps sWartoscOld equal to the committed value, so a further end-edit on this cell
            ' without a new begin-edit compares against the new text.
            sWartoscOld = sWartoscNew
        End If
    End Sub
End Class
