' Handles the amortization form's filtering, write-off report and write-off calculation. The
' filter handler adds one equality clause for the chosen field to the base filter in
' FiltrDgvAmortyzacja and applies the result to oDVAmortyzacja. TworzDokumentOdpisyAmortyzacja
' builds a fixed-width text report from dtAmortyzacjaOdpisy, stores it in StringToPrint and
' sDocToPrint, and opens a print preview. The preview then calls PrintDocument1_PrintPage once per
' page, and each call consumes StringToPrint page by page. The calculation reads the form fields
' and the increases grid into an OdpisyAmortyzacji object and binds the returned table to
' dgvAmortyzacjaOdpisy.
Partial Public Class frmAmortyzacja
    Inherits System.Windows.Forms.Form

    Private Sub tsbFiltruj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFiltruj.Click
        Dim fi As New frmFiltrujKsiegaInwentarzowa
        Dim filtr As String
        If fi.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Goes on when text was typed or when "<Brak>" was picked, since "<Brak>" needs no
            ' text. For example, with field Adres, text "Długa 5" and a base filter "A = 1", the
            ' filter becomes "A = 1 and Adres = 'Długa 5'". An empty base filter gets no leading "
            ' and ".
            If fi.SzukanyTekst.Length > 0 Or fi.SzukanePole = "<Brak>" Then
                filtr = FiltrDgvAmortyzacja
                ' Single quotes are doubled for the filter literal, e.g. O'BRIEN becomes 'O''BRIEN'.
                Dim sTekst As String = fi.SzukanyTekst.Replace("'", "''")
                Select Case fi.SzukanePole
                    ' "<Brak>" adds no clause, so only the base filter is applied.
                    Case "<Brak>"
                    Case "Adres"
                        filtr += IIf(filtr = "", "", " and ") & "Adres = '" & sTekst & "'"
                    Case "Forma nabycja"
                        filtr += IIf(filtr = "", "", " and ") & "FormaNabycja = '" & sTekst & "'"
                    Case "Jednostka organizacyjna"
                        filtr += IIf(filtr = "", "", " and ") & "JednostkaOrganizacyjna = '" & sTekst & "'"
                    Case "KŚT"
                        filtr += IIf(filtr = "", "", " and ") & "NrKSTiNT = '" & sTekst & "'"
                    Case "Nazwa"
                        filtr += IIf(filtr = "", "", " and ") & "Nazwa  = '" & sTekst & "'"
                    Case "Nazwisko imie"
                        filtr += IIf(filtr = "", "", " and ") & "NazwiskoImie = '" & sTekst & "'"
                    Case "Lokalizacja"
                        filtr += IIf(filtr = "", "", " and ") & "Lokalizacja = '" & sTekst & "'"
                    Case "Powód likwidacji"
                        filtr += IIf(filtr = "", "", " and ") & "PowodLikwidacji = '" & sTekst & "'"
                    Case "Nazwisko imie"
                        filtr += IIf(filtr = "", "", " and ") & "NazwiskoImie = '" & sTekst & "'"
                    ' The spelling without the diacritic maps to the same PowodLikwidacji column
                    ' as "Powód likwidacji".
                    Case "Powod likwidacji"
                        filtr += IIf(filtr = "", "", " and ") & "PowodLikwidacji = '" & sTekst & "'"
                    Case "Producent"
                        filtr += IIf(filtr = "", "", " and ") & "NazwaProducent = '" & sTekst & "'"
                    Case "Rodzaj przedmiotu"
                        filtr += IIf(filtr = "", "", " and ") & "RodzajPrzedmiotu = '" & sTekst & "'"
                    Case "Stanowiska"
                        filtr += IIf(filtr = "", "", " and ") & "Stanowisko = '" & sTekst & "'"
                    Case "Sprzedawca"
                        filtr += IIf(filtr = "", "", " and ") & "NazwaSprzedawca = '" & sTekst & "'"
                End Select
                ' The RowFilter is set only when the dataset holds tables; WypelnijKontrolki gets
                ' True after filtering and False otherwise.
                If Globalne.dsEwiZas.Tables.Count > 0 Then
                    oDVAmortyzacja.RowFilter = filtr
                    WypelnijKontrolki(True)
                Else
                    WypelnijKontrolki(False)
                End If
                ' The status label shows the built filter even when it could not be applied.
                tssAktywnyFiltr.Text = "Filtr: " & filtr
            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each call draws as much of StringToPrint as fits inside the margins and keeps the rest for
    ''' the next page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim linesFilled As Integer
        Dim charsFitted As Integer
        Dim stringForPage As String
        Dim rectPrintingArea As System.Drawing.RectangleF
        Dim sizeMeasureArea As SizeF
        Dim format As New StringFormat

        rectPrintingArea = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)

        ' Calculate the size of the page.
        sizeMeasureArea = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))
        ' Word trimming makes the measurement stop at a word boundary, so charsFitted ends on a
        ' whole word and the next page starts with the following word.
        format.Trimming = StringTrimming.Word
        ' Figure out how many lines and characters can
        ' fit on the page.
        e.Graphics.MeasureString(StringToPrint, PrintFont, _
            sizeMeasureArea, format, charsFitted, linesFilled)

        ' Print as many characters of text as can fit on the page.
        stringForPage = StringToPrint.Substring(0, charsFitted)
        ' Drawing uses the full margin rectangle. Measuring used an area one line shorter, so the
        ' counted characters always fit when drawn.
        e.Graphics.DrawString(stringForPage, PrintFont, _
          Brushes.Black, rectPrintingArea, format)

        ' If there are more characters than could fit on the page, 
        ' prepare to print on the next page. Otherwise this is
        ' the last page to print.
        If charsFitted < StringToPrint.Length Then
            ' Only the unprinted tail is kept; the next PrintPage call starts from it.
            StringToPrint = StringToPrint.Substring(charsFitted)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Restoring the full text lets a later run, such as printing from the preview after it
            ' rendered, start again from page one.
            StringToPrint = sDocToPrint
        End If
    End Sub

    ''' <summary>
    ''' The dialog supplies year and month; month 0 selects the yearly report in
    ''' TworzDokumentOdpisyAmortyzacja.
    ''' </summary>
    Private Sub tsbDrukujOdpisyAmortyzacji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDrukujOdpisy.Click
        Dim fdo As New frmKwotaOdpisówAmartyzacja
        If fdo.ShowDialog = Windows.Forms.DialogResult.OK Then
            TworzDokumentOdpisyAmortyzacja(fdo.RokGet, fdo.MiesiacGet)
        End If
    End Sub

    Private Sub TworzDokumentOdpisyAmortyzacja(ByVal Rok As Int16, ByVal Miesiac As Int16, Optional ByVal Komisja As String = "", Optional ByVal InneOsoby As String = "")
        'Nagłówek
        Dim sb As System.Text.StringBuilder
        Dim SumaOdpisow As Decimal = 0
        Dim SumaNieUmorzone As Decimal = 0
        Dim SumaUmorzone As Decimal = 0
        Dim Lp As Integer = 0
        Dim Wiersz As String = ""

        ' Takes rows with ID >= 0 from dtAmortyzacjaOdpisy, ordered by year and then month, so
        ' report lines follow that order.
        Dim dvOdpisyim As New DataView(dsEwiZas.Tables("dtAmortyzacjaOdpisy"), "ID >= 0", _
                                       "Rok, Miesiac", DataViewRowState.CurrentRows)

        sb = New System.Text.StringBuilder(Space(30) & "ODPISY AMORTYZACJI.  Dokument wygenerowany dnia " & Now.ToLongDateString & " " & Now.ToShortTimeString & Environment.NewLine)
        sb.Append("" & Environment.NewLine)
        If Miesiac = 0 Then
            sb.Append("Odpisy za rok " & Rok.ToString & Environment.NewLine)
        Else
            sb.Append("Odpis miesięczny za " & Miesiac.ToString & "/" & Rok.ToString & Environment.NewLine)
        End If
        ' Rows and the header use columns of 5, 10, 34, 12, 12 and 12 characters between pipes, 92
        ' characters in total. The 102-dash rule also spans the Uwagi column.
        sb.Append("".PadRight(102, "-") & Environment.NewLine)
        sb.Append("|Lp.  |Symbol    |Nazwa przedmiotu                  |Odpis       |Nie umorzone|Umorzone    |Uwagi" & Environment.NewLine)
        sb.Append("".PadRight(102, "-") & Environment.NewLine)

        For Each row As DataRowView In dvOdpisyim
            ' Plan rows of a deleted item are left out.
            If New Przedmiot().RowViewPrzedmiot(row.Item("ID")) Is Nothing Then Continue For
            If Miesiac = 0 Then
                ' In yearly mode only the December row of the chosen year is used. It reports
                ' OdpisRoczny, with the balance columns as they stand in that row.
                If row.Item("Rok") = Rok And row.Item("Miesiac") = 12 Then
                    Lp += 1
                    ' The item number is right-aligned in 5 characters, e.g. 7 gives "    7".
                    Wiersz = "|" & Format(Lp, "####0").PadLeft(5)
                    Dim row1 As DataRowView = New Przedmiot().RowViewPrzedmiot(row.Item("ID"))
                    ' The symbol is the KŚT number, "p" and the position, e.g. "491" and "7" give
                    ' "491p7     ". PadRight does not truncate, so longer values widen the line.
                    Wiersz &= "|" & (row1.Item("NrKSTiNT").ToString & "p" & row1.Item("Pozycja").ToString).PadRight(10, " ")
                    Wiersz &= "|" & row1.Item("Nazwa").ToString.PadRight(34, " ")
                    ' The format uses the current culture, e.g. 1234.5 gives "1,234.50" under an
                    ' English culture, padded on the left to 12 characters.
                    Wiersz &= "|" & Format(row.Item("OdpisRoczny"), "#,###,##0.00").PadLeft(12)
                    Wiersz &= "|" & Format(row.Item("PozostaloscBiezaca"), "#,###,##0.00").PadLeft(12)
                    Wiersz &= "|" & Format(row.Item("UmozenieBiezace"), "#,###,##0.00").PadLeft(12)
                    ' The totals come from the raw row values, not the formatted text, so the sums
                    ' are exact decimals.
                    SumaOdpisow += row.Item("OdpisRoczny")
                    SumaNieUmorzone += row.Item("PozostaloscBiezaca")
                    SumaUmorzone += row.Item("UmozenieBiezace")
                    Wiersz &= "|" & Environment.NewLine
                    sb.Append(Wiersz)
                    sb.Append("".PadRight(102, "-") & Environment.NewLine)
                End If
            Else
                ' In monthly mode the row must match both the year and the month exactly, and
                ' OdpisMiesieczny is reported instead of the yearly amount.
                If row.Item("Rok") = Rok And row.Item("Miesiac") = Miesiac Then
                    Lp += 1
                    Wiersz = "|" & Format(Lp, "####0").PadLeft(5)
                    Dim row1 As DataRowView = New Przedmiot().RowViewPrzedmiot(row.Item("ID"))
                    Wiersz &= "|" & (row1.Item("NrKSTiNT").ToString & "p" & row1.Item("Pozycja").ToString).PadRight(10, " ")
                    Wiersz &= "|" & row1.Item("Nazwa").ToString.PadRight(34, " ")
                    Wiersz &= "|" & Format(row.Item("OdpisMiesieczny"), "#,###,##0.00").PadLeft(12)
                    Wiersz &= "|" & Format(row.Item("PozostaloscBiezaca"), "#,###,##0.00").PadLeft(12)
                    Wiersz &= "|" & Format(row.Item("UmozenieBiezace"), "#,###,##0.00").PadLeft(12)
                    SumaOdpisow += row.Item("OdpisMiesieczny")
                    SumaNieUmorzone += row.Item("PozostaloscBiezaca")
                    SumaUmorzone += row.Item("UmozenieBiezace")
                    Wiersz &= "|" & Environment.NewLine
                    sb.Append(Wiersz)
                    sb.Append("".PadRight(102, "-") & Environment.NewLine)
                End If
            End If
        Next
        ' The totals row leaves the number and symbol columns blank and right-aligns "Razem > " in
        ' the name column so it sits next to the sums.
        Wiersz = "|" & Space(5)
        Wiersz &= "|" & Space(10)
        Wiersz &= "|" & "Razem > ".PadLeft(34, " ")
        Wiersz &= "|" & Format(SumaOdpisow, "#,###,##0.00").PadLeft(12)
        Wiersz &= "|" & Format(SumaNieUmorzone, "#,###,##0.00").PadLeft(12)
        Wiersz &= "|" & Format(SumaUmorzone, "#,###,##0.00").PadLeft(12)
        Wiersz &= "|" & Environment.NewLine
        sb.Append(Wiersz)
        sb.Append("".PadRight(102, "-") & Environment.NewLine)

        Dim Pw As New PrintPreviewDialog
        ' Margins are in hundredths of an inch and are applied to PrintDocument1 below through
        ' DefaultPageSettings.
        With PrintPageSettings
            .Margins.Right = 30
            .Margins.Left = 50
            .Margins.Top = 60
            .Margins.Bottom = 60
        End With
        Try
            ' StringToPrint must be set before the preview renders, because PrintPage reads it.
            ' sDocToPrint keeps the full text for the reset after the last page.
            StringToPrint = sb.ToString
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            PrintDocument1.PrintController = New Printing.StandardPrintController ' without it Mono shows no page in a second preview
            sDocToPrint = StringToPrint
            With Pw
                .Document = PrintDocument1
                .StartPosition = FormStartPosition.CenterScreen
                .WindowState = FormWindowState.Normal
                .TopMost = True
                .ClientSize = New System.Drawing.Size(800, 600)
                .PrintPreviewControl.Zoom = 0.75
                ' Show is non-modal, so the method returns while the preview renders pages through
                ' PrintPage.
                .Show()
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the write-offs only when the main grid has rows, otherwise it shows a message.
    ''' </summary>
    Private Sub btnObliczAmortyzacje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObliczAmortyzacje.Click
        If dgvAmortyzacja.Rows.Count > 0 Then
            dtOdpisyAmortyzacji.Clear()
            With dgvAmortyzacjaPodwyzszenie
                ' Commits any pending cell edit in the increases grid so
                ' PobierzPodwyzszenieAmortyzacji_z_DGV reads the value just typed.
                .EndEdit()
                .RefreshEdit()
            End With
            dtOdpisyAmortyzacji = ObliczOdpisyAmortyzacji()
            dgvAmortyzacjaOdpisy.DataSource = dtOdpisyAmortyzacji.DefaultView
            ' A Nothing sender means a call from code; only a real click switches to the second
            ' tab and focuses the write-offs grid.
            If sender IsNot Nothing Then
                tbcAmortyzacja.SelectedIndex = 1
                dgvAmortyzacjaOdpisy.Focus()
            End If
        Else
            MessageBox.Show("Nie znaleziono środkow trwałych.")
        End If
    End Sub

    ''' <summary>
    ''' Each text field is converted with CType, so non-numeric text raises an exception that is not
    ''' caught here.
    ''' </summary>
    Private Function ObliczOdpisyAmortyzacji() As DataTable
        Dim oda As New OdpisyAmortyzacji
        oda.Rok = CType(mbxRokOdAmortyzacja.Text, Int16)
        oda.Miesiac = nudMiesiacOdAmortyzacja.Value
        ' The amount to depreciate is the estimated value minus the end-of-depreciation value,
        ' e.g. 10000 − 1000 = 9000.
        oda.WartoscPoczatkowaST = CType(tbxWartoscSzacunkowaOT.Text, Decimal) - CType(tbxWartoscKoncaAmortyzacji.Text, Decimal)
        oda.RodzajAmortyzacji = cbxRodzajAmortyzacji.Text
        oda.AmortyzacjaPodwyzszenie = PobierzPodwyzszenieAmortyzacji_z_DGV()
        oda.StawkaRocznaAmortyzacji = CType(tbxStawkaRocznaAmortyzacji.Text, Decimal)
        oda.WspolczynnikPodwyzszenia = CType(tbxPodwyzszenieStawkiAmortyzacji.Text, Decimal)

        Return oda.ObliczOdpisyAmortyzacji
    End Function

    ''' <summary>
    ''' Builds a fresh table on every call, so earlier increases are not carried over. Grid cells
    ''' are read by position as change, month, year and description.
    ''' </summary>
    Private Function PobierzPodwyzszenieAmortyzacji_z_DGV() As DataTable
        dtAmortyzacjaPodwyzszenie = Tworz_dtPodwyzszenieAmortyzacji()

        If dgvAmortyzacjaPodwyzszenie.Rows.Count > 0 Then
            Dim row As DataRow
            For Each mrow As DataGridViewRow In dgvAmortyzacjaPodwyzszenie.Rows
                ' Rows whose change is zero are skipped; an empty cell converts to 0, so blank
                ' grid rows are dropped too.
                If CType(mrow.Cells(0).Value, Decimal) <> 0 Then
                    If mrow.Cells(3).Value Is Nothing Then
                        ' A missing description is written back to the grid as "podwyższenie"
                        ' before being copied into the table.
                        mrow.Cells(3).Value = "podwyższenie"
                    End If
                    row = dtAmortyzacjaPodwyzszenie.NewRow
                    row.BeginEdit()
                    row.Item("ZmianaWartosci") = Format(CType(mrow.Cells(0).Value, Decimal), "##,###,##0.00")
                    row.Item("Miesiac") = CType(mrow.Cells(1).Value, Int16)
                    row.Item("Rok") = CType(mrow.Cells(2).Value, Int16)
                    row.Item("Opis") = mrow.Cells(3).Value.ToString
                    row.EndEdit()
                    dtAmortyzacjaPodwyzszenie.Rows.Add(row)
                End If
            Next
        End If
        Return dtAmortyzacjaPodwyzszenie
    End Function

    ''' <summary>
    ''' Columns are looked up by name when filled, so their order here need not match the grid's
    ''' cell order.
    ''' </summary>
    Private Function Tworz_dtPodwyzszenieAmortyzacji() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ZmianaWartosci", Type.GetType("System.Decimal"))
        dt.Columns.Add("Rok", Type.GetType("System.Int16"))
        dt.Columns.Add("Miesiac", Type.GetType("System.Int16"))
        dt.Columns.Add("Opis", Type.GetType("System.String"))
        Return dt
    End Function

End Class
