' Wraps tables of the shared dsEwiZas DataSet so forms can read and add records through plain
' objects. Each class keeps one record's values in private fields behind properties: the caller
' sets the properties and calls AddNew to append a row, or calls Show to copy a row found by its
' key back into the fields. Keys are looked up with a DataView sorted on the key column, whose
' Find returns -1 when there is no match. The dictionary classes call AcceptChanges after adding,
' so new rows end up Unchanged; Sprzedawca does not. Every write passes through a BazaTyp check in
' which "xml" and "sql" do nothing and any other value only shows a message.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient


''' <summary>
''' Dictionary with a single "Wartosc" column. The table is chosen by name in the constructor and
''' must be one of the tables listed in AddNew and ListaWartosci.
''' </summary>
Public Class SlJednoWartosciowe

    ''' <summary>
    ''' Table name inside dsEwiZas. The constructor does not check it; the check runs again on every
    ''' AddNew and ListaWartosci call.
    ''' </summary>
    Dim NazwaBazySlownika_ As String
    Dim Wartosc_ As String

    Public Sub New(ByVal NazwaBazySlownika As String)
        NazwaBazySlownika_ = NazwaBazySlownika
    End Sub

    Public Property Wartosc() As String
        Get
            Wartosc = Wartosc_
        End Get
        Set(ByVal Value As String)
            Wartosc_ = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when a new row was appended. A duplicate, a value that is too short and an
    ''' unsupported table all return False. Wartosc must be set before the call, because Length is
    ''' read from Wartosc_.
    ''' </summary>
    Public Function AddNew() As Boolean
        AddNew = False
        ' Values shorter than two characters are skipped silently. For example, "A" returns False
        ' without a message, while "AB" goes on to the duplicate check.
        If Wartosc_.Length > 1 Then
            Dim idxFind As Integer
            Dim DV As DataView
            Dim objRow As DataRow

            ' Substring search in the slash-separated list of supported table names. The name
            ' passes the check when it occurs anywhere in that string.
            If "dtSlPowodLikwidacji/dtSlAdres/dtSlLokalizacja/dtSlJednostkaOrganizacyjna/dtSlNazwiskoImie/dtSlStanowisko/dtSlFormaNabycja/dtSlNazwa/".IndexOf(NazwaBazySlownika_) > -1 Then
                ' A fresh view sorted on Wartosc is built on every call, so Find sees every row
                ' currently in the table, including rows added by earlier calls.
                DV = New DataView(dsEwiZas.Tables(NazwaBazySlownika_))
                DV.Sort = "Wartosc"
                idxFind = -1
                ' Exact match on the sort key. An existing value ends the call with False and no
                ' message, which keeps the dictionary free of repeats.
                idxFind = DV.Find(Wartosc_)
                If idxFind > -1 Then
                    Exit Function
                End If
                ' NewRow only gives a row with the table's schema; the row is not part of the
                ' table until Rows.Add.
                objRow = dsEwiZas.Tables(NazwaBazySlownika_).NewRow()
                objRow.BeginEdit()
                objRow.Item("Wartosc") = Wartosc_
                objRow.EndEdit()
                dsEwiZas.Tables(NazwaBazySlownika_).Rows.Add(objRow)
                ' By this point the row is already added. An unknown BazaTyp shows an error, but
                ' the row is still kept and committed.
                If BazaTyp = "xml" Then
                ElseIf BazaTyp = "sql" Then
                Else
                    MessageBox.Show("Błąd typu bazy.")
                End If
                ' Marks the new row Unchanged, so RowState and GetChanges no longer report it as
                ' added.
                dsEwiZas.Tables(NazwaBazySlownika_).AcceptChanges()
                AddNew = True
            Else
                ' Unsupported table name: an error dialog is shown, nothing is written and the
                ' result stays False.
                MessageBox.Show("Baza [" & NazwaBazySlownika_ & "] -nie jest obsługiwana przez ten obiekt [SlJednoWartosciowe].", "Komunikat o błędzie", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Function

    ''' <summary>
    ''' Builds an autocomplete list of every Wartosc value in table row order. An unsupported name
    ''' gives an empty collection plus the error dialog. The emptiness test counts DefaultView, so a
    ''' filter on the default view that hides every row also gives an empty list.
    ''' </summary>
    Public Function ListaWartosci() As AutoCompleteStringCollection
        ListaWartosci = New AutoCompleteStringCollection
        If "dtSlPowodLikwidacji/dtSlAdres/dtSlLokalizacja/dtSlJednostkaOrganizacyjna/dtSlNazwiskoImie/dtSlStanowisko/dtSlFormaNabycja/dtSlNazwa/".IndexOf(NazwaBazySlownika_) > -1 Then
            If dsEwiZas.Tables(NazwaBazySlownika_).DefaultView.Count > 0 Then
                Dim objRow As DataRow
                For Each objRow In dsEwiZas.Tables(NazwaBazySlownika_).Rows
                    ListaWartosci.Add(objRow("Wartosc").ToString)
                Next
            End If
        Else
            MessageBox.Show("Baza [" & NazwaBazySlownika_ & "] -nie jest obsługiwana przez ten obiekt [SlJednoWartosciowe].", "Komunikat o błędzie", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Function
End Class

''' <summary>
''' Contacts dictionary over dtSlKontakty, keyed and de-duplicated on the Nazwa column.
''' </summary>
Public Class SlKontakty

    ''' <summary>
    ''' Created once per instance and sorted on Nazwa. Because a DataView follows its table, rows
    ''' added later through AddNew are still found.
    ''' </summary>
    Dim oDV As DataView

    Dim NIP_ As String
    Dim Kod_ As String
    Dim Nazwa_ As String
    Dim Osoba_ As String
    Dim TelefonFax_ As String
    Dim Email_ As String
    Dim Www_ As String
    Dim Uwagi_ As String
    Dim Komorka_ As String
    Dim KodPocztowy_ As String
    Dim Poczta_ As String
    Dim Adres_ As String

    ''' <summary>
    ''' dsEwiZas must already hold dtSlKontakty when the object is created; the view is bound to it
    ''' here.
    ''' </summary>
    Public Sub New()
        oDV = New DataView(dsEwiZas.Tables("dtSlKontakty"))
        oDV.Sort = "Nazwa"
    End Sub

    Public Property NIP() As String
        Get
            NIP = NIP_
        End Get
        Set(ByVal Value As String)
            NIP_ = Value
        End Set
    End Property
    Public Property Kod() As String
        Get
            Kod = Kod_
        End Get
        Set(ByVal Value As String)
            Kod_ = Value
        End Set
    End Property
    Public Property Nazwa() As String
        Get
            Nazwa = Nazwa_
        End Get
        Set(ByVal Value As String)
            Nazwa_ = Value
        End Set
    End Property
    Public Property Osoba() As String
        Get
            Osoba = Osoba_
        End Get
        Set(ByVal Value As String)
            Osoba_ = Value
        End Set
    End Property
    Public Property TelefonFax() As String
        Get
            TelefonFax = TelefonFax_
        End Get
        Set(ByVal Value As String)
            TelefonFax_ = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Email = Email_
        End Get
        Set(ByVal Value As String)
            Email_ = Value
        End Set
    End Property
    Public Property Www() As String
        Get
            Www = Www_
        End Get
        Set(ByVal Value As String)
            Www_ = Value
        End Set
    End Property
    Public Property Uwagi() As String
        Get
            Uwagi = Uwagi_
        End Get
        Set(ByVal Value As String)
            Uwagi_ = Value
        End Set
    End Property

    Public Property Komorka() As String
        Get
            Komorka = Komorka_
        End Get
        Set(ByVal Value As String)
            Komorka_ = Value
        End Set
    End Property

    Public Property KodPocztowy() As String
        Get
            KodPocztowy = KodPocztowy_
        End Get
        Set(ByVal Value As String)
            KodPocztowy_ = Value
        End Set
    End Property

    Public Property Poczta() As String
        Get
            Poczta = Poczta_
        End Get
        Set(ByVal Value As String)
            Poczta_ = Value
        End Set
    End Property

    Public Property Adres() As String
        Get
            Adres = Adres_
        End Get
        Set(ByVal Value As String)
            Adres_ = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns False without a message when a contact with the same Nazwa exists. Unlike
    ''' SlJednoWartosciowe, the name has no minimum length here.
    ''' </summary>
    Public Function AddNew() As Boolean
        AddNew = False
        Dim idxFind As Integer
        Dim objRow As DataRow
        idxFind = -1
        idxFind = oDV.Find(Nazwa_)
        If idxFind > -1 Then
            Exit Function
        End If
        ' Each property value is copied into the column of the same name, twelve columns in all.
        objRow = dsEwiZas.Tables("dtSlKontakty").NewRow()
        objRow.BeginEdit()
        objRow.Item("NIP") = NIP_
        objRow.Item("Kod") = Kod_
        objRow.Item("Nazwa") = Nazwa_
        objRow.Item("Osoba") = Osoba_
        objRow.Item("TelefonFax") = TelefonFax_
        objRow.Item("Email") = Email_
        objRow.Item("Www") = Www_
        objRow.Item("Uwagi") = Uwagi_
        objRow.Item("Komorka") = Komorka_
        objRow.Item("KodPocztowy") = KodPocztowy_
        objRow.Item("Poczta") = Poczta_
        objRow.Item("Adres") = Adres_
        objRow.EndEdit()
        dsEwiZas.Tables("dtSlKontakty").Rows.Add(objRow)
        If BazaTyp = "xml" Then
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
        ' Commits the row, so it is no longer flagged as Added.
        dsEwiZas.Tables("dtSlKontakty").AcceptChanges()
        AddNew = True
    End Function

    ''' <summary>
    ''' Loads a contact into the fields by exact Nazwa. Names of five characters or fewer are not
    ''' searched and return False. For example, "ABC" returns False at once, while "Firma1" (six
    ''' characters) is looked up. After a miss the fields keep their previous values.
    ''' </summary>
    Public Function Show(ByVal Nazwa_Kontaktu As String) As Boolean
        Show = False
        If Nazwa_Kontaktu.Length > 5 Then
            Dim idxFind As Integer
            idxFind = -1
            idxFind = oDV.Find(Nazwa_Kontaktu)
            If idxFind > -1 Then
                ' ToString turns DBNull columns into strings, so after a hit every field holds a
                ' String.
                NIP_ = oDV(idxFind).Row("NIP").ToString
                Kod_ = oDV(idxFind).Row("Kod").ToString
                Nazwa_ = oDV(idxFind).Row("Nazwa").ToString
                Osoba_ = oDV(idxFind).Row("Osoba").ToString
                TelefonFax_ = oDV(idxFind).Row("TelefonFax").ToString
                Email_ = oDV(idxFind).Row("Email").ToString
                Www_ = oDV(idxFind).Row("Www").ToString
                Uwagi_ = oDV(idxFind).Row("Uwagi").ToString
                Komorka_ = oDV(idxFind).Row("Komorka").ToString
                KodPocztowy_ = oDV(idxFind).Row("KodPocztowy").ToString
                Poczta_ = oDV(idxFind).Row("Poczta").ToString
                Adres_ = oDV(idxFind).Row("Adres").ToString

                Show = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Lists every contact Nazwa for autocomplete. The count test reads DefaultView, but the loop
    ''' walks the raw Rows collection.
    ''' </summary>
    Public Function ListaWartosci() As AutoCompleteStringCollection
        ListaWartosci = New AutoCompleteStringCollection
        If dsEwiZas.Tables("dtSlKontakty").DefaultView.Count > 0 Then
            Dim objRow As DataRow
            For Each objRow In dsEwiZas.Tables("dtSlKontakty").Rows
                ListaWartosci.Add(objRow("Nazwa").ToString)
            Next
        End If
    End Function
End Class

''' <summary>
''' Dictionary of item kinds over dtSlRodzajuPrzedmiotu, keyed on RodzajPrzedmiotu. Each entry
''' carries KST and KSNT codes with descriptions, paragraphs, a unit and a yearly depreciation rate.
''' </summary>
Public Class SlRodzajuPrzedmiotu

    Dim oDV As DataView

    Dim RodzajPrzedmiotu_ As String
    Dim NrKST_ As String
    Dim NrKSTOpis_ As String
    Dim NrKSNT_ As String
    Dim NrKSNTOpis_ As String
    Dim ParagrafKST_ As String
    Dim ParagrafKSNT_ As String
    Dim Jm_ As String
    ''' <summary>
    ''' Decimal rate. Show stores 0 here when the column is DBNull.
    ''' </summary>
    Dim StawkaRocznaAmortyzacji_ As Decimal

    Public Sub New()
        oDV = New DataView(dsEwiZas.Tables("dtSlRodzajuPrzedmiotu"))
        oDV.Sort = "RodzajPrzedmiotu"
    End Sub

    Public Property RodzajPrzedmiotu() As String
        Get
            RodzajPrzedmiotu = RodzajPrzedmiotu_
        End Get
        Set(ByVal Value As String)
            RodzajPrzedmiotu_ = Value
        End Set
    End Property
    Public Property NrKST() As String
        Get
            NrKST = NrKST_
        End Get
        Set(ByVal Value As String)
            NrKST_ = Value
        End Set
    End Property
    Public Property NrKSTOpis() As String
        Get
            NrKSTOpis = NrKSTOpis_
        End Get
        Set(ByVal Value As String)
            NrKSTOpis_ = Value
        End Set
    End Property
    Public Property NrKSNT() As String
        Get
            NrKSNT = NrKSNT_
        End Get
        Set(ByVal Value As String)
            NrKSNT_ = Value
        End Set
    End Property
    Public Property NrKSNTOpis() As String
        Get
            NrKSNTOpis = NrKSNTOpis_
        End Get
        Set(ByVal Value As String)
            NrKSNTOpis_ = Value
        End Set
    End Property
    Public Property ParagrafKST() As String
        Get
            ParagrafKST = ParagrafKST_
        End Get
        Set(ByVal Value As String)
            ParagrafKST_ = Value
        End Set
    End Property
    Public Property ParagrafKSNT() As String
        Get
            ParagrafKSNT = ParagrafKSNT_
        End Get
        Set(ByVal Value As String)
            ParagrafKSNT_ = Value
        End Set
    End Property

    Public Property Jm() As String
        Get
            Jm = Jm_
        End Get
        Set(ByVal Value As String)
            Jm_ = Value
        End Set
    End Property

    Public Property StawkaRocznaAmortyzacji() As Decimal
        Get
            StawkaRocznaAmortyzacji = StawkaRocznaAmortyzacji_
        End Get
        Set(ByVal Value As Decimal)
            StawkaRocznaAmortyzacji_ = Value
        End Set
    End Property

    ''' <summary>
    ''' Same flow as the other AddNew methods, but a duplicate key shows an information dialog
    ''' before returning False.
    ''' </summary>
    Public Function AddNew() As Boolean
        AddNew = False
        Dim idxFind As Integer
        Dim objRow As DataRow
        idxFind = -1
        idxFind = oDV.Find(RodzajPrzedmiotu_)
        If idxFind > -1 Then
            MessageBox.Show(RodzajPrzedmiotu_ & " jest już w słowniku.", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Function
        End If
        objRow = dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").NewRow()
        objRow.BeginEdit()
        objRow.Item("RodzajPrzedmiotu") = RodzajPrzedmiotu_
        objRow.Item("NrKST") = NrKST_
        objRow.Item("NrKSTOpis") = NrKSTOpis_
        objRow.Item("NrKSNT") = NrKSNT_
        objRow.Item("NrKSNTOpis") = NrKSNTOpis_
        objRow.Item("ParagrafKST") = ParagrafKST_
        objRow.Item("ParagrafKSNT") = ParagrafKSNT_
        objRow.Item("Jm") = Jm_
        objRow.Item("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
        objRow.EndEdit()
        dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Rows.Add(objRow)
        If BazaTyp = "xml" Then
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
        dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").AcceptChanges()
        AddNew = True
    End Function

    ''' <summary>
    ''' The result starts as True and turns False only when Find misses. There is no length check on
    ''' the key.
    ''' </summary>
    Public Function Show(ByVal Nazwa_RodzajPrzedmiotu As String) As Boolean
        Dim idxFind As Integer
        Show = True
        idxFind = -1
        idxFind = oDV.Find(Nazwa_RodzajPrzedmiotu)
        If idxFind > -1 Then
            RodzajPrzedmiotu_ = oDV(idxFind).Row("RodzajPrzedmiotu").ToString
            NrKST_ = oDV(idxFind).Row("NrKST").ToString
            NrKSTOpis_ = oDV(idxFind).Row("NrKSTOpis").ToString
            NrKSNT_ = oDV(idxFind).Row("NrKSNT").ToString
            NrKSNTOpis_ = oDV(idxFind).Row("NrKSNTOpis").ToString
            ParagrafKST_ = oDV(idxFind).Row("ParagrafKST").ToString
            ParagrafKSNT_ = oDV(idxFind).Row("ParagrafKSNT").ToString
            Jm_ = oDV(idxFind).Row("Jm").ToString
            ' CDec cannot convert DBNull, so an empty rate column is read as 0 instead.
            If IsDBNull(oDV(idxFind).Row("StawkaRocznaAmortyzacji")) Then
                StawkaRocznaAmortyzacji_ = 0
            Else
                StawkaRocznaAmortyzacji_ = CDec(oDV(idxFind).Row("StawkaRocznaAmortyzacji"))
            End If
        Else
            Show = False
        End If
    End Function

    ''' <summary>
    ''' Fills NrKSTOpis from dtSlKST by matching NrKST against its Kod column and copying Opis. The
    ''' description is cleared first, so an empty code or a code with no match leaves it empty. For
    ''' example, with NrKST "" the description is "" and no lookup runs. NrKST must be set first,
    ''' because Length is read from it.
    ''' </summary>
    Public Sub ShowNrKSTOpis()
        NrKSTOpis_ = ""
        If NrKST_.Length > 0 Then
            Dim idxFind As Integer
            idxFind = -1
            ' A new view sorted on Kod is built on each call, so it reflects the current dtSlKST
            ' contents.
            Dim DV As New DataView(dsEwiZas.Tables("dtSlKST"))
            DV.Sort = "Kod"
            idxFind = DV.Find(NrKST_)
            If idxFind > -1 Then
                NrKSTOpis_ = DV(idxFind).Row("Opis").ToString
            End If
        End If
    End Sub
End Class

''' <summary>
''' Seller details attached to an item record in dtSprzedawca. There is no duplicate check and no
''' AcceptChanges, so added and changed rows keep their Added or Modified state.
''' </summary>
Public Class Sprzedawca
    ''' <summary>
    ''' AddNew writes its IDPrzedmiot argument to the ID column, not this field. Change leaves ID
    ''' untouched.
    ''' </summary>
    Dim ID_ As Integer
    Dim KodSprzedawca_ As String
    Dim NIPSprzedawca_ As String
    Dim NazwaSprzedawca_ As String
    Dim OsobaSprzedawca_ As String
    Dim TelefonFaxSprzedawca_ As String
    Dim EmailSprzedawca_ As String
    Dim WwwSprzedawca_ As String
    Dim UwagiSprzedawca_ As String
    Dim KodPocztowySprzedawca_ As String
    Dim PocztaSprzedawca_ As String
    Dim AdresSprzedawca_ As String

    Public Property ID() As Integer
        Get
            ID = ID_
        End Get
        Set(ByVal Value As Integer)
            ID_ = Value
        End Set
    End Property
    Public Property KodSprzedawca() As String
        Get
            KodSprzedawca = KodSprzedawca_
        End Get
        Set(ByVal Value As String)
            KodSprzedawca_ = Value
        End Set
    End Property
    Public Property NIPSprzedawca() As String
        Get
            NIPSprzedawca = NIPSprzedawca_
        End Get
        Set(ByVal Value As String)
            NIPSprzedawca_ = Value
        End Set
    End Property
    Public Property NazwaSprzedawca() As String
        Get
            NazwaSprzedawca = NazwaSprzedawca_
        End Get
        Set(ByVal Value As String)
            NazwaSprzedawca_ = Value
        End Set
    End Property
    Public Property OsobaSprzedawca() As String
        Get
            OsobaSprzedawca = OsobaSprzedawca_
        End Get
        Set(ByVal Value As String)
            OsobaSprzedawca_ = Value
        End Set
    End Property
    Public Property TelefonFaxSprzedawca() As String
        Get
            TelefonFaxSprzedawca = TelefonFaxSprzedawca_
        End Get
        Set(ByVal Value As String)
            TelefonFaxSprzedawca_ = Value
        End Set
    End Property
    Public Property EmailSprzedawca() As String
        Get
            EmailSprzedawca = EmailSprzedawca_
        End Get
        Set(ByVal Value As String)
            EmailSprzedawca_ = Value
        End Set
    End Property
    Public Property WwwSprzedawca() As String
        Get
            WwwSprzedawca = WwwSprzedawca_
        End Get
        Set(ByVal Value As String)
            WwwSprzedawca_ = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes UwagiSprzedawca_, which AddNew and Change store in the UwagiSprzedawca
    ''' column.
    ''' </summary>
    Public Property Uwagi() As String
        Get
            Uwagi = UwagiSprzedawca_
        End Get
        Set(ByVal Value As String)
            UwagiSprzedawca_ = Value
        End Set
    End Property
    Public Property KodPocztowySprzedawca() As String
        Get
            KodPocztowySprzedawca = KodPocztowySprzedawca_
        End Get
        Set(ByVal Value As String)
            KodPocztowySprzedawca_ = Value
        End Set
    End Property
    Public Property PocztaSprzedawca() As String
        Get
            PocztaSprzedawca = PocztaSprzedawca_
        End Get
        Set(ByVal Value As String)
            PocztaSprzedawca_ = Value
        End Set
    End Property
    Public Property AdresSprzedawca() As String
        Get
            AdresSprzedawca = AdresSprzedawca_
        End Get
        Set(ByVal Value As String)
            AdresSprzedawca_ = Value
        End Set
    End Property

    ''' <summary>
    ''' Appends a new seller row on every call; calling it twice with the same IDPrzedmiot gives two
    ''' rows. The row is not committed, so it stays in the Added state.
    ''' </summary>
    Public Sub AddNew(ByVal IDPrzedmiot As Integer)
        Dim objRow As DataRow
        objRow = dsEwiZas.Tables("dtSprzedawca").NewRow()
        objRow.BeginEdit()
        objRow.Item("ID") = IDPrzedmiot
        objRow.Item("KodSprzedawca") = KodSprzedawca_
        objRow.Item("NIPSprzedawca") = NIPSprzedawca_
        objRow.Item("NazwaSprzedawca") = NazwaSprzedawca_
        objRow.Item("OsobaSprzedawca") = OsobaSprzedawca_
        objRow.Item("TelefonFaxSprzedawca") = TelefonFaxSprzedawca_
        objRow.Item("EmailSprzedawca") = EmailSprzedawca_
        objRow.Item("WwwSprzedawca") = WwwSprzedawca_
        objRow.Item("UwagiSprzedawca") = UwagiSprzedawca_
        objRow.Item("KodPocztowySprzedawca") = KodPocztowySprzedawca_
        objRow.Item("PocztaSprzedawca") = PocztaSprzedawca_
        objRow.Item("AdresSprzedawca") = AdresSprzedawca_
        objRow.EndEdit()
        dsEwiZas.Tables("dtSprzedawca").Rows.Add(objRow)
        If BazaTyp = "xml" Then
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
    End Sub

    ''' <summary>
    ''' Overwrites every seller column of the given row except ID with the current field values. It
    ''' returns the same DataRowView it received. EndEdit commits the edit to the row, which leaves
    ''' an Unchanged row Modified.
    ''' </summary>
    Public Function Change(ByVal objRow As DataRowView) As DataRowView
        objRow.BeginEdit()
        objRow.Item("KodSprzedawca") = KodSprzedawca_
        objRow.Item("NIPSprzedawca") = NIPSprzedawca_
        objRow.Item("NazwaSprzedawca") = NazwaSprzedawca_
        objRow.Item("OsobaSprzedawca") = OsobaSprzedawca_
        objRow.Item("TelefonFaxSprzedawca") = TelefonFaxSprzedawca_
        objRow.Item("EmailSprzedawca") = EmailSprzedawca_
        objRow.Item("WwwSprzedawca") = WwwSprzedawca_
        objRow.Item("UwagiSprzedawca") = UwagiSprzedawca_
        objRow.Item("KodPocztowySprzedawca") = KodPocztowySprzedawca_
        objRow.Item("PocztaSprzedawca") = PocztaSprzedawca_
        objRow.Item("AdresSprzedawca") = AdresSprzedawca_
        objRow.EndEdit()
        ' The edit has already been applied; an unknown BazaTyp only shows a message.
        If BazaTyp = "xml" Then
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
        Return objRow
    End Function
End Class
