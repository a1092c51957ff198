''' <summary>
''' Button handlers that patch the structure and contents of the shared data set dsEwiZas in place.
''' Each column-adding handler checks for one marker column and, only when it is absent, adds its
''' whole group of columns. Those handlers then write the entire data set with its schema to
''' EwiZas.xml under sPathBazaGlowna, so a second click only reports that the change is already
''' there. The remaining handlers remove two named relations, reload the dtSlKST dictionary from
''' KST.xml and set the IT flag on items by their KST number. None of those three writes the file
''' itself.
''' </summary>
Public Class frmTesty

    ''' <summary>
    ''' Adds the decimal column StawkaRocznaAmortyzacji to dtSlRodzajuPrzedmiotu and saves. If the
    ''' table name is not in the data set, Tables returns Nothing and the loop below throws before
    ''' anything changes.
    ''' </summary>
    Private Sub btnAddColumn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColumn.Click
        Dim blnFound As Boolean = False

        For Each column As DataColumn In dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Columns
            If column.ColumnName = "StawkaRocznaAmortyzacji" Then blnFound = True
        Next
        If Not blnFound Then
            Dim c As New DataColumn
            With c
                .ColumnName = "StawkaRocznaAmortyzacji"
                ' Type.GetType with the full name resolves the core Decimal type, the same as
                ' GetType(Decimal). A name that failed to resolve would leave DataType Nothing and
                ' make the assignment throw.
                .DataType = System.Type.GetType("System.Decimal")
            End With

            Try
                dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Columns.Add(c)
                ' WriteSchema embeds the XSD in the file, so a later ReadSchema load restores the
                ' column types. Without it, the columns would come back as strings. The file is
                ' overwritten with the current rows as well as the new layout.
                dsEwiZas.WriteXml(sPathBazaGlowna & "\EwiZas.xml", XmlWriteMode.WriteSchema)
                MessageBox.Show("Kolumna StawkaRocznaAmortyzacji została DODANA do tabeli dtSLRodzajPrzedmiotu.")
            Catch Ex As Exception
                MessageBox.Show("Bład dodania kolumna StawkaRocznaAmortyzacji do tabeli dtSLRodzajPrzedmiotu. " & Ex.ToString)
            Finally
            End Try
        Else
            MessageBox.Show("Kolumna StawkaRocznaAmortyzacji jest już w tabeli dtSLRodzajPrzedmiotu.")
        End If
    End Sub


    ''' <summary>
    ''' Adds the amortization layout in one pass. It adds four Int16 period columns to dtPrzedmiot,
    ''' four columns to dtAmortyzacjaOdpisy and the new table dtAmortyzacjaPodwyzszenie. Only
    ''' RokOdAmortyzacja is checked; the other seven columns and the table are added without their
    ''' own checks.
    ''' </summary>
    Private Sub btnAddColumnToAmortyzacja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColumnToAmortyzacja.Click
        Dim blnFound As Boolean = False

        For Each column As DataColumn In dsEwiZas.Tables("dtPrzedmiot").Columns
            If column.ColumnName = "RokOdAmortyzacja" Then blnFound = True
        Next
        If Not blnFound Then
            Dim c As New DataColumn
            With c
                .ColumnName = "RokOdAmortyzacja"
                .DataType = System.Type.GetType("System.Int16")
            End With
            ' These adds sit outside the Try, so only the file write is guarded. An exception here
            ' ends the handler with any earlier additions already made in memory.
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)
            c = New DataColumn
            With c
                .ColumnName = "MiesiacOdAmortyzacja"
                .DataType = System.Type.GetType("System.Int16")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "RokDoAmortyzacja"
                .DataType = System.Type.GetType("System.Int16")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)
            c = New DataColumn
            With c
                .ColumnName = "MiesiacDoAmortyzacja"
                .DataType = System.Type.GetType("System.Int16")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            ' Rok and Miesiac also exist on dtAmortyzacjaPodwyzszenie below. They are separate
            ' columns because each belongs to its own table.
            c = New DataColumn
            With c
                .ColumnName = "Rok"
                .DataType = System.Type.GetType("System.Int16")
            End With
            dsEwiZas.Tables("dtAmortyzacjaOdpisy").Columns.Add(c)
            c = New DataColumn
            With c
                .ColumnName = "Miesiac"
                .DataType = System.Type.GetType("System.Int16")
            End With
            dsEwiZas.Tables("dtAmortyzacjaOdpisy").Columns.Add(c)
            c = New DataColumn
            With c
                .ColumnName = "OdpisMiesieczny"
                .DataType = System.Type.GetType("System.Decimal")
            End With
            dsEwiZas.Tables("dtAmortyzacjaOdpisy").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "StopaAmortyzacji"
                .DataType = System.Type.GetType("System.Decimal")
            End With
            dsEwiZas.Tables("dtAmortyzacjaOdpisy").Columns.Add(c)

            ' The new table gets no primary key or constraints, so nothing here makes ID unique or
            ' required.
            Dim dt As New DataTable
            With dt
                .Columns.Add("ID", System.Type.GetType("System.Int32"))
                .Columns.Add("ZmianaWartosci", System.Type.GetType("System.Decimal"))
                .Columns.Add("Rok", System.Type.GetType("System.Int16"))
                .Columns.Add("Miesiac", System.Type.GetType("System.Int16"))
                .Columns.Add("Opis", System.Type.GetType("System.String"))
                .TableName = "dtAmortyzacjaPodwyzszenie"
                ' The sort applies only to the table's DefaultView, ascending by ID. The order of
                ' the Rows collection is unchanged.
                .DefaultView.Sort = "ID"
            End With
            ' Tables.Add throws if the data set already holds a table with this name.
            dsEwiZas.Tables.Add(dt)
            Try
                dsEwiZas.WriteXml(sPathBazaGlowna & "\EwiZas.xml", XmlWriteMode.WriteSchema)
                MessageBox.Show("Amartyzacja. Kolumny zostały DODANE.")
            Catch Ex As Exception
                MessageBox.Show("Amartyzacja. Błęd modyfikacji tabel. " & Ex.ToString)
            Finally
            End Try
        Else
            MessageBox.Show("Amartyzacja. Zmiany są struktury tablic sa już wykonane.")
        End If
    End Sub

    Private Sub frmTesty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Removes two relations by name in the in-memory data set only. Remove throws if a name is not
    ''' present. Disabling the button blocks a second call in this form instance, which would fail
    ''' for that reason.
    ''' </summary>
    Private Sub btnUsunRelacje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsunRelacje.Click
        dsEwiZas.Relations.Remove("RelPrzedmiotHistoria")
        dsEwiZas.Relations.Remove("RelPrzedmiotAmortyzacjaOdpisy")
        btnUsunRelacje.Enabled = False
        MessageBox.Show("Relacje zostały usunięte.")

    End Sub

    ''' <summary>
    ''' Adds three string address columns to dtSlKontakty and saves. KodPocztowy stands as the
    ''' marker for the whole group.
    ''' </summary>
    Private Sub btnModyfikujKontakty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModyfikujKontakty.Click
        Dim blnFound As Boolean = False

        For Each column As DataColumn In dsEwiZas.Tables("dtSlKontakty").Columns
            If column.ColumnName = "KodPocztowy" Then blnFound = True
        Next
        If Not blnFound Then
            Dim c As New DataColumn
            With c
                .ColumnName = "KodPocztowy"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtSlKontakty").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "Poczta"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtSlKontakty").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "Adres"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtSlKontakty").Columns.Add(c)

            Try
                dsEwiZas.WriteXml(sPathBazaGlowna & "\EwiZas.xml", XmlWriteMode.WriteSchema)
                MessageBox.Show("Kolumn adresowe zostały DODANE do tabeli dtSLKontakty.")
            Catch Ex As Exception
                MessageBox.Show("Bład dodania kolumn adresowych do tabeli dtSLKontakty. " & Ex.ToString)
            Finally
            End Try
        Else
            MessageBox.Show("Kolumny adresowe są już w tabeli dtSLRodzajPrzedmiotu.")
        End If
    End Sub

    ''' <summary>
    ''' Adds postal code, post office and address string columns for both seller and producer to
    ''' dtPrzedmiot, then saves. KodPocztowySprzedawca alone is the marker for all six.
    ''' </summary>
    Private Sub btnAddColumnToPrzedmiotAdresyKontrahentów_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddColumnToPrzedmiotAdresyKontrahentów.Click
        Dim blnFound As Boolean = False

        For Each column As DataColumn In dsEwiZas.Tables("dtPrzedmiot").Columns
            If column.ColumnName = "KodPocztowySprzedawca" Then blnFound = True
        Next
        If Not blnFound Then
            Dim c As New DataColumn
            With c
                .ColumnName = "KodPocztowySprzedawca"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "PocztaSprzedawca"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "AdresSprzedawca"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "KodPocztowyProducent"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "PocztaProducent"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            c = New DataColumn
            With c
                .ColumnName = "AdresProducent"
                .DataType = System.Type.GetType("System.String")
            End With
            dsEwiZas.Tables("dtPrzedmiot").Columns.Add(c)

            Try
                dsEwiZas.WriteXml(sPathBazaGlowna & "\EwiZas.xml", XmlWriteMode.WriteSchema)
                MessageBox.Show("Adresy kontrahentów do Tablicy Przedmoit. Kolumny zostały DODANE.")
            Catch Ex As Exception
                MessageBox.Show("Przedmiot. Błęd modyfikacji tabel. " & Ex.ToString)
            Finally
            End Try
        Else
            MessageBox.Show("Adresy kontrahentów do tablicy Przedmiot. Zmiany są struktury tablic sa już wykonane.")
        End If
    End Sub

    ''' <summary>
    ''' Replaces the rows of dtSlKST with the Kod and Opis values from KST.xml. Nothing is saved to
    ''' EwiZas.xml here.
    ''' </summary>
    Private Sub btnAkualizujSlownikKST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAkualizujSlownikKST.Click
        If System.IO.File.Exists(sPathBazaGlowna & "\KST.xml") Then
            Dim ds As DataSet
            ds = New DataSet
            ' KST.xml must carry a table named KST with Kod and Opis columns, or the lookups below
            ' fail. DBNull values become empty strings through ToString. It is read first, so a
            ' file that cannot be read, or has no table KST, leaves the dictionary as it was.
            ds.ReadXml(sPathBazaGlowna & "\KST.xml", XmlReadMode.ReadSchema)
            ' Clear runs only when the dictionary view has rows and the source has the table. For
            ' example, an empty dtSlKST is not cleared and the imported rows are simply appended.
            ' VB's And evaluates both sides.
            If dsEwiZas.Tables("dtSlKST").DefaultView.Count > 0 And ds.Tables.Contains("KST") Then
                dsEwiZas.Tables("dtSlKST").Clear()
            End If
            Dim dr1 As DataRow
            ' Rows are read through DefaultView, and no filter or sort is set here. Source rows
            ' are therefore copied in their stored order, one new row each.
            For i As Integer = 0 To ds.Tables("KST").DefaultView.Count - 1
                dr1 = dsEwiZas.Tables("dtSlKST").NewRow()
                dr1("Kod") = ds.Tables("KST").DefaultView(i)("Kod").ToString()
                dr1("Opis") = ds.Tables("KST").DefaultView(i)("Opis").ToString()
                ' The new rows stay in the Added state until the changes are accepted elsewhere.
                dsEwiZas.Tables("dtSlKST").Rows.Add(dr1)
            Next
            ds.Dispose()
            MessageBox.Show("Słowniki zostały zaimportowane z pliku KST.xml")
        Else
            MessageBox.Show("Nie znaleziono pliku KST.xml")
        End If

    End Sub

    ''' <summary>
    ''' Marks every dtPrzedmiot row whose NrKSTiNT is exactly "XVIII-49" or "491" as IT, then shows
    ''' how many rows matched. For rows with codes "491", "XVIII-49" and DBNull, il ends at 2.
    ''' </summary>
    Private Sub btnZaznaczZasobyIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZaznaczZasobyIT.Click
        Dim il As Integer = 0
        Dim dr As DataRow
        For i As Integer = 0 To dsEwiZas.Tables("dtPrzedmiot").Rows.Count - 1
            dr = dsEwiZas.Tables("dtPrzedmiot").Rows(i)
            ' ToString turns DBNull into an empty string, so rows without a code never match. The
            ' comparison is exact, so spacing or case variants of the codes are not marked.
            If dr("NrKSTiNT").ToString = "XVIII-49" Or dr("NrKSTiNT").ToString = "491" Then
                ' BeginEdit and EndEdit wrap the single change. Rows that were already True are
                ' still counted and still go through the edit.
                dr.BeginEdit()
                dr("IT") = True
                dr.EndEdit()
                il = il + 1
            End If
        Next
        ' The count reports rows matched, not rows whose value actually changed, and nothing is
        ' written to the file here.
        MessageBox.Show("Zaznaczono " & il.ToString & " pozycji.")
    End Sub
End Class
