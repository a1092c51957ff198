' Narrows, searches and prints the form's list of insured items through one shared DataView,
' oDVUbezpieczenia. The two checkboxes rebuild the base filter string FiltrDgvUbezpieczenia, and
' the filter dialog and the inventory sheet both start from that stored string and add one more
' condition with "and". Searching switches the view's sort to the chosen column so DataView.Find
' can look up the typed key, then moves the binding position so the bound controls follow.
' Printing builds the whole sheet as one fixed-width text, puts it in StringToPrint with a copy in
' sDocToPrint, and the PrintPage handler uses up StringToPrint page by page, restoring it from the
' copy at the end so the preview can render again.
Partial Public Class frmUbezpieczenia
    Inherits System.Windows.Forms.Form

    Private Sub tsmiPowodLikwidacji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPowodLikwidacji.Click
        ' The editor is set up with "dtSlPowodLikwidacji" and opened with Show rather than
        ' ShowDialog, so this handler returns at once and the form stays usable.
        Dim dlg As New frmEditSlJednoWartosciowe
        dlg.InitForm("dtSlPowodLikwidacji")
        dlg.Show()
    End Sub

    ''' <summary>
    ''' Both checkboxes share this handler, and it rebuilds the filter from scratch each time, so a
    ''' condition added earlier through the filter dialog is dropped as soon as either box changes.
    ''' </summary>
    Private Sub cbxWszystkiePokaz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxZasobyITPokaz.CheckedChanged, cbxZbytePokaz.CheckedChanged
        ' The base condition is always present, so the list never shows rows that are not
        ' insured. The checked boxes add their conditions with "and", so both together show only
        ' liquidated IT items.
        FiltrDgvUbezpieczenia = "Ubezpieczony = True"
        ' The empty Then branch covers the case with neither box checked, which leaves only the
        ' base condition.
        If cbxZbytePokaz.Checked = False And cbxZasobyITPokaz.Checked = False Then
        Else
            If cbxZasobyITPokaz.Checked = True Then
                If FiltrDgvUbezpieczenia.Length = 0 Then
                    FiltrDgvUbezpieczenia = "IT = True"
                Else
                    FiltrDgvUbezpieczenia = FiltrDgvUbezpieczenia & " and  IT = True"
                End If
            End If
            If cbxZbytePokaz.Checked = True Then
                If FiltrDgvUbezpieczenia.Length = 0 Then
                    FiltrDgvUbezpieczenia = "IsNull(PowodLikwidacji, ' ') > ' '"
                Else
                    ' IsNull turns a null reason into a single space, which is not greater than '
                    ' ', so only rows with a non-blank reason pass; for example "Kradzież" passes,
                    ' while null or an empty string does not.
                    FiltrDgvUbezpieczenia = FiltrDgvUbezpieczenia & " and IsNull(PowodLikwidacji, ' ') > ' '"

                End If
            End If
        End If
        ' Without loaded tables only the stored string changes and the view is left untouched.
        If dsEwiZas.Tables.Count > 0 Then
            oDVUbezpieczenia.RowFilter = FiltrDgvUbezpieczenia
            WypelnijKontrolki(True)
        End If
    End Sub

    ''' <summary>
    ''' DataView.Find searches only on the view's Sort key, so the sort is switched to the searched
    ''' column first; the previous sort is saved so it can be put back when nothing is found, while
    ''' a successful search leaves the new sort in place.
    ''' </summary>
    Private Sub tsbSzukaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSzukaj.Click
        Dim i As Integer
        Dim SortOryginal As String
        Dim cmSzukaj As CurrencyManager

        ' Wyświetlenie okna dialogowego 
        Dim dlgSzukaj As New frmSzukajKsiegaInwentarzowa
        SortOryginal = oDVUbezpieczenia.Sort

        If dlgSzukaj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlgSzukaj.SzukanyTekst.Length > 0 Then
                ' ustawienie kolumny sortującej i wyszukiwanego tekstu oraz wykonanie metody Find
                Select Case dlgSzukaj.SzukanePole
                    Case "Pozycja KŚTiNT"
                        oDVUbezpieczenia.Sort = "Pozycja"
                    Case "Nr faktury"
                        oDVUbezpieczenia.Sort = "NrFaktury"
                    Case "Nr OT"
                        oDVUbezpieczenia.Sort = "NrOT"
                    Case "Nr produktu"
                        oDVUbezpieczenia.Sort = "NrProduktu"
                    Case "Nr seryjny"
                        oDVUbezpieczenia.Sort = "NrSeryjny"
                    Case "Dowód likwidacji"
                        oDVUbezpieczenia.Sort = "DowodLikwidacji"
                End Select
                ' Find matches the whole key value rather than a prefix and returns the row's
                ' index in the sorted view, or -1; typing "123" finds a Pozycja of "123" but not
                ' one of "1234".
                i = oDVUbezpieczenia.Find(dlgSzukaj.SzukanyTekst)
                ' Wyeksponowanie indeksu i wywietlenie kontrolek
                If i > -1 Then
                    ' Setting Position on the form's CurrencyManager for this view moves every
                    ' control bound to oDVUbezpieczenia to the found row.
                    cmSzukaj = CType(Me.BindingContext(oDVUbezpieczenia), CurrencyManager)
                    cmSzukaj.Position = i
                    WypelnijKontrolki(True)
                Else
                    MessageBox.Show("Brak " & dlgSzukaj.SzukanyTekst & " w " & dlgSzukaj.SzukanePole & ".", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    oDVUbezpieczenia.Sort = SortOryginal
                End If
            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each run starts again from the checkbox filter and adds at most one condition, so successive
    ''' filters replace one another instead of piling up; "&lt;Brak&gt;" is accepted with empty text
    ''' and puts the view back to the checkbox filter alone.
    ''' </summary>
    Private Sub tsbFiltruj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFiltruj.Click
        Dim SzukanePole As String
        Dim FiltrowaneDane As String
        Dim sTekst As String

        ' Wyświetlenie okna dialogowego 
        Dim dlgFiltruj As New frmFiltrujKsiegaInwentarzowa

        If dlgFiltruj.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If dlgFiltruj.SzukanyTekst.Length > 0 Or dlgFiltruj.SzukanePole = "<Brak>" Then
                FiltrowaneDane = FiltrDgvUbezpieczenia
                SzukanePole = dlgFiltruj.SzukanePole
                ' Single quotes are doubled for the filter literal, e.g. O'Neill becomes 'O''Neill'.
                sTekst = dlgFiltruj.SzukanyTekst.Replace("'", "''")
                Select Case SzukanePole
                    Case "<Brak>"
                        ' Wszystkie dane bez filtrowania
                    Case "Adres"
                        ' The text is matched as a prefix: typing "Kra" gives "Adres LIKE 'Kra%'",
                        ' and the IIf adds " and " only when the base filter is not empty.
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "Adres LIKE '" & sTekst & "%'"
                    Case "Forma nabycja"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "FormaNabycja LIKE '" & sTekst & "%'"
                    Case "Jednostka organizacyjna"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "JednostkaOrganizacyjna LIKE '" & sTekst & "%'"
                    Case "Lokalizacja"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "Lokalizacja LIKE '" & sTekst & "%'"
                    Case "Nr produktu"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "NrProduktu LIKE '" & sTekst & "%'"
                    Case "Nazwisko imie"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "NazwiskoImie LIKE '" & sTekst & "%'"
                    Case "Paragraf"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "Paragraf LIKE '" & sTekst & "%'"
                    Case "KŚT"
                        ' This field uses exact equality instead of LIKE, so the full symbol must
                        ' be typed to get any rows.
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "NrKSTiNT = '" & sTekst & "'"
                    Case "Nazwa"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "Nazwa LIKE '" & sTekst & "%'"
                    Case "Producent"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "NazwaProducent LIKE '" & sTekst & "%'"
                    Case "Stanowiska"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "Stanowisko LIKE '" & sTekst & "%'"
                    Case "Sprzedawca"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "NazwaSprzedawca LIKE '" & sTekst & "%'"
                    Case "Powód likwidacji"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "PowodLikwidacji LIKE '" & sTekst & "%'"
                    Case "Rodzaj przedmiotu"
                        FiltrowaneDane = FiltrowaneDane & IIf(FiltrowaneDane = "", "", " and ") & "RodzajPrzedmiotu LIKE '" & sTekst & "%'"
                End Select
                If dsEwiZas.Tables.Count > 0 Then
                    oDVUbezpieczenia.RowFilter = FiltrowaneDane
                    WypelnijKontrolki(True)
                End If
            Else
                MessageBox.Show("Nie wprowadzono parametrów wyszukiwania.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

#Region " Dokument"


    ''' <summary>
    ''' MeasureString reports how many characters of StringToPrint fit in the margin area, and word
    ''' trimming makes the cut fall between words. Those characters are drawn, the rest becomes the
    ''' new StringToPrint, and HasMorePages asks for another call until nothing is left.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim nCharsOnPage As Integer
        Dim nLinesFilled As Integer
        Dim stringForPage As String
        Dim strFormat As New StringFormat()
        Dim rectPrintingArea As RectangleF
        Dim sizeMeasure As SizeF

        rectPrintingArea = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' One font line is taken off the measured height so that a last line that only partly fits
        ' is pushed to the next page instead of being clipped.
        sizeMeasure = New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - Me.PrintFont.GetHeight(e.Graphics))
        strFormat.Trimming = StringTrimming.Word
        ' obliczenie liczby drukowanych i nie drukowanych znaków
        e.Graphics.MeasureString(StringToPrint, PrintFont, sizeMeasure, strFormat, nCharsOnPage, nLinesFilled)
        stringForPage = StringToPrint.Substring(0, nCharsOnPage)
        ' Rysowanie tekstu strony w obszarze wydruku.
        e.Graphics.DrawString(stringForPage, _
              Me.PrintFont, Brushes.Black, rectPrintingArea, strFormat)
        ' Sprawdzenie czy jest jeszcze tekst do wydrukowania
        If nCharsOnPage < StringToPrint.Length Then
            ' jest jeszcze tekst do wydrukowania
            ' doprowadzenie przypomnienia w żądanym PrintFont
            StringToPrint = StringToPrint.Substring(nCharsOnPage)
            ' Zgłoszenie że jest jeszcze tekst do wydrukowania
            e.HasMorePages = True
        Else
            ' Restoring the full text from sDocToPrint lets the preview, or a print started from
            ' it, begin again at the first page.
            e.HasMorePages = False
            ' Przywrócenie dokumentu do pierwotnego stanu
            StringToPrint = sDocToPrint
        End If
    End Sub
    ''' <summary>
    ''' Only the first non-empty field among location, address, unit and person becomes the filter,
    ''' in that order. Committee and other-person entries that are empty are dropped before joining,
    ''' so "A", "" and "C" become "A, C".
    ''' </summary>
    Private Sub tsbDrukujSpis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbDrukujSpis.Click
        Dim dlg As New frmSpisZNaturyParametry
        Dim Filtruj As String
        dlg.ShowDialog()
        If dlg.DialogOK Then

            Filtruj = ""
            If dlg.Lokalizacja.Length > 0 Then
                Filtruj = "Lokalizacja = '" & dlg.Lokalizacja.Replace("'", "''") & "'"
            ElseIf dlg.Adres.Length > 0 Then
                Filtruj = "Adres = '" & dlg.Adres.Replace("'", "''") & "'"
            ElseIf dlg.JednostkaOrganizacyjna.Length > 0 Then
                Filtruj = "JednostkaOrganizacyjna = '" & dlg.JednostkaOrganizacyjna.Replace("'", "''") & "'"
            ElseIf dlg.NazwiskoImie.Length > 0 Then
                Filtruj = "NazwiskoImie = '" & dlg.NazwiskoImie.Replace("'", "''") & "'"
            End If
            TworzDokumentSpisZNatury(Filtruj, dlg.WyswietlKwoty, String.Join(", ", {dlg.Komisja1, dlg.Komisja2, dlg.Komisja3}.Where(Function(s) s <> "")), _
                                     String.Join(", ", {dlg.InneOsoby1, dlg.InneOsoby2, dlg.InneOsoby3}.Where(Function(s) s <> "")))
        End If
    End Sub

    ''' <summary>
    ''' Builds the inventory sheet as fixed-width text, one row per item plus a dash separator after
    ''' each row, and opens a print preview of it.
    ''' </summary>
    Private Sub TworzDokumentSpisZNatury(ByVal Filtruj As String, ByVal WyswietlKwoty As Boolean, Optional ByVal Komisja As String = "", Optional ByVal InneOsoby As String = "")
        Dim oSB As System.Text.StringBuilder
        Dim oDV As DataView
        Dim PrintPreviewDlgTest As Windows.Forms.PrintPreviewDialog

        Dim Lp As Integer = 0
        Dim Wiersz As String = ""
        Dim oDR As DataRowView
        ' Rows are taken by the checkbox filter narrowed by Filtruj and sorted by name.
        oDV = New DataView(dsEwiZas.Tables("dtPrzedmiot"), FiltrDgvUbezpieczenia & IIf(Filtruj = "", "", " and " & Filtruj), "Nazwa", DataViewRowState.CurrentRows)
        oSB = New System.Text.StringBuilder(Space(30) & "Arkusz spisu z natury.  Wygenerowany " & Now.ToLongDateString & " " & Now.ToShortTimeString & Environment.NewLine)
        oSB.Append("" & Environment.NewLine)
        oSB.Append("Parametry: " & Filtruj & Environment.NewLine)
        ' The cell padding below (5, 10, 40, 4, 5, 12 and 12 characters) matches the header
        ' columns; PadRight and PadLeft never cut text, so a name longer than 40 characters pushes
        ' the later columns to the right.
        oSB.Append("".PadRight(102, "-"c) & Environment.NewLine)
        oSB.Append("|Lp.  |Symbol    |Nazwa przedmiotu                        |Jm  |Ilość|Cena        |Wartość     |Uwagi" & Environment.NewLine)
        oSB.Append("".PadRight(102, "-"c) & Environment.NewLine)
        For Each oDR In oDV
            Lp = Lp + 1
            ' The number is formatted without leading zeros and right-aligned in five characters,
            ' so 7 becomes "    7".
            Wiersz = "|" & Format(Lp, "####0").PadLeft(5)
            Wiersz = Wiersz & "|" & oDR("NrKSTiNT").ToString.PadRight(10, " "c)
            Wiersz = Wiersz & "|" & oDR("Nazwa").ToString.PadRight(40, " "c)
            Wiersz = Wiersz & "|" & oDR("Jm").ToString.PadRight(4, " "c)
            Wiersz = Wiersz & "|" & Format(oDR("Ilosc"), "####0").PadLeft(5)
            If WyswietlKwoty = True Then
                ' A price of 1234.5 is formatted as "1,234.50" and right-aligned in 12 characters;
                ' the separators shown follow the current culture.
                Wiersz = Wiersz & "|" & Format(oDR("CenaJednostkowa"), "#,###,##0.00").PadLeft(12)
                Wiersz = Wiersz & "|" & Format(oDR("Wartosc"), "#,###,##0.00").PadLeft(12)
            Else
                ' Blank cells of the same width keep the row lined up with the header when amounts
                ' are hidden.
                Wiersz = Wiersz & "|" & Space(12)
                Wiersz = Wiersz & "|" & Space(12)
            End If
            Wiersz = Wiersz & "|" & Environment.NewLine
            oSB.Append(Wiersz)
            oSB.Append("".PadRight(102, "-"c) & Environment.NewLine)
        Next
        If Komisja <> "" Then oSB.Append("Komisja: " & Komisja & Environment.NewLine)
        If InneOsoby <> "" Then oSB.Append("Inne osoby: " & InneOsoby & Environment.NewLine)

        PrintPreviewDlgTest = New PrintPreviewDialog
        ' Margins are in hundredths of an inch, so these values give 0.3 inch on the right, 0.5 on
        ' the left, and 0.6 at the top and bottom.
        With PrintPageSettings
            .Margins.Right = 30
            .Margins.Left = 50
            .Margins.Top = 60
            .Margins.Bottom = 60
        End With

        Try
            StringToPrint = oSB.ToString
            PrintDocument1.DefaultPageSettings = Me.PrintPageSettings
            PrintDocument1.PrintController = New Printing.StandardPrintController ' without it Mono shows no page in a second preview
            ' This copy is what the PrintPage handler restores after the last page, because
            ' StringToPrint is cut down while pages are drawn.
            sDocToPrint = StringToPrint
            With PrintPreviewDlgTest
                .Document = PrintDocument1
                .StartPosition = FormStartPosition.CenterScreen
                .WindowState = FormWindowState.Normal
                .TopMost = True
                .ClientSize = New System.Drawing.Size(800, 600)
                .PrintPreviewControl.Zoom = 0.75
                ' The preview is shown without blocking, and it renders its pages by firing
                ' PrintDocument1's PrintPage event.
                .Show()
            End With
        Catch ex As System.Exception
            ' Any error raised while setting up the document or the preview is shown to the user
            ' instead of being passed on.
            MessageBox.Show(ex.Message, "Błąd", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Validated fires each time focus leaves the box after validation succeeds, so every exit from
    ''' tbxWarunki switches to the second tab and moves focus to tbxUbezpieczyciel.
    ''' </summary>
    Private Sub tbxWarunki_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxWarunki.Validated
        tbcUbezpieczenia.SelectedIndex = 1
        tbxUbezpieczyciel.Focus()
    End Sub

End Class
