' Prints an OT fixed-asset acceptance document and manages the links between an inventory item and
' the items grouped under it. The print handler builds three copies of a fixed-width text form
' into one string and shows it in a print preview through the form-level PrintDocument1. The link
' methods edit the in-memory dtPrzedmiot table. A child row's IDChildren column holds its parent's
' ID, and 0 means no parent. The grid dgvKsiegaInwentarzowaChildren holds the pending list of
' children, with column 3 holding each child's ID. Grid edits reach the table only through
' UsunChildenPowiazania and WstawChildePowiazanie.
Imports System.Text
Imports System.Drawing.Printing

Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

#Region "Drukowanie"

    ''' <summary>
    ''' Builds the whole document as plain text in which every line is 102 characters: a bar, 100
    ''' inner characters and a bar. Field values are padded to fixed widths, and PadRight never
    ''' truncates, so a value longer than its width pushes that line's right border outward.
    ''' </summary>
    Private Sub btnDrukujOT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrukujOT.Click
        Dim PPD As PrintPreviewDialog

        Dim sbZawartoscKarty As StringBuilder = New StringBuilder("")

        ' Organisation name, post office and address come from the first row of dtUSParam, so that
        ' table needs at least one row; this line runs before the Try below.
        Dim rowDaneTelAdresOrganizacji As DataRow = dsSetup.Tables("dtUSParam").Rows(0)

        ' Three identical copies go into one string. Copy 1 is followed by a dotted cut line, copy
        ' 2 by one blank line, and copy 3 by nothing.
        For brk1 = 1 To 3

            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)

            ' The header row splits into a 30-character stamp box and a 70-character title box: 30
            ' + 49 characters of title + 21 spaces = 100.
            sbZawartoscKarty.Append("|" & Space(30) & "| OT -DOWÓD PRZYJĘCIA ŚRODKA TRWAŁEGO DO UŻYWANIA" & Space(21) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & Space(30) & "|" & Space(69) & "|" & Environment.NewLine)
            ' The layout widths add up to 70: 9 + 6 for the number + 7 + 48 for the date. An OT
            ' number longer than 6 characters widens the line.
            sbZawartoscKarty.Append("|" & Space(30) & "| Nr OT: " & tbxNrOT.Text.PadRight(6) & " Data: " & (mbxDataOT.Text & " r.").PadRight(48) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & Space(10) & "  pieczęć " & Space(10) & "|" & Space(69) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)

            sbZawartoscKarty.Append("| Nazwa środka trwałego: " & tbxNazwa.Text.PadRight(76) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            ' The first description line is cut to exactly 76 characters. For example, a
            ' 100-character description prints characters 0–75 here, and characters 76–99 padded
            ' to 76 on the next line.
            sbZawartoscKarty.Append("| Charakterystyka(opis): " & tbxOpisOT.Text.PadRight(76).Substring(0, 76) & "|" & Environment.NewLine)
            If tbxOpisOT.Text.Length > 76 Then
                ' PadRight(200) makes Substring(76, 76) safe for any text shorter than 152
                ' characters. Anything from character 152 onward is not printed.
                sbZawartoscKarty.Append("|                        " & tbxOpisOT.Text.PadRight(200).Substring(76, 76).PadRight(76) & "|" & Environment.NewLine)
            End If

            sbZawartoscKarty.Append("|" & "".PadRight(100, CType(" ", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| Dostawca (Wykonawca): ".PadRight(49) & "| Rozliczenie:" & Space(38) & "|" & Environment.NewLine)
            ' CType converts the text box to Decimal, so an empty or non-numeric value throws
            ' here, outside the Try. For example, 12345.5 is formatted as 12,345.50 using the
            ' current culture's separators, then right-aligned to 12 characters.
            sbZawartoscKarty.Append("| " & tbxNazwaSprzedawca.Text.PadRight(47) & "| Wartość nabycia lub wytworzenia: " & _
                                       Format(CType(tbxWartoscNabyciaOT.Text, Decimal), "#,###,##0.00").PadLeft(12) & " zł. |" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & tbxAdresSprzedawca.Text.PadRight(47) & "| Koszty.........................: " & _
                                       Format(CType(tbxKosztyOT.Text, Decimal), "#,###,##0.00").PadLeft(12) & " zł. |" & Environment.NewLine)
            ' The total printed is the value shown in lblWartoscSzacunkowaOT; it is not computed
            ' from the two amounts above.
            sbZawartoscKarty.Append("| " & (mbxKodPocztowySprzedawca.Text & " " & tbxPocztaSprzedawca.Text).PadRight(47) & "|                           Razem: ".PadRight(30) & _
                                       Format(CType(Me.lblWartoscSzacunkowaOT.Text, Decimal), "#,###,##0.00").PadLeft(12) & " zł. |" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| Nr dowodu nabycja: " & tbxNrFaktury.Text.PadRight(15) & "| Miejsce użytkowania: ".PadRight(65) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|      Data nabycja: " & (mbxDataNabycia.Text & " r.").PadRight(15) & "| " & rowDaneTelAdresOrganizacji("Nazwa").ToString.PadRight(63) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(34) & "| " & (rowDaneTelAdresOrganizacji("Poczta").ToString & ", " & rowDaneTelAdresOrganizacji("Adres").ToString).PadRight(63) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(35, CType("-", Char)) & "|             Lokalizacja: " & tbxLokalizacja.Text.PadRight(38) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "Podpisy zespołu przyjmującego:".PadRight(34) & "| Jednostka organizacyjna: " & tbxJednostkaOrganizacyjna.Text.PadRight(38) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(34) & "|    Osoba odpowiedzialna: " & tbxNazwiskoImie.Text.PadRight(38) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(34) & "| ".PadRight(65) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(34) & "| ".PadRight(65) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(34) & "| " & "Podpis osoby odpowiedzialnej ".PadLeft(63) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "U w a g i:".PadRight(74) & "| " & "Ilość załączników:".PadRight(23) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "".PadRight(74) & "| " & "".PadLeft(23) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & (Space(36) & "Polecenie księgowania").PadRight(100) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "Numer:".PadRight(34) & "| Data:".PadRight(25) & _
                                       ("| Stopa umorzenia: " & tbxStawkaRocznaAmortyzacji.Text & " %") _
                                       .PadRight(40) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            ' The right block forms a small Winien / Kwota / Ma table. Its header, divider and
            ' value rows must keep matching column widths.
            sbZawartoscKarty.Append("| " & ("Symbol układu klasyfikacyjnego: " & tbxNrKSTiNT.Text).PadRight(65) & "| Winien |     Kwota     | Ma     |" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & ("            Numer inwentarzowy: " & tbxPozycja.Text).PadRight(65) & "|--------|---------------|--------|" & Environment.NewLine)
            ' The same tbxParagraf value is printed in both the Winien and Ma columns, with the
            ' total amount between them.
            sbZawartoscKarty.Append("| " & "                                ".PadRight(65) & _
                                       "|" & Me.tbxParagraf.Text.PadLeft(7) & " |" & _
                                       Format(CType(Me.lblWartoscSzacunkowaOT.Text, Decimal), "###,###,##0.00").PadLeft(14) & " |" & _
                                       Me.tbxParagraf.Text.PadLeft(7) & " |" & Environment.NewLine)

            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("| " & "Stanowisko kosztów:".PadRight(30) & "Zaksięgowano dnia:                  Podpis:         ".PadLeft(69) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100) & "|" & Environment.NewLine)
            sbZawartoscKarty.Append("|" & "".PadRight(100, CType("-", Char)) & "|" & Environment.NewLine)


            If brk1 = 1 Then
                sbZawartoscKarty.Append(Environment.NewLine)
                sbZawartoscKarty.Append("".PadRight(102, CType(".", Char)) & Environment.NewLine)
                sbZawartoscKarty.Append(Environment.NewLine)
            End If
            If brk1 = 2 Then
                sbZawartoscKarty.Append(Environment.NewLine)
            End If

        Next


        PPD = New PrintPreviewDialog

        ' PrintPageSettings is a form-level object reused on every print. Margins are in
        ' hundredths of an inch.
        With PrintPageSettings
            .Margins.Right = 30
            .Margins.Left = 50
            .Margins.Top = 60
            .Margins.Bottom = 60
        End With

        Try

            ' The finished text is stored in form-level fields so it outlives this method while
            ' PrintDocument1 renders pages.
            StringToPrint = sbZawartoscKarty.ToString

            PrintDocument1.DefaultPageSettings = PrintPageSettings
            PrintDocument1.PrintController = New Printing.StandardPrintController ' without it Mono shows no page in a second preview

            ' Send the string contained in the string variable
            ' to the print document event handler.
            sDocToPrint = StringToPrint

            With PPD
                .Document = PrintDocument1
                .StartPosition = FormStartPosition.CenterScreen
                .WindowState = Windows.Forms.FormWindowState.Normal
                .TopMost = True
                .ClientSize = New System.Drawing.Size(800, 600)
                ' The preview opens at 75% zoom on the first page. ShowDialog blocks until it
                ' closes, and the dialog is disposed immediately afterwards.
                .PrintPreviewControl.Zoom = 0.75
                .PrintPreviewControl.StartPage = 0
                .ShowDialog()
                .Dispose()
            End With

        Catch ex As Exception
            ' Only exceptions raised from here on are shown to the user; errors while building the
            ' text above are not caught by this Try.
            MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try

    End Sub
#End Region

#Region "MikroKsiegaInwentarzowa - Children"
    ''' <summary>
    ''' Takes the current item from the BindingContext of dtPrzedmiot's DefaultView and opens the
    ''' picker for it. A positive IDChildren on the closed picker means an item was chosen. Only the
    ''' grid changes here, and nothing stops the same child from being added twice.
    ''' </summary>
    Private Sub btnWstawChildenDGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWstawChildenDGV.Click

        Dim frm As New frmMikroKsiegaInwentarzowa
        Dim drv As DataRowView

        drv = CType(Me.BindingContext(dsEwiZas.Tables("dtPrzedmiot").DefaultView).Current, DataRowView)

        frm.ID_Przedmiotu = CType(drv.Item("ID"), Integer)

        frm.ShowDialog()

        If frm.IDChildren > 0 Then
            Dim iRow As Integer = Me.dgvKsiegaInwentarzowaChildren.Rows.Add

            ' The column order 0 Nazwa, 1 NrKSTiNT, 2 Pozycja, 3 ID must match
            ' WyswietlChildePowiazanie. The other methods read the child ID from column 3.
            Me.dgvKsiegaInwentarzowaChildren.Rows(iRow).Cells(0).Value = frm.DataRowViewMikroKsiegaInwentarzowa.Item("Nazwa").ToString
            Me.dgvKsiegaInwentarzowaChildren.Rows(iRow).Cells(1).Value = frm.DataRowViewMikroKsiegaInwentarzowa.Item("NrKSTiNT").ToString
            Me.dgvKsiegaInwentarzowaChildren.Rows(iRow).Cells(2).Value = frm.DataRowViewMikroKsiegaInwentarzowa.Item("Pozycja").ToString
            Me.dgvKsiegaInwentarzowaChildren.Rows(iRow).Cells(3).Value = frm.DataRowViewMikroKsiegaInwentarzowa.Item("ID").ToString
        End If
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' Removes selected rows from the grid only. The child's IDChildren in the table keeps its old
    ''' value until UsunChildenPowiazania runs for the parent.
    ''' </summary>
    Private Sub btnUsunChildenDGV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsunChildenDGV.Click

        For Each row As DataGridViewRow In Me.dgvKsiegaInwentarzowaChildren.SelectedRows

            Me.dgvKsiegaInwentarzowaChildren.Rows.Remove(row)

        Next

    End Sub

    ''' <summary>
    ''' Every current row whose IDChildren equals the given parent ID is reset to 0, the value
    ''' WyswietlParentPowiazanie treats as having no parent. Running this before
    ''' WstawChildePowiazanie makes the table match the grid exactly, including removed rows.
    ''' </summary>
    Private Sub UsunChildenPowiazania(ByVal ID As Integer)
        ' dvPrzedmiot z Children o ID = @ID ustawuimy wartosc na 0 - zerujemy powiazanie
        Dim dv As New DataView(dsEwiZas.Tables("dtPrzedmiot"), "IDChildren = " & ID.ToString, "ID", DataViewRowState.CurrentRows)
        Dim drv As DataRowView

        If dv.Count > 0 Then
            For Each drv In dv
                drv.BeginEdit()
                drv.Item("IDChildren") = 0
                drv.EndEdit()
            Next
        End If
    End Sub

    ''' <summary>
    ''' For each grid row, finds the table row whose ID equals column 3 and sets its IDChildren to
    ''' the parent ID. A grid row whose ID no longer exists in the table is skipped. This only adds
    ''' or overwrites links and never clears them.
    ''' </summary>
    Private Sub WstawChildePowiazanie(ByVal ID As Integer)
        'wstaw ID do deta
        If Me.dgvKsiegaInwentarzowaChildren.Rows.Count > 0 Then
            For i As Integer = 0 To Me.dgvKsiegaInwentarzowaChildren.Rows.Count - 1
                ' Column 3 holds a string when filled by the picker and the raw ID when filled by
                ' WyswietlChildePowiazanie. Both turn into the same number in the filter text.
                Dim dv As New DataView(dsEwiZas.Tables("dtPrzedmiot"), "ID = " + Me.dgvKsiegaInwentarzowaChildren.Rows(i).Cells(3).Value.ToString, _
                                       "ID", DataViewRowState.CurrentRows)
                Dim drv As DataRowView

                If dv.Count > 0 Then
                    For Each drv In dv
                        drv.BeginEdit()
                        drv.Item("IDChildren") = ID
                        drv.EndEdit()
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the table by listing the rows whose IDChildren points at this parent,
    ''' sorted by ID. For ID of 0 or less the grid is not cleared and keeps its previous contents.
    ''' </summary>
    Private Sub WyswietlChildePowiazanie(ByVal ID As Integer)
        'ID - ID przedmiotu parenta
        'np.: Walizka ma 3 koliki
        'przygotuj Su do wyswietlenia childow
        If ID > 0 Then
            Dim dv As New DataView(dsEwiZas.Tables("dtPrzedmiot"), "IDChildren = " + ID.ToString, "ID", DataViewRowState.CurrentRows)
            Dim drv As DataRowView

            Dim iRowIndex As Integer

            Me.dgvKsiegaInwentarzowaChildren.Rows.Clear()

            If dv.Count > 0 Then
                For Each drv In dv
                    iRowIndex = Me.dgvKsiegaInwentarzowaChildren.Rows.Add
                    Me.dgvKsiegaInwentarzowaChildren.Rows(iRowIndex).Cells(0).Value = drv.Item("Nazwa").ToString
                    Me.dgvKsiegaInwentarzowaChildren.Rows(iRowIndex).Cells(1).Value = drv.Item("NrKSTiNT").ToString
                    Me.dgvKsiegaInwentarzowaChildren.Rows(iRowIndex).Cells(2).Value = drv.Item("Pozycja").ToString
                    Me.dgvKsiegaInwentarzowaChildren.Rows(iRowIndex).Cells(3).Value = drv.Item("ID")
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The argument is the current item's IDChildren value, so it is looked up as an ID to find the
    ''' parent. The label's Tag keeps the parent ID, or 0 when there is none, for the link click.
    ''' </summary>
    Private Sub WyswietlParentPowiazanie(ByVal IDChildren As Integer)
        'Dane Parenta - do ktorego nalezy ten Child - jesli istnieje
        If IDChildren > 0 Then
            Dim dv As New DataView(dsEwiZas.Tables("dtPrzedmiot"), "ID = " + IDChildren.ToString, "ID", DataViewRowState.CurrentRows)
            Dim drv As DataRowView

            If dv.Count > 0 Then
                For Each drv In dv
                    ' If several rows match, the last one written wins.
                    Me.llbNazwaParent.Text = drv.Item("Nazwa").ToString + ", " + drv.Item("NrKSTiNT").ToString + " poz. " + drv.Item("Pozycja").ToString
                    Me.llbNazwaParent.Tag = IDChildren
                Next
            Else
                Me.llbNazwaParent.Text = "Brak"
                Me.llbNazwaParent.Tag = 0
            End If
        Else
            Me.llbNazwaParent.Text = "Brak"
            Me.llbNazwaParent.Tag = 0
        End If
    End Sub

    Private Sub llbNazwaParent_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llbNazwaParent.LinkClicked
        ' Tag is an Object, so this comparison relies on late-bound conversion. A Tag of 0 means
        ' no parent and nothing is searched.
        If Me.llbNazwaParent.Tag = 0 Then Exit Sub

        SzukajPrzedmiot(CType(Me.llbNazwaParent.Tag, Integer))
    End Sub

    Private Sub dgvKsiegaInwentarzowaChildren_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvKsiegaInwentarzowaChildren.CellClick
        ' Only clicks in the name column of data rows navigate. RowIndex is -1 for the header, and
        ' column 3 supplies the child ID to search for.
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            SzukajPrzedmiot(CType(Me.dgvKsiegaInwentarzowaChildren.Rows(e.RowIndex).Cells(3).Value, Integer))
        End If
    End Sub
#End Region

End Class
