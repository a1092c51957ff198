' Builds two fixed-width plain-text print documents for the inventory book form and shows each one
' in a print preview. The first lists the items of the dtPrzedmiot table that have no disposal
' date, filtered and sorted by the caller, with optional amounts and an optional list of people at
' the end. The second stacks three identical copies of a change-of-place-of-use form for the
' current item, filled from the form's fields and the selected rows of the history grid. Both
' methods set margins on the shared PrintPageSettings, store the finished text in StringToPrint
' and sDocToPrint, and pass PrintDocument1 to a new PrintPreviewDialog that is disposed once it
' closes.
Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filtruj is a DataView row filter and SortujWg a sort expression; only when SortujWg is
    ''' exactly DataNabycja does each line end with the acquisition date.
    ''' </summary>
    Private Sub TworzDokumentSpisZNatury(ByVal Filtruj As String, ByVal WyswietlKwoty As Boolean, ByVal SortujWg As String, _
                                         Optional Komisja As String = "", Optional InneOsoby As String = "")
        Dim Lp As Integer = 0, Linia As String = "", wd As DataView
        ' The grid's filter is joined with 'and' only when it is longer than 3 characters, so an
        ' empty or very short grid filter is ignored.
        If FiltrDgvKsiegaInwentarzowa.Length > 3 Then Filtruj &= IIf(Filtruj = "", "", " and ") & FiltrDgvKsiegaInwentarzowa
        wd = New DataView(dsEwiZas.Tables("dtPrzedmiot"), Filtruj, SortujWg, DataViewRowState.CurrentRows)
        ' The heading stamps the current date and time, and the Parametry line shows the combined
        ' filter that was actually applied.
        Dim sDoc As New System.Text.StringBuilder(Space(30) & "Wykaz środków trwałych.  Wygenerowany " & Now.ToLongDateString & " " & Now.ToShortTimeString & System.Environment.NewLine)
        sDoc.Append("" & System.Environment.NewLine)
        sDoc.Append("Parametry: " & Filtruj & System.Environment.NewLine)
        sDoc.Append("".PadRight(106, "-") & System.Environment.NewLine)
        sDoc.Append("|Lp. |Symbol        |Nazwa przedmiotu                        |Jm  |Ilość|Cena        |Wartość     |Uwagi" & System.Environment.NewLine)
        sDoc.Append("".PadRight(106, "-") & System.Environment.NewLine)

        For Each w As DataRowView In wd
            ' Only items still in use, with no disposal date (none stored, or the empty 01.01.0001),
            ' are listed; disposed items add nothing to the document.
            If TekstDaty(w("DataLikwidacji")).Length = 0 Then
                ' Lp counts printed items only, so the numbering has no gaps where disposed items
                ' are skipped.
                Lp += 1
                Linia = "|" & Format(Lp, "####0").PadLeft(4)    'lp.
                ' The symbol joins NrKSTiNT and Pozycja with a 'p' (12 and 3 give '12p3').
                ' PadRight never truncates, so a symbol over 14 characters pushes the later
                ' columns to the right.
                Linia &= "|" & (w("NrKSTiNT").ToString & "p" & w("Pozycja").ToString).PadRight(14)
                ' Padding to 40 first keeps Substring(0, 40) from throwing on short names, while
                ' longer names are cut here and continued below.
                Linia &= "|" & w("Nazwa").ToString.PadRight(40, " ").Substring(0, 40)
                Linia &= "|" & w("Jm").ToString.PadRight(4, " ")
                Linia &= "|" & Format(w("Ilosc"), "####0").PadLeft(5)
                ' When amounts are hidden, both money columns are still written as blanks so the
                ' table keeps its shape.
                If WyswietlKwoty Then
                    Linia &= "|" & Format(w("CenaJednostkowa"), "#,###,##0.00").PadLeft(12)
                    Linia &= "|" & Format(w("Wartosc"), "#,###,##0.00").PadLeft(12)
                Else
                    Linia &= "|" & Space(12)
                    Linia &= "|" & Space(12)
                End If
                'Pokazanie daty nabycia?
                If SortujWg = "DataNabycja" Then
                    Linia &= "|" & CDate(w("DataNabycja")).ToShortDateString
                Else
                    Linia &= "|"
                End If
                Linia &= System.Environment.NewLine
                sDoc.Append(Linia)
                ' A name of 41 to 80 characters gets a continuation line that holds characters 40
                ' to 79, and text past 80 is not printed. For example, a 55-character name shows
                ' its last 15 characters here, padded to 40.
                If w("Nazwa").ToString.Length > 40 Then

                    Linia = "|" & Space(4)
                    Linia &= "|" & Space(14)
                    Linia &= "|" & w("Nazwa").ToString.PadRight(80, " ").Substring(40, 40)
                    Linia &= "|" & Space(4)
                    Linia &= "|" & Space(5)
                    Linia &= "|" & Space(12)
                    Linia &= "|" & Space(12)
                    Linia &= "|" & System.Environment.NewLine
                    sDoc.Append(Linia)
                End If
                ' Each item is closed by its own rule, after its continuation line if it has one.
                sDoc.Append("".PadRight(106, "-") & System.Environment.NewLine)
            Else

            End If

        Next
        ' The committee and other persons are appended below the table only when they are given.
        If Komisja <> "" Then sDoc.Append("Komisja: " & Komisja & System.Environment.NewLine)
        If InneOsoby <> "" Then sDoc.Append("Inne osoby: " & InneOsoby & System.Environment.NewLine)

        'printDocument
        Dim PPD As New PrintPreviewDialog
        ' These margins are written into the shared PrintPageSettings, which the transfer document
        ' also changes, so each document sets all four margins before it is used.
        PrintPageSettings.Margins.Right = 20
        PrintPageSettings.Margins.Left = 50
        PrintPageSettings.Margins.Top = 60
        PrintPageSettings.Margins.Bottom = 60

        Try
            ' The text is stored in both fields before PrintDocument1 receives the page settings
            ' and is handed to the preview.
            StringToPrint = sDoc.ToString
            Me.PrintDocument1.DefaultPageSettings = PrintPageSettings
            Me.PrintDocument1.PrintController = New Printing.StandardPrintController ' without it Mono shows no page in a second preview
            sDocToPrint = StringToPrint

            With PPD
                .Document = Me.PrintDocument1
                .StartPosition = FormStartPosition.CenterScreen
                .WindowState = FormWindowState.Normal
                .TopMost = True
                .ClientSize = New Size(800, 600)
                .PrintPreviewControl.Zoom = 0.75
                .PrintPreviewControl.StartPage = 0
                ' ShowDialog blocks until the preview is closed, and the dialog is disposed after
                ' that.
                .ShowDialog()
                .Dispose()
            End With

        Catch ex As Exception
            ' Any failure while preparing or previewing is reported in a message box instead of
            ' propagating.
            MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is printed unless the history grid has at least one row.
    ''' </summary>
    Private Sub btnDrukujDokumentPrzeniesienia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrukujDokumentPrzeniesienia.Click
        If dgvKsiegaInwentarzowaHistoria.Rows.Count > 0 Then
            Dim ilosc As Integer = 1
            Dim sDoc As New System.Text.StringBuilder("")
            Dim drUS As DataRow = dsSetup.Tables("dtUSParam").Rows(0)
            Dim DataZmiany As Date
            ' The three iterations produce the same text because the selection is reread on each
            ' pass.
            For ilosc = 1 To 3
                'informacje o zmianie miejsca:
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)
                sDoc.Append("|" & Space(30) & "| ZMIANA MIEJSCA UŻYTKOWANIA".PadRight(70) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & Space(30) & "|" & Space(69) & "|" & System.Environment.NewLine)
                ' The checkbox chooses between the fixed-asset and non-fixed-item wording of the
                ' number line.
                sDoc.Append("|" & Space(30) & "| " & IIf(chbSrodekTrwaly.Checked, "Środka trwałego MT  Nr ", "Przedmiotu nie trwałego MN  Nr ").ToString.PadRight(68) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & Space(10) & "  pieczęć " & Space(10) & "|" & Space(69) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)

                Dim sbDatyNr As String = "", sbPoprzednieMiejsce As String = "", sbNoweMiejsce As String = ""
                ' With no selected rows the three lists stay empty and DataZmiany keeps the
                ' default Date value.
                If dgvKsiegaInwentarzowaHistoria.SelectedRows.Count > 0 Then
                    Dim indx2 As Integer = 0
                    For Each sw As DataGridViewRow In dgvKsiegaInwentarzowaHistoria.SelectedRows
                        ' The first selected row sets the date. Only selected rows with that same
                        ' date add their columns 1 to 3 to the lists, so changes from other dates
                        ' are left out.
                        If indx2 = 0 Then DataZmiany = CDate(sw.Cells(0).Value)
                        If DataZmiany = sw.Cells(0).Value Then

                            sbDatyNr = sbDatyNr & sw.Cells(1).Value.ToString & ", "
                            sbPoprzednieMiejsce = sbPoprzednieMiejsce & sw.Cells(2).Value.ToString & ", "
                            sbNoweMiejsce = sbNoweMiejsce & sw.Cells(3).Value.ToString & ", "
                        End If
                        indx2 += 1
                    Next
                    ' The first selected row always matches its own date, so each list has at
                    ' least one entry ending in ', ' and dropping the last two characters stays in
                    ' range.
                    sbDatyNr = sbDatyNr.Substring(0, sbDatyNr.Length - 2)
                    sbPoprzednieMiejsce = sbPoprzednieMiejsce.Substring(0, sbPoprzednieMiejsce.Length - 2)
                    sbNoweMiejsce = sbNoweMiejsce.Substring(0, sbNoweMiejsce.Length - 2)

                End If

                ' "| Dnia: " plus 93 padded characters plus the closing bar fills the
                ' 102-character box width used by the rules.
                sDoc.Append("| Dnia: " & (DataZmiany.ToShortDateString & " zmieniono: " & sbDatyNr).PadRight(93) & "|" & System.Environment.NewLine)
                sDoc.Append("| Nazwa środka trwałego: " & tbxNazwa.Text.PadRight(76) & "|" & System.Environment.NewLine)
                sDoc.Append("|          Uzasadnienie: " & "".PadRight(76) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & "".PadRight(100) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)

                sDoc.Append("| " & "Jedn. miary".PadRight(12) & "|" & "   Ilość".PadRight(10) & "|" & _
                            "       Cena".PadRight(20) & "|" & "       Wartość".PadRight(20) & "|" & _
                            "         Księgowość".PadRight(33) & "|" & System.Environment.NewLine)
                ' Price and value are read back from the form's text fields and reformatted with
                ' thousands separators, right-aligned in 18 characters.
                sDoc.Append("| " & ("    " & tbxJm.Text).PadRight(12) & "|" & ("     " & tbxIlosc.Text).PadRight(10) & "| " & _
                            Format(CDec(tbxCenaJednostkowa.Text), "#,###,##0.00").PadLeft(18) & " | " & Format(CDec(lblWartosc.Text), "#,###,##0.00").PadLeft(18) & " |" & _
                            "     Stanowisko kosztów".PadRight(33) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & "".PadRight(66, "-") & "| ".PadRight(34, "-") & "|" & System.Environment.NewLine)
                ' The previous place gets 59 characters on the first line. PadRight does not
                ' shorten text, so a longer list runs past the column.
                sDoc.Append("| Było: " & sbPoprzednieMiejsce.PadRight(59) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                ' Beyond 59 characters, a second line shows characters 59 to 123, and padding to
                ' 130 keeps Substring(59, 65) in range. For example, a 70-character list puts its
                ' last 11 characters here, padded to 65.
                If sbPoprzednieMiejsce.Length > 59 Then
                    sDoc.Append("| " & sbPoprzednieMiejsce.PadRight(130).Substring(59, 65).PadRight(65) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                Else
                    sDoc.Append("| " & "".PadRight(65) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                End If
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)
                sDoc.Append("| Jest: " & sbNoweMiejsce.PadRight(59) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                ' The new place uses the same two-line layout as the previous place.
                If sbNoweMiejsce.Length > 59 Then
                    sDoc.Append("| " & sbNoweMiejsce.PadRight(130).Substring(59, 65).PadRight(65) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                Else
                    sDoc.Append("| " & "".PadRight(65) & "| ".PadRight(34) & "|" & System.Environment.NewLine)
                End If
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)
                ' The signature block has ordering, handing-over and receiving parties with date
                ' and signature cells, plus columns for record type, date and signature, followed
                ' by two empty rows for handwriting.
                sDoc.Append("| " & "      Zlecił".PadRight(21) & "|" & "   Przekazał".PadRight(21) & "|" & "    Przyjął".PadRight(21) & _
                            "|" & "Rodzaj ewid.".PadRight(12) & "|" & "  Data".PadRight(10) & "|" & " Podpis".PadRight(9) & "|" & System.Environment.NewLine)
                sDoc.Append("| " & "".PadRight(65, "-") & "|" & "".PadRight(12) & "|" & "".PadRight(10) & _
                            "|" & "".PadRight(9) & "|" & System.Environment.NewLine)
                sDoc.Append("| " & "  Data".PadRight(10) & "|" & " Podpis".PadRight(10) & "|" & "  Data".PadRight(10) & _
                            "|" & " Podpis".PadRight(10) & "|" & "  Data".PadRight(10) & "|" & " Podpis".PadRight(10) & _
                            "|" & "".PadRight(12, "-") & "|" & "".PadRight(10, "-") & "|" & "".PadRight(9, "-") & "|" & System.Environment.NewLine)
                sDoc.Append("| " & "".PadRight(10) & "|" & "".PadRight(10) & "|" & "".PadRight(10) & _
                            "|" & "".PadRight(10) & "|" & "".PadRight(10) & "|" & "".PadRight(10) & _
                            "|" & "".PadRight(12) & "|" & "".PadRight(10) & "|" & "".PadRight(9) & "|" & System.Environment.NewLine)
                sDoc.Append("| " & "".PadRight(10) & "|" & "".PadRight(10) & "|" & "".PadRight(10) & _
                            "|" & "".PadRight(10) & "|" & "".PadRight(10) & "|" & "".PadRight(10) & _
                            "|" & "".PadRight(12) & "|" & "".PadRight(10) & "|" & "".PadRight(9) & "|" & System.Environment.NewLine)
                sDoc.Append("|" & "".PadRight(100, "-") & "|" & System.Environment.NewLine)
                sDoc.Append(System.Environment.NewLine)
                ' A dotted line separates the copies so they can be cut apart.
                sDoc.Append("".PadRight(102, ".") & System.Environment.NewLine)
                sDoc.Append(System.Environment.NewLine)

            Next

            Dim PPD As New PrintPreviewDialog
            ' These margins differ from the inventory list's and remain in PrintPageSettings for
            ' the next preview.
            PrintPageSettings.Margins.Right = 30
            PrintPageSettings.Margins.Left = 60
            PrintPageSettings.Margins.Top = 40
            PrintPageSettings.Margins.Bottom = 50

            Try
                StringToPrint = sDoc.ToString
                Me.PrintDocument1.DefaultPageSettings = PrintPageSettings
                Me.PrintDocument1.PrintController = New Printing.StandardPrintController ' without it Mono shows no page in a second preview
                sDocToPrint = StringToPrint

                With PPD
                    .Document = Me.PrintDocument1
                    .StartPosition = FormStartPosition.CenterScreen
                    .WindowState = FormWindowState.Normal
                    .TopMost = True
                    .ClientSize = New Size(800, 600)
                    .PrintPreviewControl.Zoom = 0.75
                    .PrintPreviewControl.StartPage = 0
                    .ShowDialog()
                    .Dispose()
                End With

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
            End Try
        Else
            ' Without any history rows there is no change of place to document.
            MessageBox.Show("Brak zmian miejsca użytkowania przedmiotu.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
