' Keeps the program's two in-memory datasets, one for the item register with its dictionaries and
' one for settings, and fills each from an XML file in the folder held by sPathBazaGlowna.
' OtworzBazyDanych checks for each file, calls TworzBaze to build and write any that is missing,
' then clears the dataset and reads the file back with its inline schema, so sPathBazaGlowna must
' be set before it runs. TworzBaze builds its tables straight into the same module-level datasets
' and names them by position, so it expects those datasets to hold no tables yet. TekstDaty turns
' a stored date into box text. WidokSlownika hooks a dictionary table to its editing grid and adds
' and prunes empty rows around the grid's edits and its form's closing.
Imports Microsoft.Win32

Module Globalne

#Region "Deklaracje"
    ''' <summary>
    ''' Filled by TworzBaze or by OtworzBazyDanych reading EwiZas.xml; as TworzBaze builds it, the
    ''' item table sits at index 0, the four tables after it at 1 to 4 and the dictionaries at 5 to
    ''' 15.
    ''' </summary>
    Public dsEwiZas As New DataSet
    ''' <summary>
    ''' Holds the single table dtUSParam, built by TworzBaze("Setup") or read from Setup.xml.
    ''' </summary>
    Public dsSetup As New DataSet
    ''' <summary>
    ''' Every file path here is this folder plus a backslash and a file name, so "C:\Dane" gives
    ''' "C:\Dane\EwiZas.xml"; a value ending in a separator gives a doubled one.
    ''' </summary>
    Public sPathBazaGlowna As String               'ścieżka folderu z bazami
    Public sPathBazaZasobyIT As String              'ścieżka folderu z bazami
    Public sMemo As String = ""
    Public BazaTyp As String = "xml"              'typ bazy danych domyślnie xml; oracle; access
#End Region

#Region "Tworzenie nowych baz"
    ''' <summary>
    ''' Builds an empty database for sBaza, writes it with its schema into sPathBazaGlowna and
    ''' leaves it in the matching module dataset; "EwiZas" and "Setup" are compared case-sensitively
    ''' and any other value does nothing. Each branch adds a table and then names it through its
    ''' index, so it relies on the target dataset having no tables before the call; on a dataset
    ''' that already has some, the indexes point at the older tables.
    ''' </summary>
    Public Sub TworzBaze(ByVal sBaza As String)
        Dim dtIST As DataTable
        Dim dtAmortyzacjaOdpisy As DataTable
        Dim dtAmortyzacjaPodwyzszenie As DataTable
        Dim dtHistoria As DataTable
        Dim dtSkladkiUbezpieczenia As DataTable
        Dim dtSlRodzajuPrzedmiotu As DataTable
        Dim dtSlKontakty As DataTable
        Dim dtSlLokalizacja As DataTable
        Dim dtSlAdres As DataTable
        Dim dtSlJednostkaOrganizacyjna As DataTable
        Dim dtSlNazwiskoImie As DataTable
        Dim dtSlStanowisko As DataTable
        Dim dtSlFormaNabycja As DataTable
        Dim dtSlNazwa As DataTable
        Dim dtSlKST As DataTable
        Dim dtSlPowodLikwidacji As DataTable

        Dim drRow As DataRow
        If sBaza = "EwiZas" Then
            dtIST = New DataTable()
            With dtIST
                ' ID is the only auto-increment column in the file. The seed is set to 1 below, so
                ' the first record gets ID 1, then 2, 3 and so on; 0 means "no link".
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("SrodekTrwaly", Type.GetType("System.Boolean"))
                .Columns.Add("IT", Type.GetType("System.Boolean"))
                .Columns.Add("RodzajPrzedmiotu", Type.GetType("System.String"))
                .Columns.Add("NrKSTiNT", Type.GetType("System.String"))
                .Columns.Add("Pozycja", Type.GetType("System.Int16"))
                .Columns.Add("Nazwa", Type.GetType("System.String"))
                .Columns.Add("Ilosc", Type.GetType("System.Decimal"))
                .Columns.Add("CenaJednostkowa", Type.GetType("System.Decimal"))
                .Columns.Add("Wartosc", Type.GetType("System.Decimal"))
                .Columns.Add("Jm", Type.GetType("System.String"))
                .Columns.Add("Foto", Type.GetType("System.String"))
                .Columns.Add("NrSeryjny", Type.GetType("System.String"))
                .Columns.Add("NrProduktu", Type.GetType("System.String"))
                .Columns.Add("Status", Type.GetType("System.String"))
                .Columns.Add("IDParent", Type.GetType("System.Int32"))
                .Columns.Add("IDChildren", Type.GetType("System.Int32"))
                .Columns.Add("Lokalizacja", Type.GetType("System.String"))
                .Columns.Add("Adres", Type.GetType("System.String"))
                .Columns.Add("JednostkaOrganizacyjna", Type.GetType("System.String"))
                .Columns.Add("NazwiskoImie", Type.GetType("System.String"))
                .Columns.Add("Stanowisko", Type.GetType("System.String"))
                .Columns.Add("FormaNabycja", Type.GetType("System.String"))
                .Columns.Add("DataNabycja", Type.GetType("System.DateTime"))
                .Columns.Add("NrFaktury", Type.GetType("System.String"))
                .Columns.Add("Paragraf", Type.GetType("System.String"))
                .Columns.Add("PozycjaKsiegowa", Type.GetType("System.String"))
                .Columns.Add("OpisNabycja", Type.GetType("System.String"))
                .Columns.Add("DataOdGwarancja", Type.GetType("System.DateTime"))
                .Columns.Add("OkresGwarancja", Type.GetType("System.Int16"))
                .Columns.Add("DataDoGwarancja", Type.GetType("System.DateTime"))
                .Columns.Add("RodzajGwarancja", Type.GetType("System.String"))
                .Columns.Add("Zasieg", Type.GetType("System.String"))
                .Columns.Add("NrOT", Type.GetType("System.String"))
                .Columns.Add("DataOT", Type.GetType("System.DateTime"))
                .Columns.Add("WartoscNabyciaOT", Type.GetType("System.Decimal"))
                .Columns.Add("KosztyOT", Type.GetType("System.Decimal"))
                .Columns.Add("WartoscSzacunkowaOT", Type.GetType("System.Decimal"))
                .Columns.Add("OpisOT", Type.GetType("System.String"))
                .Columns.Add("PowodLikwidacji", Type.GetType("System.String"))
                .Columns.Add("DataLikwidacji", Type.GetType("System.DateTime"))
                .Columns.Add("DowodLikwidacji", Type.GetType("System.String"))
                .Columns.Add("NrLikwidacji", Type.GetType("System.String"))
                .Columns.Add("OpisLikwidacji", Type.GetType("System.String"))
                .Columns.Add("KodProducent", Type.GetType("System.String"))
                .Columns.Add("NIPProducent", Type.GetType("System.String"))
                .Columns.Add("NazwaProducent", Type.GetType("System.String"))
                .Columns.Add("OsobaProducent", Type.GetType("System.String"))
                .Columns.Add("TelefonFaxProducent", Type.GetType("System.String"))
                .Columns.Add("EmailProducent", Type.GetType("System.String"))
                .Columns.Add("WwwProducent", Type.GetType("System.String"))
                .Columns.Add("UwagiProducent", Type.GetType("System.String"))
                .Columns.Add("KodPocztowyProducent", Type.GetType("System.String"))
                .Columns.Add("PocztaProducent", Type.GetType("System.String"))
                .Columns.Add("AdresProducent", Type.GetType("System.String"))
                .Columns.Add("KodSprzedawca", Type.GetType("System.String"))
                .Columns.Add("NIPSprzedawca", Type.GetType("System.String"))
                .Columns.Add("NazwaSprzedawca", Type.GetType("System.String"))
                .Columns.Add("OsobaSprzedawca", Type.GetType("System.String"))
                .Columns.Add("TelefonFaxSprzedawca", Type.GetType("System.String"))
                .Columns.Add("EmailSprzedawca", Type.GetType("System.String"))
                .Columns.Add("WwwSprzedawca", Type.GetType("System.String"))
                .Columns.Add("UwagiSprzedawca", Type.GetType("System.String"))
                .Columns.Add("KodPocztowySprzedawca", Type.GetType("System.String"))
                .Columns.Add("PocztaSprzedawca", Type.GetType("System.String"))
                .Columns.Add("AdresSprzedawca", Type.GetType("System.String"))
                .Columns.Add("WartoscAmortyzacji", Type.GetType("System.Decimal"))
                .Columns.Add("KST", Type.GetType("System.String"))
                .Columns.Add("KSTOpis", Type.GetType("System.String"))
                .Columns.Add("KluczKlasyfikacji", Type.GetType("System.String"))
                .Columns.Add("RokOdAmortyzacja", Type.GetType("System.Int16"))
                .Columns.Add("MiesiacOdAmortyzacja", Type.GetType("System.Int16"))
                .Columns.Add("RokDoAmortyzacja", Type.GetType("System.Int16"))
                .Columns.Add("MiesiacDoAmortyzacja", Type.GetType("System.Int16"))
                .Columns.Add("WartoscKoncaAmortyzacji", Type.GetType("System.Decimal"))
                .Columns.Add("StawkaRocznaAmortyzacji", Type.GetType("System.Decimal"))
                .Columns.Add("PodwyzszenieStawkiAmortyzacji", Type.GetType("System.Decimal"))
                .Columns.Add("RodzajAmortyzacji", Type.GetType("System.String"))
                .Columns.Add("OkresAmortyzacji", Type.GetType("System.Int16"))
                .Columns.Add("Ubezpieczony", Type.GetType("System.Boolean"))

                ' The table joins the dataset unnamed and is named through index 0 just after,
                ' which is this table only because it is the first one added.
                dsEwiZas.Tables.Add(dtIST)
                dsEwiZas.Tables(0).TableName = "dtPrzedmiot"
                ' Auto-increment is switched on before any row exists, so rows added without an ID
                ' are numbered by the table; AutoIncrementStep keeps its default of 1.
                dsEwiZas.Tables(0).Columns(0).AutoIncrement = True
                dsEwiZas.Tables(0).Columns(0).AutoIncrementSeed = 1
                ' Sorting a view doesn't reorder the table's rows, which stay in insertion order;
                ' only lists bound to this default view see them by RodzajPrzedmiotu.
                dsEwiZas.Tables(0).DefaultView.Sort = "RodzajPrzedmiotu"
            End With

            ' This and the next three tables carry an ID with no auto-increment and a view sorted
            ' by it; no DataRelation or constraint ties them to dtPrzedmiot, so their ID values
            ' are never checked against that table.
            dtAmortyzacjaOdpisy = New DataTable()
            With dtAmortyzacjaOdpisy
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("Rok", Type.GetType("System.Int16"))
                .Columns.Add("Miesiac", Type.GetType("System.Int16"))
                .Columns.Add("OdpisRoczny", Type.GetType("System.Decimal"))
                .Columns.Add("OdpisMiesieczny", Type.GetType("System.Decimal"))
                .Columns.Add("StopaAmortyzacji", Type.GetType("System.Decimal"))
                .Columns.Add("PozostaloscBiezaca", Type.GetType("System.Decimal"))
                .Columns.Add("UmozenieBiezace", Type.GetType("System.Decimal"))

                dsEwiZas.Tables.Add(dtAmortyzacjaOdpisy)
                dsEwiZas.Tables(1).TableName = "dtAmortyzacjaOdpisy"
                dsEwiZas.Tables(1).DefaultView.Sort = "ID"

            End With

            dtAmortyzacjaPodwyzszenie = New DataTable()
            With dtAmortyzacjaPodwyzszenie
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("ZmianaWartosci", Type.GetType("System.Decimal"))
                .Columns.Add("Rok", Type.GetType("System.Int16"))
                .Columns.Add("Miesiac", Type.GetType("System.Int16"))
                .Columns.Add("Opis", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtAmortyzacjaPodwyzszenie)
                dsEwiZas.Tables(2).TableName = "dtAmortyzacjaPodwyzszenie"
                dsEwiZas.Tables(2).DefaultView.Sort = "ID"

            End With

            dtHistoria = New DataTable()
            With dtHistoria
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("Data", Type.GetType("System.DateTime"))
                .Columns.Add("Opis", Type.GetType("System.String"))
                .Columns.Add("NowyWpis", Type.GetType("System.String"))
                .Columns.Add("Bylo", Type.GetType("System.String"))
                .Columns.Add("Kto", Type.GetType("System.String"))
                .Columns.Add("PC", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtHistoria)
                dsEwiZas.Tables(3).TableName = "dtHistoria"
                dsEwiZas.Tables(3).DefaultView.Sort = "ID"

            End With

            dtSkladkiUbezpieczenia = New DataTable()
            With dtSkladkiUbezpieczenia
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("DataOd", Type.GetType("System.DateTime"))
                .Columns.Add("DataDo", Type.GetType("System.DateTime"))
                .Columns.Add("SumaUbezpieczenia", Type.GetType("System.Decimal"))
                .Columns.Add("WysokoscSkladki", Type.GetType("System.Decimal"))
                .Columns.Add("Oplacona", Type.GetType("System.Boolean"))
                .Columns.Add("Dokument", Type.GetType("System.String"))
                .Columns.Add("Zakres", Type.GetType("System.String"))
                .Columns.Add("Warunki", Type.GetType("System.String"))
                .Columns.Add("Ubezpieczyciel", Type.GetType("System.String"))
                .Columns.Add("Kontakt", Type.GetType("System.String"))
                .Columns.Add("Notes", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSkladkiUbezpieczenia)
                dsEwiZas.Tables(4).TableName = "dtSkladkiUbezpieczenia"
                dsEwiZas.Tables(4).DefaultView.Sort = "ID"

            End With

            ' StawkaRocznaAmortyzacji is a String here but a Decimal in dtPrzedmiot, so a rate
            ' moved between the two has to be converted.
            dtSlRodzajuPrzedmiotu = New DataTable()
            With dtSlRodzajuPrzedmiotu
                .Columns.Add("RodzajPrzedmiotu", Type.GetType("System.String"))
                .Columns.Add("NrKST", Type.GetType("System.String"))
                .Columns.Add("NrKSTOpis", Type.GetType("System.String"))
                .Columns.Add("NrKSNT", Type.GetType("System.String"))
                .Columns.Add("NrKSNTOpis", Type.GetType("System.String"))
                .Columns.Add("ParagrafKST", Type.GetType("System.String"))
                .Columns.Add("ParagrafKSNT", Type.GetType("System.String"))
                .Columns.Add("Jm", Type.GetType("System.String"))
                .Columns.Add("StawkaRocznaAmortyzacji", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlRodzajuPrzedmiotu)
                dsEwiZas.Tables(5).TableName = "dtSlRodzajuPrzedmiotu"
                dsEwiZas.Tables(5).DefaultView.Sort = "RodzajPrzedmiotu"

            End With

            dtSlKontakty = New DataTable()
            With dtSlKontakty
                .Columns.Add("Kod", Type.GetType("System.String"))
                .Columns.Add("NIP", Type.GetType("System.String"))
                .Columns.Add("Nazwa", Type.GetType("System.String"))
                .Columns.Add("Osoba", Type.GetType("System.String"))
                .Columns.Add("TelefonFax", Type.GetType("System.String"))
                .Columns.Add("Email", Type.GetType("System.String"))
                .Columns.Add("www", Type.GetType("System.String"))
                .Columns.Add("Uwagi", Type.GetType("System.String"))
                .Columns.Add("KodPocztowy", Type.GetType("System.String"))
                .Columns.Add("Poczta", Type.GetType("System.String"))
                .Columns.Add("Adres", Type.GetType("System.String"))
                .Columns.Add("Komorka", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlKontakty)
                dsEwiZas.Tables(6).TableName = "dtSlKontakty"
                dsEwiZas.Tables(6).DefaultView.Sort = "Nazwa"

            End With

            ' This and the seven other tables up to index 15 that hold only Wartosc, all of them
            ' but dtSlKST at 14, share one shape: a single String column and a view sorted by it.
            dtSlLokalizacja = New DataTable()
            With dtSlLokalizacja
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlLokalizacja)
                dsEwiZas.Tables(7).TableName = "dtSlLokalizacja"
                dsEwiZas.Tables(7).DefaultView.Sort = "Wartosc"

            End With

            dtSlAdres = New DataTable()
            With dtSlAdres
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlAdres)
                dsEwiZas.Tables(8).TableName = "dtSlAdres"
                dsEwiZas.Tables(8).DefaultView.Sort = "Wartosc"

            End With

            dtSlJednostkaOrganizacyjna = New DataTable()
            With dtSlJednostkaOrganizacyjna
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlJednostkaOrganizacyjna)
                dsEwiZas.Tables(9).TableName = "dtSlJednostkaOrganizacyjna"
                dsEwiZas.Tables(9).DefaultView.Sort = "Wartosc"

            End With

            dtSlNazwiskoImie = New DataTable()
            With dtSlNazwiskoImie
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlNazwiskoImie)
                dsEwiZas.Tables(10).TableName = "dtSlNazwiskoImie"
                dsEwiZas.Tables(10).DefaultView.Sort = "Wartosc"

            End With

            dtSlStanowisko = New DataTable()
            With dtSlStanowisko
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlStanowisko)
                dsEwiZas.Tables(11).TableName = "dtSlStanowisko"
                dsEwiZas.Tables(11).DefaultView.Sort = "Wartosc"

            End With

            dtSlFormaNabycja = New DataTable()
            With dtSlFormaNabycja
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlFormaNabycja)
                dsEwiZas.Tables(12).TableName = "dtSlFormaNabycja"
                dsEwiZas.Tables(12).DefaultView.Sort = "Wartosc"

            End With

            dtSlNazwa = New DataTable()
            With dtSlNazwa
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlNazwa)
                dsEwiZas.Tables(13).TableName = "dtSlNazwa"
                dsEwiZas.Tables(13).DefaultView.Sort = "Wartosc"

            End With

            ' Left empty unless KST.xml is found below, in which case its codes are copied in.
            dtSlKST = New DataTable()
            With dtSlKST
                .Columns.Add("Kod", Type.GetType("System.String"))
                .Columns.Add("Opis", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlKST)
                dsEwiZas.Tables(14).TableName = "dtSlKST"
                dsEwiZas.Tables(14).DefaultView.Sort = "Kod"

            End With

            dtSlPowodLikwidacji = New DataTable()
            With dtSlPowodLikwidacji
                .Columns.Add("Wartosc", Type.GetType("System.String"))

                dsEwiZas.Tables.Add(dtSlPowodLikwidacji)
                dsEwiZas.Tables(15).TableName = "dtSlPowodLikwidacji"
                dsEwiZas.Tables(15).DefaultView.Sort = "Wartosc"

            End With


            ' Seeds five acquisition forms in this order; a view sorted by Wartosc lists them
            ' alphabetically, so APORT comes first there.
            drRow = dtSlFormaNabycja.NewRow
            drRow("Wartosc") = "ZAKUP"
            dtSlFormaNabycja.Rows.Add(drRow)
            drRow = dtSlFormaNabycja.NewRow
            drRow("Wartosc") = "PRZYJĘCIE"
            dtSlFormaNabycja.Rows.Add(drRow)
            drRow = dtSlFormaNabycja.NewRow
            drRow("Wartosc") = "LEASING"
            dtSlFormaNabycja.Rows.Add(drRow)
            drRow = dtSlFormaNabycja.NewRow
            drRow("Wartosc") = "DAROWIZNA"
            dtSlFormaNabycja.Rows.Add(drRow)
            drRow = dtSlFormaNabycja.NewRow
            drRow("Wartosc") = "APORT"
            dtSlFormaNabycja.Rows.Add(drRow)

            ' Seeds six disposal reasons; DAROWIZNA and APORT also appear in dtSlFormaNabycja, but
            ' as separate rows in a separate table.
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "TRWAŁE USZKODZENIE"
            dtSlPowodLikwidacji.Rows.Add(drRow)
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "NIE SPEŁNIA WYMAGAŃ"
            dtSlPowodLikwidacji.Rows.Add(drRow)
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "PRZEKAZANIE"
            dtSlPowodLikwidacji.Rows.Add(drRow)
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "SPRZEDAŻ"
            dtSlPowodLikwidacji.Rows.Add(drRow)
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "DAROWIZNA"
            dtSlPowodLikwidacji.Rows.Add(drRow)
            drRow = dtSlPowodLikwidacji.NewRow
            drRow("Wartosc") = "APORT"
            dtSlPowodLikwidacji.Rows.Add(drRow)

            ' KST.xml is optional and is read with its own schema into a dataset of its own; it
            ' must hold a table named "KST" with "Kod" and "Opis" columns, otherwise Tables("KST")
            ' is Nothing or the column lookup throws, and TworzBaze stops before EwiZas.xml is
            ' written.
            If System.IO.File.Exists(sPathBazaGlowna + "\KST.xml") = True Then
                Dim dsKST As New DataSet
                dsKST.ReadXml(sPathBazaGlowna + "\KST.xml", XmlReadMode.ReadSchema)

                Dim i As Int32
                ' The freshly read table's default view has no sort or filter, so rows are copied
                ' in file order; an empty table gives an upper bound of -1 and the loop doesn't
                ' run, e.g. three rows give i = 0, 1, 2.
                For i = 0 To dsKST.Tables("KST").DefaultView.Count - 1
                    drRow = dtSlKST.NewRow
                    ' ToString turns DBNull into "", so the copied Kod and Opis never hold DBNull.
                    drRow("Kod") = dsKST.Tables("KST").DefaultView(i)("Kod").ToString
                    drRow("Opis") = dsKST.Tables("KST").DefaultView(i)("Opis").ToString
                    dtSlKST.Rows.Add(drRow)

                Next
                ' The new rows hold their own string values, so nothing in dtSlKST refers back to
                ' the disposed dataset.
                dsKST.Dispose()

            End If

            ' WriteSchema stores the column types with the data, which OtworzBazyDanych needs when
            ' it reads with ReadSchema to get Int32, Decimal, DateTime and Boolean columns back
            ' rather than text; an existing file at this path is overwritten.
            dsEwiZas.WriteXml(sPathBazaGlowna + "\EwiZas.xml", XmlWriteMode.WriteSchema)

        End If

        ' Tested separately from "EwiZas", so one call builds one database and OtworzBazyDanych
        ' calls TworzBaze once per missing file.
        If sBaza = "Setup" Then
            Dim dtUSParam As DataTable

            dtUSParam = New DataTable()
            With dtUSParam
                .Columns.Add("ID", Type.GetType("System.Int32"))
                .Columns.Add("Nazwa", Type.GetType("System.String"))
                .Columns.Add("NazwaSkrocona", Type.GetType("System.String"))
                .Columns.Add("KodGUS", Type.GetType("System.String"))
                .Columns.Add("NIP", Type.GetType("System.String"))
                .Columns.Add("KodPocztowy", Type.GetType("System.String"))
                .Columns.Add("Poczta", Type.GetType("System.String"))
                .Columns.Add("Adres", Type.GetType("System.String"))
                .Columns.Add("Operator", Type.GetType("System.String"))
                .Columns.Add("PathBaza", Type.GetType("System.String"))
                .Columns.Add("PathFoto", Type.GetType("System.String"))
                .Columns.Add("PathAudio", Type.GetType("System.String"))
                .Columns.Add("PathVideo", Type.GetType("System.String"))
                .Columns.Add("Licencja", Type.GetType("System.String"))
                .Columns.Add("KeyRegistry", Type.GetType("System.String"))
                .Columns.Add("A1", Type.GetType("System.String"))
                .Columns.Add("A2", Type.GetType("System.String"))
                .Columns.Add("A3", Type.GetType("System.String"))
                .Columns.Add("A4", Type.GetType("System.String"))
                .Columns.Add("A5", Type.GetType("System.String"))
                .Columns.Add("A6", Type.GetType("System.String"))
                .Columns.Add("A7", Type.GetType("System.String"))
                .Columns.Add("A8", Type.GetType("System.String"))
                .Columns.Add("A9", Type.GetType("System.String"))
                .Columns.Add("A10", Type.GetType("System.String"))

                dsSetup.Tables.Add(dtUSParam)
                dsSetup.Tables(0).TableName = "dtUSParam"

            End With


            Dim dr As DataRow

            ' The one settings row; ID has no auto-increment here, so it is set to 1 by hand, and
            ' the other text fields get "" rather than DBNull, so readers get empty text rather
            ' than a null.
            dr = dtUSParam.NewRow
            dr("ID") = 1
            dr("Nazwa") = ""
            dr("NazwaSkrocona") = ""
            dr("KodGUS") = ""
            dr("NIP") = ""
            dr("KodPocztowy") = ""
            dr("Poczta") = ""
            dr("Adres") = ""
            dr("Operator") = "Anonim"
            dr("PathBaza") = ""
            dr("PathFoto") = ""
            dr("PathAudio") = ""
            dr("PathVideo") = ""
            dr("Licencja") = "TEST"
            dr("KeyRegistry") = ""
            ' A1 to A10 each store whatever VelleRix.VelriRelString.Koduj48 returns for its text,
            ' always called with the same arguments 1 and 48; code that reads these columns gets
            ' that returned form.
            dr("A1") = VelleRix.VelriRelString.Koduj48("OPS$RDONLY", 1, 48)
            dr("A2") = VelleRix.VelriRelString.Koduj48("DB_PASSWORD_PLACEHOLDER", 1, 48)
            dr("A3") = VelleRix.VelriRelString.Koduj48("pltx", 1, 48)
            dr("A4") = VelleRix.VelriRelString.Koduj48("Administrator", 1, 48)
            dr("A5") = VelleRix.VelriRelString.Koduj48("ADMIN_PASSWORD_PLACEHOLDER", 1, 48)
            dr("A6") = VelleRix.VelriRelString.Koduj48("Domain", 1, 48)
            dr("A7") = VelleRix.VelriRelString.Koduj48("Rezerwa", 1, 48)
            dr("A8") = VelleRix.VelriRelString.Koduj48("DrugaRezerwa", 1, 48)
            dr("A9") = VelleRix.VelriRelString.Koduj48("PinOne", 1, 48)
            dr("A10") = VelleRix.VelriRelString.Koduj48("PinTwo", 1, 48)
            dtUSParam.Rows.Add(dr)

            ' Written with its schema for the same reason as EwiZas.xml, overwriting any file
            ' already there.
            dsSetup.WriteXml(sPathBazaGlowna + "\Setup.xml", XmlWriteMode.WriteSchema)
        End If

    End Sub
#End Region

#Region "Otworzenie baz"
    ''' <summary>
    ''' Loads EwiZas before Setup; if any step throws, e.g. a file that isn't valid XML, the
    ''' exception leaves this method and the datasets after that step are not loaded.
    ''' </summary>
    Public Sub OtworzBazyDanych()

        If System.IO.File.Exists(sPathBazaGlowna + "\EwiZas.xml") = False Then
            TworzBaze("EwiZas")
        End If

        ' Clear removes every row but keeps tables and columns; without it a second call would
        ' append the file's rows again, since these tables have no primary key to merge them on.
        dsEwiZas.Clear()
        ' ReadSchema takes the inline schema written by TworzBaze, so columns come back with their
        ' stored types.
        dsEwiZas.ReadXml(sPathBazaGlowna + "\EwiZas.xml", XmlReadMode.ReadSchema)

        If System.IO.File.Exists(sPathBazaGlowna + "\Setup.xml") = False Then
            TworzBaze("Setup")
        End If

        dsSetup.Clear()
        dsSetup.ReadXml(sPathBazaGlowna + "\Setup.xml", XmlReadMode.ReadSchema)

    End Sub
#End Region

    ''' <summary>
    ''' A date as its box shows it. An item saved with a date left empty stores 01.01.0001, which
    ''' CStr gives as "00:00:00", and a policy stores no date at all; both are shown as an empty box.
    ''' </summary>
    Public Function TekstDaty(ByVal oData As Object) As String
        ' OrElse stops before CDate when the value is DBNull, which CDate can't convert; comparing
        ' a Date with Nothing compares it with Date.MinValue, and a value that isn't a date, such
        ' as "abc", makes CDate throw.
        If IsDBNull(oData) OrElse CDate(oData) = Nothing Then Return ""
        ' CStr formats with the current culture; a value whose time is midnight gives the date
        ' alone, and one with a time adds it.
        Return CStr(oData)
    End Function

    ''' <summary>
    ''' The view a dictionary editor's grid shows: its table in table order. Under Mono 6.8 a grid
    ''' on a view sorted by the column being edited fails once the edited row moves, and the grid's
    ''' own row for new entries loses what is typed into it and leaves empty rows. So the list is
    ''' not sorted, it ends with an empty row of the table, a value typed into the last row adds
    ''' the next one, and when the editor closes what is typed is kept and the rows left empty go.
    ''' </summary>
    Public Function WidokSlownika(ByVal dgv As DataGridView, ByVal dt As DataTable) As DataView
        ' The table's own empty row stands in for the grid's new-row line; with that line off, the
        ' grid's last row is also the view's last row, which the CellEndEdit test below relies on.
        dgv.AllowUserToAddRows = False
        ' Only columns already in the grid are set; columns the grid makes later, e.g. when the
        ' returned view becomes its DataSource, keep their own sort mode.
        For Each oKolumna As DataGridViewColumn In dgv.Columns
            oKolumna.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' The screens' lists, on the table's default view, leave the empty rows out: a list under
        ' Mono 6.8 that sees a row removed may keep it, and reading it then throws.
        dt.DefaultView.RowFilter = String.Join(" OR ", dt.Columns.Cast(Of DataColumn).Select(Function(c) "[" & c.ColumnName & "] <> ''"))
        ' Rows.Add() with no values leaves DBNull in every column without a default value; the
        ' returned view has no filter, so the grid still shows this row.
        dt.Rows.Add()
        ' With four rows in the view, a non-empty value ending an edit in row index 3 adds a fifth
        ' row, while an edit in row 1 or a value cleared in row 3 adds nothing; Convert.ToString
        ' turns Nothing and DBNull into "".
        AddHandler dgv.CellEndEdit, Sub(sender As Object, e As DataGridViewCellEventArgs)
                                        If e.RowIndex = dgv.Rows.Count - 1 AndAlso Convert.ToString(dgv(e.ColumnIndex, e.RowIndex).Value) <> "" Then dt.Rows.Add()
                                    End Sub
        ' FindForm must already return a form, so the grid has to be on its form when this runs;
        ' each call adds one more handler to both events, so the function is called once per grid.
        AddHandler dgv.FindForm.FormClosing, Sub()
                                                 ' Commits the cell still being edited to its row
                                                 ' before the rows are tested.
                                                 dgv.EndEdit()
                                                 ' ToList takes a copy first, because removing rows
                                                 ' while enumerating the live Rows collection would
                                                 ' throw.
                                                 For Each dr As DataRow In dt.Rows.Cast(Of DataRow).ToList()
                                                     ' Moves the values of an open row edit into the
                                                     ' row's current values, so ItemArray shows what was
                                                     ' typed.
                                                     dr.EndEdit()
                                                     ' A row is dropped only if every column is DBNull or
                                                     ' ""; Rows.Remove takes it out of the table
                                                     ' entirely, and a row with any filled column stays.
                                                     If dr.ItemArray.All(Function(o) Convert.ToString(o) = "") Then dt.Rows.Remove(dr)
                                                 Next
                                             End Sub
        ' A new view over the same table, with no sort or filter, so the grid lists the table in
        ' row order with its empty rows, while the default view keeps the filter set above; edits
        ' through either view change the same rows.
        Return New DataView(dt)
    End Function

End Module
