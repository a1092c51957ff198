' Keeps the inventory register form's data view and history in step with user actions. When an
' item is saved, it logs each changed field as a row in the in-memory dtHistoria table. It opens
' dictionary editors and builds RowFilter and Sort strings for the dtPrzedmiot DefaultView from
' check boxes, a search dialog and a filter dialog. It pages a text document onto the printer. The
' handlers share the dsEwiZas dataset, the base filter in FiltrDgvKsiegaInwentarzowa, the
' DefaultView position seen through BindingContext, and the StringToPrint and sDocToPrint print
' text.
Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compares five fields of the row as it was (Status, Adres, Lokalizacja,
    ''' JednostkaOrganizacyjna, NazwiskoImie) with the Przedmiot object. It adds one history row per
    ''' field that differs, so an edit that changes only Adres and Lokalizacja yields exactly two
    ''' rows. It then copies four text boxes into the object and reloads the history display.
    ''' </summary>
    Private Sub ZapiszZmiany(ByVal oDRVBylo As DataRowView, _
                             ByVal oPrzedmiot As Przedmiot)

        If oDRVBylo.Item("Status") <> oPrzedmiot.Status Then
            Dim oDataRow As DataRow = dsEwiZas.Tables("dtHistoria").NewRow
            oDataRow.BeginEdit()
            oDataRow.Item("ID") = oDRVBylo.Item("ID")
            oDataRow.Item("Opis") = "Status"
            oDataRow.Item("Bylo") = oDRVBylo.Item("Status")
            oDataRow.Item("NowyWpis") = oPrzedmiot.Status
            ' Records the actor as the Windows user name and machine name joined by " / ", so the
            ' same person on two computers gives two distinct values.
            oDataRow.Item("Kto") = SystemInformation.UserName & " / " & SystemInformation.ComputerName
            ' Today() carries the date only, with no time of day, so several edits on one day
            ' share the same Data value.
            oDataRow.Item("Data") = Today()
            oDataRow.EndEdit()
            ' The row is only added to the in-memory table with state Added; nothing in this
            ' method writes it to a database.
            dsEwiZas.Tables("dtHistoria").Rows.Add(oDataRow)
        End If

        If oDRVBylo.Item("Adres") <> oPrzedmiot.Adres Then
            Dim oDataRow As DataRow = dsEwiZas.Tables("dtHistoria").NewRow
            oDataRow.BeginEdit()
            oDataRow.Item("ID") = oDRVBylo.Item("ID")
            oDataRow.Item("Opis") = "Adres"
            oDataRow.Item("Bylo") = oDRVBylo.Item("Adres")
            oDataRow.Item("NowyWpis") = oPrzedmiot.Adres
            oDataRow.Item("Kto") = SystemInformation.UserName & " / " & SystemInformation.ComputerName
            oDataRow.Item("Data") = Today()
            oDataRow.EndEdit()
            dsEwiZas.Tables("dtHistoria").Rows.Add(oDataRow)
        End If

        If oDRVBylo.Item("Lokalizacja") <> oPrzedmiot.Lokalizacja Then
            Dim oDataRow As DataRow = dsEwiZas.Tables("dtHistoria").NewRow
            oDataRow.BeginEdit()
            oDataRow.Item("ID") = oDRVBylo.Item("ID")
            oDataRow.Item("Opis") = "Lokalizacja"
            oDataRow.Item("Bylo") = oDRVBylo.Item("Lokalizacja")
            oDataRow.Item("NowyWpis") = oPrzedmiot.Lokalizacja
            oDataRow.Item("Kto") = SystemInformation.UserName & " / " & SystemInformation.ComputerName
            oDataRow.Item("Data") = Today()
            oDataRow.EndEdit()
            dsEwiZas.Tables("dtHistoria").Rows.Add(oDataRow)
        End If

        If oDRVBylo.Item("JednostkaOrganizacyjna") <> oPrzedmiot.JednostkaOrganizacyjna Then
            Dim oDataRow As DataRow = dsEwiZas.Tables("dtHistoria").NewRow
            oDataRow.BeginEdit()
            oDataRow.Item("ID") = oDRVBylo.Item("ID")
            oDataRow.Item("Opis") = "Jednostka organizacyjna"
            oDataRow.Item("Bylo") = oDRVBylo.Item("JednostkaOrganizacyjna")
            oDataRow.Item("NowyWpis") = oPrzedmiot.JednostkaOrganizacyjna
            oDataRow.Item("Kto") = SystemInformation.UserName & " / " & SystemInformation.ComputerName
            oDataRow.Item("Data") = Today()
            oDataRow.EndEdit()
            dsEwiZas.Tables("dtHistoria").Rows.Add(oDataRow)
        End If

        If oDRVBylo.Item("NazwiskoImie") <> oPrzedmiot.NazwiskoImie Then
            Dim oDataRow As DataRow = dsEwiZas.Tables("dtHistoria").NewRow
            oDataRow.BeginEdit()
            oDataRow.Item("ID") = oDRVBylo.Item("ID")
            ' The history label is "Użytkownik" even though the compared column is NazwiskoImie,
            ' so history readers see the user-facing name.
            oDataRow.Item("Opis") = "Użytkownik"
            oDataRow.Item("Bylo") = oDRVBylo.Item("NazwiskoImie")
            oDataRow.Item("NowyWpis") = oPrzedmiot.NazwiskoImie
            oDataRow.Item("Kto") = SystemInformation.UserName & " / " & SystemInformation.ComputerName
            oDataRow.Item("Data") = Today()
            oDataRow.EndEdit()
            dsEwiZas.Tables("dtHistoria").Rows.Add(oDataRow)
        End If

        ' Runs after all comparisons, so the history rows above reflect the object's values before
        ' these assignments. Status is not taken from a text box here and keeps whatever value the
        ' object already had.
        oPrzedmiot.Lokalizacja = tbxLokalizacja.Text
        oPrzedmiot.Adres = tbxAdres.Text
        oPrzedmiot.JednostkaOrganizacyjna = tbxJednostkaOrganizacyjna.Text
        oPrzedmiot.NazwiskoImie = tbxNazwiskoImie.Text

        ' Reloads the history view for this item's ID so the rows just added become visible.
        WypelnijHistoria(CInt(oDRVBylo.Item("ID")))

    End Sub

    ''' <summary>
    ''' Each dictionary editor is opened modeless with Show, so the register form stays usable while
    ''' it is open.
    ''' </summary>
    Private Sub tsbSlRodzajPrzedmiotu_Click(sender As Object, e As EventArgs) Handles tsbSlRodzajPrzedmiotu.Click
        Dim oEdit As New frmEditSlRodzajPrzedmiotu
        oEdit.Show()

    End Sub

    Private Sub KlasyfikacjaŚrodkówTrwałychToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KlasyfikacjaŚrodkówTrwałychToolStripMenuItem.Click
        Dim oEdit As New frmEditSlKST
        oEdit.Show()

    End Sub

    Private Sub tsbSlKontakty_Click(sender As Object, e As EventArgs) Handles tsbSlKontakty.Click
        Dim oEdit As New frmEditSlKontakty
        oEdit.Show()

    End Sub

    ''' <summary>
    ''' One generic editor serves all single-value dictionaries. The table name passed to InitForm
    ''' before Show selects which dictionary table it edits.
    ''' </summary>
    Private Sub tsmiNazwa_Click(sender As Object, e As EventArgs) Handles tsmiNazwa.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlNazwa")
        oEdit.Show()

    End Sub

    Private Sub tsmiLokalizacje_Click(sender As Object, e As EventArgs) Handles tsmiLokalizacje.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlLokalizacja")
        oEdit.Show()

    End Sub

    Private Sub tsmiAdresy_Click(sender As Object, e As EventArgs) Handles tsmiAdresy.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlAdres")
        oEdit.Show()

    End Sub

    Private Sub tsmiJednostkaOrganizacyjna_Click(sender As Object, e As EventArgs) Handles tsmiJednostkaOrganizacyjna.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlJednostkaOrganizacyjna")
        oEdit.Show()

    End Sub

    Private Sub tsmiOsoby_Click(sender As Object, e As EventArgs) Handles tsmiOsoby.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlNazwiskoImie")
        oEdit.Show()

    End Sub

    Private Sub tsmiStanowiska_Click(sender As Object, e As EventArgs) Handles tsmiStanowiska.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlStanowisko")
        oEdit.Show()

    End Sub

    Private Sub tsmiFormaNabycja_Click(sender As Object, e As EventArgs) Handles tsmiFormaNabycja.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlFormaNabycja")
        oEdit.Show()

    End Sub

    Private Sub tsmiPowodLikwidacji_Click(sender As Object, e As EventArgs) Handles tsmiPowodLikwidacji.Click
        Dim oEdit As New frmEditSlJednoWartosciowe
        oEdit.InitForm("dtSlPowodLikwidacji")
        oEdit.Show()

    End Sub

    ''' <summary>
    ''' Shared by all four check boxes. Any tick change rebuilds the base filter from scratch and
    ''' applies it to the dtPrzedmiot view.
    ''' </summary>
    Private Sub cbxWszystkiePokaz_CheckedChanged(sender As Object, e As EventArgs) Handles cbxSrodkiNieTrwalePokaz.CheckedChanged, cbxZasobyITPokaz.CheckedChanged, cbxSrodkiTrwalePokaz.CheckedChanged, cbxZbytePokaz.CheckedChanged

        ' Starting empty also discards any condition added through tsbFiltruj, because that
        ' handler builds on this string.
        FiltrDgvKsiegaInwentarzowa = ""

        ' The first two branches intentionally add nothing, so having both fixed and non-fixed
        ' assets ticked means no SrodekTrwaly condition. With neither ticked, no branch matches
        ' and there is also no condition. Only one ticked gives "SrodekTrwaly = False" or
        ' "SrodekTrwaly = True".
        If Not cbxZbytePokaz.Checked And cbxSrodkiTrwalePokaz.Checked And cbxSrodkiNieTrwalePokaz.Checked And Not cbxZasobyITPokaz.Checked Then
        ElseIf cbxSrodkiTrwalePokaz.Checked And cbxSrodkiNieTrwalePokaz.Checked Then
        ElseIf Not cbxSrodkiTrwalePokaz.Checked And cbxSrodkiNieTrwalePokaz.Checked Then
            FiltrDgvKsiegaInwentarzowa = "SrodekTrwaly = False"
        ElseIf cbxSrodkiTrwalePokaz.Checked And Not cbxSrodkiNieTrwalePokaz.Checked Then
            FiltrDgvKsiegaInwentarzowa = "SrodekTrwaly = True"
        End If

        ' Appends the IT condition with "and" when a condition already exists. The double space in
        ' " and  IT" is harmless in a RowFilter expression.
        If cbxZasobyITPokaz.Checked Then
            If FiltrDgvKsiegaInwentarzowa.Length = 0 Then
                FiltrDgvKsiegaInwentarzowa = "IT = True"
            Else
                FiltrDgvKsiegaInwentarzowa = FiltrDgvKsiegaInwentarzowa _
                                           & " and  IT = True"
            End If
        Else

        End If

        ' IsNull maps a null PowodLikwidacji to a single space, which is not greater than ' ', so
        ' only rows with a non-blank reason remain. For example, fixed assets plus IT plus
        ' disposed gives "SrodekTrwaly = True and  IT = True and IsNull(PowodLikwidacji, ' ') > '
        ' '".
        If cbxZbytePokaz.Checked Then
            If FiltrDgvKsiegaInwentarzowa.Length = 0 Then
                FiltrDgvKsiegaInwentarzowa = "IsNull(PowodLikwidacji, ' ') > ' '"
            Else
                FiltrDgvKsiegaInwentarzowa = FiltrDgvKsiegaInwentarzowa _
                                           & " and IsNull(PowodLikwidacji, ' ') > ' '"
            End If
        Else

        End If

        ' Skips applying when the dataset holds no tables yet, as when a check box event fires
        ' before data is loaded. The status bar then keeps its previous text.
        If dsEwiZas.Tables.Count > 0 Then
            dsEwiZas.Tables("dtPrzedmiot").DefaultView.RowFilter = FiltrDgvKsiegaInwentarzowa
            tssAktywnyFiltr.Text = "Filtr: " & FiltrDgvKsiegaInwentarzowa
        End If

    End Sub

    ''' <summary>
    ''' Sorts the view on the chosen column and uses DataView.Find for an exact match on the whole
    ''' key. On a hit it moves the bound position to that row; on a miss it tells the user and
    ''' restores the old sort.
    ''' </summary>
    Private Sub tsbSzukaj_Click(sender As Object, e As EventArgs) Handles tsbSzukaj.Click
        Dim oFind As New frmSzukajKsiegaInwentarzowa
        Dim sBylo As String

        ' Saves the previous sort so it can be restored when nothing is found; after a hit the new
        ' sort is kept.
        sBylo = dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort
        If oFind.ShowDialog = Windows.Forms.DialogResult.OK Then
            If oFind.SzukanyTekst.Length > 0 Then
                Dim iIndex As Integer
                ' A field name not listed leaves the current sort unchanged, so Find then searches
                ' whichever column the view is already sorted on.
                Select Case oFind.SzukanePole
                    Case "Pozycja KŚTiNT"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "Pozycja"
                    Case "Nr faktury"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "NrFaktury"
                    Case "Nr OT"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "NrOT"
                    Case "Nr produktu"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "NrProduktu"
                    Case "Nr seryjny"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "NrSeryjny"
                    Case "Dowód likwidacji"
                        dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "DowodLikwidacji"

                End Select

                ' Find returns the row's index in the sorted view, or -1 when no key equals the
                ' text exactly. Partial text such as "12" does not match "123".
                iIndex = dsEwiZas.Tables("dtPrzedmiot").DefaultView.Find(oFind.SzukanyTekst)

                If iIndex > -1 Then
                    ' Sets the position on the CurrencyManager for the very DefaultView object the
                    ' controls are bound to, so the index from Find addresses the same sorted row
                    ' list.
                    CType(Me.BindingContext.Item(dsEwiZas.Tables("dtPrzedmiot").DefaultView), CurrencyManager).Position = iIndex
                Else
                    MessageBox.Show("Brak " _
                                    & oFind.SzukanyTekst _
                                    & " w " _
                                    & oFind.SzukanePole _
                                    & ".", _
                                    "Komunikat", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Information)

                    dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = sBylo
                End If

                ' Called on both hit and miss, so the controls always show the current row after a
                ' search.
                WypelnijKontrolki(True)
            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", _
                                "Komunikat", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects an item by ID through the same sort-then-Find approach. IDs of zero or below do
    ''' nothing, and the view stays sorted by ID afterwards.
    ''' </summary>
    Private Sub SzukajPrzedmiot(ByVal ID As Integer)
        If ID > 0 Then
            Dim iIndex As Integer
            Dim sBylo As String
            sBylo = dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort
            dsEwiZas.Tables("dtPrzedmiot").DefaultView.Sort = "ID"
            iIndex = dsEwiZas.Tables("dtPrzedmiot").DefaultView.Find(ID)
            If iIndex > -1 Then
                CType(Me.BindingContext.Item(dsEwiZas.Tables("dtPrzedmiot").DefaultView), CurrencyManager).Position = iIndex
            Else

            End If

            WypelnijKontrolki(True)
        End If

    End Sub

    ''' <summary>
    ''' Applies one equality condition from the filter dialog on top of the check box base filter.
    ''' Choosing "&lt;Brak&gt;" with empty text simply reapplies the base filter alone.
    ''' </summary>
    Private Sub tsbFiltruj_Click(sender As Object, e As EventArgs) Handles tsbFiltruj.Click
        Dim oFiltruj As New frmFiltrujKsiegaInwentarzowa
        Dim sFilter As String
        Dim sTekst As String

        If oFiltruj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If oFiltruj.SzukanyTekst.Length > 0 Or oFiltruj.SzukanePole = "<Brak>" Then
                sFilter = FiltrDgvKsiegaInwentarzowa
                ' Doubling apostrophes escapes them inside a RowFilter string literal, e.g.
                ' O'Brien becomes 'O''Brien'.
                sTekst = oFiltruj.SzukanyTekst.Replace("'", "''")

                ' Each case appends one column test, joined with " and " only when the base is
                ' non-empty. For example, base "IT = True" with field "Adres" and text "Rynek 1"
                ' gives "IT = True and Adres = 'Rynek 1'". Both "Powód likwidacji" spellings map
                ' to the PowodLikwidacji column.
                Select Case oFiltruj.SzukanePole
                    Case "<Brak>"
                    Case "Adres"
                        ' The base is FiltrDgvKsiegaInwentarzowa, not the view's current
                        ' RowFilter, so a second filter from this dialog replaces the first
                        ' instead of adding to it.
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "Adres = '" & sTekst & "'"
                    Case "Forma nabycja"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "FormaNabycja = '" & sTekst & "'"
                    Case "Jednostka organizacyjna"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "JednostkaOrganizacyjna = '" & sTekst & "'"
                    Case "KŚT"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "NrKSTiNT = '" & sTekst & "'"
                    Case "Nazwa"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "Nazwa  = '" & sTekst & "'"
                    Case "Nazwisko imie"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "NazwiskoImie = '" & sTekst & "'"
                    Case "Lokalizacja"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "Lokalizacja = '" & sTekst & "'"
                    Case "Powód likwidacji"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "PowodLikwidacji = '" & sTekst & "'"
                    Case "Nazwisko imie"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "NazwiskoImie = '" & sTekst & "'"
                    Case "Powod likwidacji"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "PowodLikwidacji = '" & sTekst & "'"
                    Case "Producent"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "NazwaProducent = '" & sTekst & "'"
                    Case "Rodzaj przedmiotu"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "RodzajPrzedmiotu = '" & sTekst & "'"
                    Case "Stanowiska"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "Stanowisko = '" & sTekst & "'"
                    Case "Sprzedawca"
                        sFilter = sFilter & IIf(sFilter = "", "", " and ") & "NazwaSprzedawca = '" & sTekst & "'"

                End Select

                ' With no tables loaded the filter is not applied, and WypelnijKontrolki receives
                ' False; the status text still shows the built filter.
                If dsEwiZas.Tables.Count > 0 Then
                    dsEwiZas.Tables("dtPrzedmiot").DefaultView.RowFilter = sFilter
                    WypelnijKontrolki(True)
                Else
                    WypelnijKontrolki(False)
                End If

                tssAktywnyFiltr.Text = "Filtr: " & sFilter

            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", _
                                "Komunikat", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Prints as much of StringToPrint as fits within the margins and keeps the rest for the next
    ''' page. At the end it reloads StringToPrint from sDocToPrint so a later print or preview
    ''' starts again with the full text.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim chars As Integer
        Dim lines As Integer

        ' Make a RectangleF structure the size of the page's printable area.
        Dim rect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, _
                                   e.MarginBounds.Width, e.MarginBounds.Height)

        Dim stringForPage As String
        Dim strFormat As New StringFormat()
        ' The height is reduced by one line of PrintFont so the text measured as fitting is never
        ' clipped at the bottom margin when drawn into the full rectangle.
        Dim pageSize As New SizeF(e.MarginBounds.Width, _
                          e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))

        strFormat.Trimming = StringTrimming.Word  ' Give me the whole text, wordwrapping is on.
        ' Figure out how much text fits on the page.


        e.Graphics.MeasureString(StringToPrint, PrintFont, pageSize, strFormat, _
                                 chars, lines)

        ' Draw the text onto the page.
        stringForPage = StringToPrint.Substring(0, chars)
        ' Draws into the full margin rectangle; only the measurement used the reduced height.
        e.Graphics.DrawString(stringForPage, PrintFont, Brushes.Black, rect, strFormat)

        If chars < StringToPrint.Length Then
            ' There is more text to print. Post another PrintPage event 
            ' with the rest of the string.
            StringToPrint = StringToPrint.Substring(chars)
            ' Setting HasMorePages makes PrintDocument raise PrintPage again, which then starts
            ' from the shortened StringToPrint.
            e.HasMorePages = True
        Else
            ' There is nothing more to print.
            e.HasMorePages = False
            ' Without this reset, a print after a preview would find StringToPrint already reduced
            ' to its last page.
            StringToPrint = sDocToPrint
        End If

    End Sub

    ''' <summary>
    ''' Builds a single-column filter for the physical stock-count document and passes it with the
    ''' dialog's options to TworzDokumentSpisZNatury.
    ''' </summary>
    Private Sub tsbDrukujSpis_Click(sender As Object, e As EventArgs) Handles tsbDrukujSpis.Click
        Dim oParam As New frmSpisZNaturyParametry
        Dim sFiltr As String

        oParam.ShowDialog()
        ' Relies on the dialog's DialogOK property rather than the ShowDialog result.
        If oParam.DialogOK Then
            sFiltr = ""

            ' Only the first non-empty criterion is used, in the order Lokalizacja, Adres,
            ' JednostkaOrganizacyjna, NazwiskoImie. If all are empty, the filter stays "".
            If oParam.Lokalizacja.Length > 0 Then
                sFiltr = "Lokalizacja = '" _
                       & oParam.Lokalizacja.Replace("'", "''") _
                       & "'"
            ElseIf oParam.Adres.Length > 0 Then
                sFiltr = "Adres = '" _
                       & oParam.Adres.Replace("'", "''") _
                       & "'"
            ElseIf oParam.JednostkaOrganizacyjna.Length > 0 Then
                sFiltr = "JednostkaOrganizacyjna = '" _
                       & oParam.JednostkaOrganizacyjna.Replace("'", "''") _
                       & "'"
            ElseIf oParam.NazwiskoImie.Length > 0 Then
                sFiltr = "NazwiskoImie = '" _
                       & oParam.NazwiskoImie.Replace("'", "''") _
                       & "'"
            End If
            ' Committee members and other persons are joined with ", " after dropping empty
            ' entries, e.g. "A", "", "C" gives "A, C". VB string comparison treats Nothing as "",
            ' so unset names are dropped too.
            TworzDokumentSpisZNatury(sFiltr _
                                     , oParam.WyswietlKwoty _
                                     , oParam.Sortuj _
                                     , String.Join(", ", {oParam.Komisja1, oParam.Komisja2, oParam.Komisja3}.Where(Function(s) s <> "")) _
                                     , String.Join(", ", {oParam.InneOsoby1, oParam.InneOsoby2, oParam.InneOsoby3}.Where(Function(s) s <> "")))
        End If
    End Sub

End Class
