''' <summary>
''' Holds one inventory item as a set of property-backed fields and moves them into the dtPrzedmiot
''' table of the shared Globalne.dsEwiZas data set. A caller fills the properties, then calls either
''' AddNew to append a new row or Change to overwrite an existing row view, either fully or only for
''' its acquisition and amortization columns. Each column is addressed by the field's name without
''' the trailing underscore, so every such column must exist in the table or the indexer throws. The
''' other functions only read the same table: IsNrKSTiNT and MaxPozKSTiNT check positions within one
''' NrKSTiNT number, MaxNrOT proposes the next NrOT, and RowViewPrzedmiot looks a row up by ID.
''' After each write the code only inspects Globalne.BazaTyp; for "xml" and "sql" it does nothing
''' further.
''' </summary>
Public Class Przedmiot
    ''' <summary>
    ''' Has no setter, so outside code cannot change it. AddNew does not write into this field: it
    ''' returns the ID read back from the stored row.
    ''' </summary>
    Private ID_ As Int32
    Public ReadOnly Property ID() As Int32
        Get
            Return ID_
        End Get
    End Property

    '**** DANE NABYCIA ****
    Private SrodekTrwaly_ As Boolean
    ''' <summary>
    ''' SrodekTrwaly and IT go to Boolean columns of the same name. Being value types, they write
    ''' False whenever the caller never set them.
    ''' </summary>
    Public Property SrodekTrwaly() As Boolean
        Get
            Return SrodekTrwaly_
        End Get
        Set(ByVal Value As Boolean)
            SrodekTrwaly_ = Value
        End Set
    End Property
    Private IT_ As Boolean
    Public Property IT() As Boolean
        Get
            Return IT_
        End Get
        Set(ByVal Value As Boolean)
            IT_ = Value
        End Set
    End Property
    Private RodzajPrzedmiotu_ As String
    Public Property RodzajPrzedmiotu() As String
        Get
            Return RodzajPrzedmiotu_
        End Get
        Set(ByVal Value As String)
            RodzajPrzedmiotu_ = Value
        End Set
    End Property
    Private NrKSTiNT_ As String
    ''' <summary>
    ''' Groups items for the position helpers. IsNrKSTiNT and MaxPozKSTiNT filter dtPrzedmiot by an
    ''' exact text match on this column.
    ''' </summary>
    Public Property NrKSTiNT() As String
        Get
            Return NrKSTiNT_
        End Get
        Set(ByVal Value As String)
            NrKSTiNT_ = Value
        End Set
    End Property
    Private Pozycja_ As String
    ''' <summary>
    ''' Kept as text here, while IsNrKSTiNT and MaxPozKSTiNT treat the stored column as a number. A
    ''' value such as "3" works with both, and IsNrKSTiNT accepts "0" without any lookup.
    ''' </summary>
    Public Property Pozycja() As String
        Get
            Return Pozycja_
        End Get
        Set(ByVal Value As String)
            Pozycja_ = Value
        End Set
    End Property
    Private Nazwa_ As String
    Public Property Nazwa() As String
        Get
            Return Nazwa_
        End Get
        Set(ByVal Value As String)
            Nazwa_ = Value
        End Set
    End Property
    Private Ilosc_ As Decimal
    Public Property Ilosc() As Decimal
        Get
            Return Ilosc_
        End Get
        Set(ByVal Value As Decimal)
            Ilosc_ = Value
        End Set
    End Property
    Private CenaJednostkowa_ As Decimal
    Public Property CenaJednostkowa() As Decimal
        Get
            Return CenaJednostkowa_
        End Get
        Set(ByVal Value As Decimal)
            CenaJednostkowa_ = Value
        End Set
    End Property
    Private Wartosc_ As Decimal
    ''' <summary>
    ''' Stored exactly as given. Nothing in this class derives it from Ilosc and CenaJednostkowa, so
    ''' the caller keeps the three consistent.
    ''' </summary>
    Public Property Wartosc() As Decimal
        Get
            Return Wartosc_
        End Get
        Set(ByVal Value As Decimal)
            Wartosc_ = Value
        End Set
    End Property
    Private Jm_ As String
    Public Property Jm() As String
        Get
            Return Jm_
        End Get
        Set(ByVal Value As String)
            Jm_ = Value
        End Set
    End Property
    Private Foto_ As String
    Public Property Foto() As String
        Get
            Return Foto_
        End Get
        Set(ByVal Value As String)
            Foto_ = Value
        End Set
    End Property
    Private NrSeryjny_ As String
    Public Property NrSeryjny() As String
        Get
            Return NrSeryjny_
        End Get
        Set(ByVal Value As String)
            NrSeryjny_ = Value
        End Set
    End Property
    Private NrProduktu_ As String
    Public Property NrProduktu() As String
        Get
            Return NrProduktu_
        End Get
        Set(ByVal Value As String)
            NrProduktu_ = Value
        End Set
    End Property
    Private Status_ As String
    ''' <summary>
    ''' Free text written unchanged. No method here branches on its value.
    ''' </summary>
    Public Property Status() As String
        Get
            Return Status_
        End Get
        Set(ByVal Value As String)
            Status_ = Value
        End Set
    End Property
    Private IDParent_ As Int32
    ''' <summary>
    ''' IDParent and IDChildren are plain Int32 values, 0 when never set. Nothing in this class
    ''' checks that a row with that ID exists.
    ''' </summary>
    Public Property IDParent() As Int32
        Get
            Return IDParent_
        End Get
        Set(ByVal Value As Int32)
            IDParent_ = Value
        End Set
    End Property
    Private IDChildren_ As Int32
    Public Property IDChildren() As Int32
        Get
            Return IDChildren_
        End Get
        Set(ByVal Value As Int32)
            IDChildren_ = Value
        End Set
    End Property
    Private Lokalizacja_ As String
    Public Property Lokalizacja() As String
        Get
            Return Lokalizacja_
        End Get
        Set(ByVal Value As String)
            Lokalizacja_ = Value
        End Set
    End Property
    Private Adres_ As String
    Public Property Adres() As String
        Get
            Return Adres_
        End Get
        Set(ByVal Value As String)
            Adres_ = Value
        End Set
    End Property
    Private JednostkaOrganizacyjna_ As String
    Public Property JednostkaOrganizacyjna() As String
        Get
            Return JednostkaOrganizacyjna_
        End Get
        Set(ByVal Value As String)
            JednostkaOrganizacyjna_ = Value
        End Set
    End Property
    Private NazwiskoImie_ As String
    Public Property NazwiskoImie() As String
        Get
            Return NazwiskoImie_
        End Get
        Set(ByVal Value As String)
            NazwiskoImie_ = Value
        End Set
    End Property
    Private Stanowisko_ As String
    Public Property Stanowisko() As String
        Get
            Return Stanowisko_
        End Get
        Set(ByVal Value As String)
            Stanowisko_ = Value
        End Set
    End Property
    Private FormaNabycja_ As String
    ''' <summary>
    ''' FormaNabycja through OpisNabycja are the acquisition fields that Change writes for the
    ''' "amortyzacja" range. The other acquisition fields are written only by AddNew or by Change
    ''' with "all".
    ''' </summary>
    Public Property FormaNabycja() As String
        Get
            Return FormaNabycja_
        End Get
        Set(ByVal Value As String)
            FormaNabycja_ = Value
        End Set
    End Property
    Private DataNabycja_ As Date
    ''' <summary>
    ''' Date is a value type, so an unset date is written as Date's default value rather than left
    ''' empty in the row.
    ''' </summary>
    Public Property DataNabycja() As Date
        Get
            Return DataNabycja_
        End Get
        Set(ByVal Value As Date)
            DataNabycja_ = Value
        End Set
    End Property
    Private NrFaktury_ As String
    Public Property NrFaktury() As String
        Get
            Return NrFaktury_
        End Get
        Set(ByVal Value As String)
            NrFaktury_ = Value
        End Set
    End Property
    Private Paragraf_ As String
    Public Property Paragraf() As String
        Get
            Return Paragraf_
        End Get
        Set(ByVal Value As String)
            Paragraf_ = Value
        End Set
    End Property
    Private PozycjaKsiegowa_ As String
    Public Property PozycjaKsiegowa() As String
        Get
            Return PozycjaKsiegowa_
        End Get
        Set(ByVal Value As String)
            PozycjaKsiegowa_ = Value
        End Set
    End Property
    Private OpisNabycja_ As String
    Public Property OpisNabycja() As String
        Get
            Return OpisNabycja_
        End Get
        Set(ByVal Value As String)
            OpisNabycja_ = Value
        End Set
    End Property

    'GWARANCJA
    Private DataOdGwarancja_ As Date
    Public Property DataOdGwarancja() As Date
        Get
            Return DataOdGwarancja_
        End Get
        Set(ByVal Value As Date)
            DataOdGwarancja_ = Value
        End Set
    End Property
    Private OkresGwarancja_ As Int16
    ''' <summary>
    ''' Int16, so the stored warranty period cannot exceed 32767.
    ''' </summary>
    Public Property OkresGwarancja() As Int16
        Get
            Return OkresGwarancja_
        End Get
        Set(ByVal Value As Int16)
            OkresGwarancja_ = Value
        End Set
    End Property
    Private DataDoGwarancja_ As Date
    ''' <summary>
    ''' Stored independently of DataOdGwarancja and OkresGwarancja. Nothing here computes the end
    ''' date from the start and the period.
    ''' </summary>
    Public Property DataDoGwarancja() As Date
        Get
            Return DataDoGwarancja_
        End Get
        Set(ByVal Value As Date)
            DataDoGwarancja_ = Value
        End Set
    End Property
    Private RodzajGwarancja_ As String
    Public Property RodzajGwarancja() As String
        Get
            Return RodzajGwarancja_
        End Get
        Set(ByVal Value As String)
            RodzajGwarancja_ = Value
        End Set
    End Property
    Private Zasieg_ As String
    Public Property Zasieg() As String
        Get
            Return Zasieg_
        End Get
        Set(ByVal Value As String)
            Zasieg_ = Value
        End Set
    End Property
    'GWARANCJA

    'OPERACJA TECHNICZNA
    Private NrOT_ As String
    ''' <summary>
    ''' Text here, but MaxNrOT converts every non-empty stored NrOT to Single. A value that is not a
    ''' number makes that helper throw.
    ''' </summary>
    Public Property NrOT() As String
        Get
            Return NrOT_
        End Get
        Set(ByVal Value As String)
            NrOT_ = Value
        End Set
    End Property
    Private DataOT_ As Date
    Public Property DataOT() As Date
        Get
            Return DataOT_
        End Get
        Set(ByVal Value As Date)
            DataOT_ = Value
        End Set
    End Property
    Private WartoscNabyciaOT_ As Decimal
    Public Property WartoscNabyciaOT() As Decimal
        Get
            Return WartoscNabyciaOT_
        End Get
        Set(ByVal Value As Decimal)
            WartoscNabyciaOT_ = Value
        End Set
    End Property
    Private KosztyOT_ As Decimal
    Public Property KosztyOT() As Decimal
        Get
            Return KosztyOT_
        End Get
        Set(ByVal Value As Decimal)
            KosztyOT_ = Value
        End Set
    End Property
    Private WartoscSzacunkowaOT_ As Decimal
    Public Property WartoscSzacunkowaOT() As Decimal
        Get
            Return WartoscSzacunkowaOT_
        End Get
        Set(ByVal Value As Decimal)
            WartoscSzacunkowaOT_ = Value
        End Set
    End Property
    Private OpisOT_ As String
    Public Property OpisOT() As String
        Get
            Return OpisOT_
        End Get
        Set(ByVal Value As String)
            OpisOT_ = Value
        End Set
    End Property
    'OPERACJA TECHNICZNA

    'LIKWIDACJA
    Private PowodLikwidacji_ As String
    ''' <summary>
    ''' The disposal fields reach an existing row only through Change with "all". The "amortyzacja"
    ''' range leaves them as they are.
    ''' </summary>
    Public Property PowodLikwidacji() As String
        Get
            Return PowodLikwidacji_
        End Get
        Set(ByVal Value As String)
            PowodLikwidacji_ = Value
        End Set
    End Property
    Private DataLikwidacji_ As Date
    Public Property DataLikwidacji() As Date
        Get
            Return DataLikwidacji_
        End Get
        Set(ByVal Value As Date)
            DataLikwidacji_ = Value
        End Set
    End Property
    Private DowodLikwidacji_ As String
    Public Property DowodLikwidacji() As String
        Get
            Return DowodLikwidacji_
        End Get
        Set(ByVal Value As String)
            DowodLikwidacji_ = Value
        End Set
    End Property
    Private NrLikwidacji_ As String
    Public Property NrLikwidacji() As String
        Get
            Return NrLikwidacji_
        End Get
        Set(ByVal Value As String)
            NrLikwidacji_ = Value
        End Set
    End Property
    Private OpisLikwidacji_ As String
    Public Property OpisLikwidacji() As String
        Get
            Return OpisLikwidacji_
        End Get
        Set(ByVal Value As String)
            OpisLikwidacji_ = Value
        End Set
    End Property
    'LIKWIDACJA

    'AMORTYZACJA
    Private WartoscAmortyzacji_ As Decimal
    ''' <summary>
    ''' Change with "amortyzacja" writes the amortization columns listed in that case together with
    ''' the acquisition fields from FormaNabycja on.
    ''' </summary>
    Public Property WartoscAmortyzacji() As Decimal
        Get
            Return WartoscAmortyzacji_
        End Get
        Set(ByVal Value As Decimal)
            WartoscAmortyzacji_ = Value
        End Set
    End Property
    Private KST_ As String
    Public Property KST() As String
        Get
            Return KST_
        End Get
        Set(ByVal Value As String)
            KST_ = Value
        End Set
    End Property
    Private KSTOpis_ As String
    Public Property KSTOpis() As String
        Get
            Return KSTOpis_
        End Get
        Set(ByVal Value As String)
            KSTOpis_ = Value
        End Set
    End Property
    Private KluczKlasyfikacji_ As String
    Public Property KluczKlasyfikacji() As String
        Get
            Return KluczKlasyfikacji_
        End Get
        Set(ByVal Value As String)
            KluczKlasyfikacji_ = Value
        End Set
    End Property
    Private RokOdAmortyzacja_ As Int16
    ''' <summary>
    ''' Start and end of amortization are split into year and month pairs. Each pair is written as
    ''' given to its own Int16 column.
    ''' </summary>
    Public Property RokOdAmortyzacja() As Int16
        Get
            Return RokOdAmortyzacja_
        End Get
        Set(ByVal Value As Int16)
            RokOdAmortyzacja_ = Value
        End Set
    End Property
    Private MiesiacOdAmortyzacja_ As Int16
    Public Property MiesiacOdAmortyzacja() As Int16
        Get
            Return MiesiacOdAmortyzacja_
        End Get
        Set(ByVal Value As Int16)
            MiesiacOdAmortyzacja_ = Value
        End Set
    End Property
    Private RokDoAmortyzacja_ As Int16
    Public Property RokDoAmortyzacja() As Int16
        Get
            Return RokDoAmortyzacja_
        End Get
        Set(ByVal Value As Int16)
            RokDoAmortyzacja_ = Value
        End Set
    End Property
    Private MiesiacDoAmortyzacja_ As Int16
    Public Property MiesiacDoAmortyzacja() As Int16
        Get
            Return MiesiacDoAmortyzacja_
        End Get
        Set(ByVal Value As Int16)
            MiesiacDoAmortyzacja_ = Value
        End Set
    End Property
    Private WartoscKoncaAmortyzacji_ As Decimal
    Public Property WartoscKoncaAmortyzacji() As Decimal
        Get
            Return WartoscKoncaAmortyzacji_
        End Get
        Set(ByVal Value As Decimal)
            WartoscKoncaAmortyzacji_ = Value
        End Set
    End Property
    Private StawkaRocznaAmortyzacji_ As Decimal
    ''' <summary>
    ''' StawkaRocznaAmortyzacji and PodwyzszenieStawkiAmortyzacji are stored as given. No amount is
    ''' computed from them in this class.
    ''' </summary>
    Public Property StawkaRocznaAmortyzacji() As Decimal
        Get
            Return StawkaRocznaAmortyzacji_
        End Get
        Set(ByVal Value As Decimal)
            StawkaRocznaAmortyzacji_ = Value
        End Set
    End Property
    Private PodwyzszenieStawkiAmortyzacji_ As Decimal
    Public Property PodwyzszenieStawkiAmortyzacji() As Decimal
        Get
            Return PodwyzszenieStawkiAmortyzacji_
        End Get
        Set(ByVal Value As Decimal)
            PodwyzszenieStawkiAmortyzacji_ = Value
        End Set
    End Property
    Private RodzajAmortyzacji_ As String
    Public Property RodzajAmortyzacji() As String
        Get
            Return RodzajAmortyzacji_
        End Get
        Set(ByVal Value As String)
            RodzajAmortyzacji_ = Value
        End Set
    End Property
    Private OkresAmortyzacji_ As Int16
    Public Property OkresAmortyzacji() As Int16
        Get
            Return OkresAmortyzacji_
        End Get
        Set(ByVal Value As Int16)
            OkresAmortyzacji_ = Value
        End Set
    End Property


    'PRODUCENT
    Private KodProducent_ As String
    ''' <summary>
    ''' The producer fields mirror the seller fields one for one, and both sets are written by
    ''' AddNew and by Change with "all".
    ''' </summary>
    Public Property KodProducent() As String
        Get
            Return KodProducent_
        End Get
        Set(ByVal Value As String)
            KodProducent_ = Value
        End Set
    End Property
    Private NIPProducent_ As String
    Public Property NIPProducent() As String
        Get
            Return NIPProducent_
        End Get
        Set(ByVal Value As String)
            NIPProducent_ = Value
        End Set
    End Property
    Private NazwaProducent_ As String
    Public Property NazwaProducent() As String
        Get
            Return NazwaProducent_
        End Get
        Set(ByVal Value As String)
            NazwaProducent_ = Value
        End Set
    End Property
    Private OsobaProducent_ As String
    Public Property OsobaProducent() As String
        Get
            Return OsobaProducent_
        End Get
        Set(ByVal Value As String)
            OsobaProducent_ = Value
        End Set
    End Property
    Private TelefonFaxProducent_ As String
    Public Property TelefonFaxProducent() As String
        Get
            Return TelefonFaxProducent_
        End Get
        Set(ByVal Value As String)
            TelefonFaxProducent_ = Value
        End Set
    End Property
    Private EmailProducent_ As String
    Public Property EmailProducent() As String
        Get
            Return EmailProducent_
        End Get
        Set(ByVal Value As String)
            EmailProducent_ = Value
        End Set
    End Property
    Private WwwProducent_ As String
    Public Property WwwProducent() As String
        Get
            Return WwwProducent_
        End Get
        Set(ByVal Value As String)
            WwwProducent_ = Value
        End Set
    End Property
    Private UwagiProducent_ As String
    Public Property UwagiProducent() As String
        Get
            Return UwagiProducent_
        End Get
        Set(ByVal Value As String)
            UwagiProducent_ = Value
        End Set
    End Property

    Private KodPocztowyProducent_ As String
    Public Property KodPocztowyProducent() As String
        Get
            Return KodPocztowyProducent_
        End Get
        Set(ByVal Value As String)
            KodPocztowyProducent_ = Value
        End Set
    End Property

    Private PocztaProducent_ As String
    Public Property PocztaProducent() As String
        Get
            Return PocztaProducent_
        End Get
        Set(ByVal Value As String)
            PocztaProducent_ = Value
        End Set
    End Property

    Private AdresProducent_ As String
    Public Property AdresProducent() As String
        Get
            Return AdresProducent_
        End Get
        Set(ByVal Value As String)
            AdresProducent_ = Value
        End Set
    End Property


    'SPRZEDAWCA
    Private KodSprzedawca_ As String
    ''' <summary>
    ''' Seller counterpart of the producer group above, written to columns ending in Sprzedawca.
    ''' </summary>
    Public Property KodSprzedawca() As String
        Get
            Return KodSprzedawca_
        End Get
        Set(ByVal Value As String)
            KodSprzedawca_ = Value
        End Set
    End Property
    Private NIPSprzedawca_ As String
    Public Property NIPSprzedawca() As String
        Get
            Return NIPSprzedawca_
        End Get
        Set(ByVal Value As String)
            NIPSprzedawca_ = Value
        End Set
    End Property
    Private NazwaSprzedawca_ As String
    Public Property NazwaSprzedawca() As String
        Get
            Return NazwaSprzedawca_
        End Get
        Set(ByVal Value As String)
            NazwaSprzedawca_ = Value
        End Set
    End Property
    Private OsobaSprzedawca_ As String
    Public Property OsobaSprzedawca() As String
        Get
            Return OsobaSprzedawca_
        End Get
        Set(ByVal Value As String)
            OsobaSprzedawca_ = Value
        End Set
    End Property
    Private TelefonFaxSprzedawca_ As String
    Public Property TelefonFaxSprzedawca() As String
        Get
            Return TelefonFaxSprzedawca_
        End Get
        Set(ByVal Value As String)
            TelefonFaxSprzedawca_ = Value
        End Set
    End Property
    Private EmailSprzedawca_ As String
    Public Property EmailSprzedawca() As String
        Get
            Return EmailSprzedawca_
        End Get
        Set(ByVal Value As String)
            EmailSprzedawca_ = Value
        End Set
    End Property
    Private WwwSprzedawca_ As String
    Public Property WwwSprzedawca() As String
        Get
            Return WwwSprzedawca_
        End Get
        Set(ByVal Value As String)
            WwwSprzedawca_ = Value
        End Set
    End Property
    Private UwagiSprzedawca_ As String
    Public Property UwagiSprzedawca() As String
        Get
            Return UwagiSprzedawca_
        End Get
        Set(ByVal Value As String)
            UwagiSprzedawca_ = Value
        End Set
    End Property

    Private KodPocztowySprzedawca_ As String
    Public Property KodPocztowySprzedawca() As String
        Get
            Return KodPocztowySprzedawca_
        End Get
        Set(ByVal Value As String)
            KodPocztowySprzedawca_ = Value
        End Set
    End Property

    Private PocztaSprzedawca_ As String
    Public Property PocztaSprzedawca() As String
        Get
            Return PocztaSprzedawca_
        End Get
        Set(ByVal Value As String)
            PocztaSprzedawca_ = Value
        End Set
    End Property

    Private AdresSprzedawca_ As String
    Public Property AdresSprzedawca() As String
        Get
            Return AdresSprzedawca_
        End Get
        Set(ByVal Value As String)
            AdresSprzedawca_ = Value
        End Set
    End Property

    Private Ubezpieczony_ As Boolean
    ''' <summary>
    ''' AddNew writes this column for every new row, but on an existing row only Change with "all"
    ''' writes it.
    ''' </summary>
    Public Property Ubezpieczony() As Boolean
        Get
            Return Ubezpieczony_
        End Get
        Set(ByVal Value As Boolean)
            Ubezpieczony_ = Value
        End Set
    End Property

#Region " Add New Method "
    ''' <summary>
    ''' Builds a row from the dtPrzedmiot schema, copies every field into it, appends it to the
    ''' table and returns the ID the stored row holds.
    ''' </summary>
    Public Function AddNew() As Int32
        ' NewRow only gives a detached row that matches the table's columns. The row is not part
        ' of the table until Rows.Add below.
        Dim rowNew As DataRow = Globalne.dsEwiZas.Tables("dtPrzedmiot").NewRow()
        ' Holds the assignments as proposed values, so the row receives them together at EndEdit.
        rowNew.BeginEdit()

        'nabycie
        rowNew("SrodekTrwaly") = SrodekTrwaly_
        rowNew("IT") = IT_
        rowNew("RodzajPrzedmiotu") = RodzajPrzedmiotu_
        rowNew("NrKSTiNT") = NrKSTiNT_
        rowNew("Pozycja") = Pozycja_
        rowNew("Nazwa") = Nazwa_
        rowNew("Ilosc") = Ilosc_
        rowNew("CenaJednostkowa") = CenaJednostkowa_
        rowNew("Wartosc") = Wartosc_
        rowNew("Jm") = Jm_
        rowNew("Foto") = Foto_
        rowNew("NrSeryjny") = NrSeryjny_
        rowNew("NrProduktu") = NrProduktu_
        rowNew("Status") = Status_
        rowNew("IDParent") = IDParent_
        rowNew("IDChildren") = IDChildren_
        rowNew("Lokalizacja") = Lokalizacja_
        rowNew("Adres") = Adres_
        rowNew("JednostkaOrganizacyjna") = JednostkaOrganizacyjna_
        rowNew("NazwiskoImie") = NazwiskoImie_
        rowNew("Stanowisko") = Stanowisko_
        rowNew("FormaNabycja") = FormaNabycja_
        rowNew("DataNabycja") = DataNabycja_
        rowNew("NrFaktury") = NrFaktury_
        rowNew("Paragraf") = Paragraf_
        rowNew("PozycjaKsiegowa") = PozycjaKsiegowa_
        rowNew("OpisNabycja") = OpisNabycja_

        'GWARANCJA
        rowNew("DataOdGwarancja") = DataOdGwarancja_
        rowNew("OkresGwarancja") = OkresGwarancja_
        rowNew("DataDoGwarancja") = DataDoGwarancja_
        rowNew("RodzajGwarancja") = RodzajGwarancja_
        rowNew("Zasieg") = Zasieg_
        'GWARANCJA

        'OPERACJA TECHNICZNA
        rowNew("NrOT") = NrOT_
        rowNew("DataOT") = DataOT_
        rowNew("WartoscNabyciaOT") = WartoscNabyciaOT_
        rowNew("KosztyOT") = KosztyOT_
        rowNew("WartoscSzacunkowaOT") = WartoscSzacunkowaOT_
        rowNew("OpisOT") = OpisOT_

        'LIKWIDACJA
        rowNew("NrLikwidacji") = NrLikwidacji_
        rowNew("PowodLikwidacji") = PowodLikwidacji_
        rowNew("DataLikwidacji") = DataLikwidacji_
        rowNew("DowodLikwidacji") = DowodLikwidacji_
        rowNew("NrLikwidacji") = NrLikwidacji_
        rowNew("OpisLikwidacji") = OpisLikwidacji_

        'AMORTYZACJA
        rowNew("WartoscAmortyzacji") = WartoscAmortyzacji_
        rowNew("KST") = KST_
        rowNew("KSTOpis") = KSTOpis_
        rowNew("RokOdAmortyzacja") = RokOdAmortyzacja_
        rowNew("MiesiacOdAmortyzacja") = MiesiacOdAmortyzacja_
        rowNew("RokDoAmortyzacja") = RokDoAmortyzacja_
        rowNew("MiesiacDoAmortyzacja") = MiesiacDoAmortyzacja_
        rowNew("WartoscKoncaAmortyzacji") = WartoscKoncaAmortyzacji_
        rowNew("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
        rowNew("PodwyzszenieStawkiAmortyzacji") = PodwyzszenieStawkiAmortyzacji_
        rowNew("RodzajAmortyzacji") = RodzajAmortyzacji_
        rowNew("OkresAmortyzacji") = OkresAmortyzacji_

        'PRODUCENT
        rowNew("KodProducent") = KodProducent_
        rowNew("NIPProducent") = NIPProducent_
        rowNew("NazwaProducent") = NazwaProducent_
        rowNew("OsobaProducent") = OsobaProducent_
        rowNew("TelefonFaxProducent") = TelefonFaxProducent_
        rowNew("EmailProducent") = EmailProducent_
        rowNew("WwwProducent") = WwwProducent_
        rowNew("UwagiProducent") = UwagiProducent_

        rowNew("KodPocztowyProducent") = KodPocztowyProducent_
        rowNew("PocztaProducent") = PocztaProducent_
        rowNew("AdresProducent") = AdresProducent_

        'SPRZEDAWCA
        rowNew("KodSprzedawca") = KodSprzedawca_
        rowNew("NIPSprzedawca") = NIPSprzedawca_
        rowNew("NazwaSprzedawca") = NazwaSprzedawca_
        rowNew("OsobaSprzedawca") = OsobaSprzedawca_
        rowNew("TelefonFaxSprzedawca") = TelefonFaxSprzedawca_
        rowNew("EmailSprzedawca") = EmailSprzedawca_
        rowNew("WwwSprzedawca") = WwwSprzedawca_
        rowNew("UwagiSprzedawca") = UwagiSprzedawca_

        rowNew("KodPocztowySprzedawca") = KodPocztowySprzedawca_
        rowNew("PocztaSprzedawca") = PocztaSprzedawca_
        rowNew("AdresSprzedawca") = AdresSprzedawca_

        'UBEZPIECZENIE
        rowNew("Ubezpieczony") = Ubezpieczony_

        ' Commits the proposed values before the row is appended, so the table receives it already
        ' filled.
        rowNew.EndEdit()

        ' From here the row belongs to the table with state Added. If a value breaks a constraint
        ' of the table, this call throws and the row is not added.
        Globalne.dsEwiZas.Tables("dtPrzedmiot").Rows.Add(rowNew)

        ' Only looks at the storage type. For "xml" and "sql" nothing more happens here. Any other
        ' value shows a message box, yet the row stays in the table and the ID is still returned.
        Select Case Globalne.BazaTyp
            Case "xml"
            Case "sql"
            Case Else
                System.Windows.Forms.MessageBox.Show("Błąd typu bazy.")

        End Select

        ' Read after Rows.Add, so any value the table supplies when the row is added is what comes
        ' back. If the ID column is still DBNull, the conversion throws.
        Return CType(rowNew("ID"), Int32)
    End Function
#End Region

    ''' <summary>
    ''' Writes the fields into the given row view and returns that same view, with Zakres choosing
    ''' the columns. Zakres is lowered before the match, so "ALL" and "all" behave alike, and a
    ''' Nothing Zakres makes ToLower throw. The "all" range writes the same columns as AddNew,
    ''' "amortyzacja" writes a subset, and any other value writes nothing while still opening and
    ''' closing the edit.
    ''' </summary>
    Public Function Change(ByVal objRow As DataRowView, Optional ByVal Zakres As String = "all") As DataRowView

        ' Keeps the new values pending, so they are committed together at EndEdit instead of
        ' column by column.
        objRow.BeginEdit()
        Select Case Zakres.ToLower
            Case "all"

                'nabycie
                objRow("SrodekTrwaly") = SrodekTrwaly_
                objRow("IT") = IT_
                objRow("RodzajPrzedmiotu") = RodzajPrzedmiotu_
                objRow("NrKSTiNT") = NrKSTiNT_
                objRow("Pozycja") = Pozycja_
                objRow("Nazwa") = Nazwa_
                objRow("Ilosc") = Ilosc_
                objRow("CenaJednostkowa") = CenaJednostkowa_
                objRow("Wartosc") = Wartosc_
                objRow("Jm") = Jm_
                objRow("Foto") = Foto_
                objRow("NrSeryjny") = NrSeryjny_
                objRow("NrProduktu") = NrProduktu_
                objRow("Status") = Status_
                objRow("IDParent") = IDParent_
                objRow("IDChildren") = IDChildren_
                objRow("Lokalizacja") = Lokalizacja_
                objRow("Adres") = Adres_
                objRow("JednostkaOrganizacyjna") = JednostkaOrganizacyjna_
                objRow("NazwiskoImie") = NazwiskoImie_
                objRow("Stanowisko") = Stanowisko_
                objRow("FormaNabycja") = FormaNabycja_
                objRow("DataNabycja") = DataNabycja_
                objRow("NrFaktury") = NrFaktury_
                objRow("Paragraf") = Paragraf_
                objRow("PozycjaKsiegowa") = PozycjaKsiegowa_
                objRow("OpisNabycja") = OpisNabycja_

                'GWARANCJA
                objRow("DataOdGwarancja") = DataOdGwarancja_
                objRow("OkresGwarancja") = OkresGwarancja_
                objRow("DataDoGwarancja") = DataDoGwarancja_
                objRow("RodzajGwarancja") = RodzajGwarancja_
                objRow("Zasieg") = Zasieg_
                'GWARANCJA

                'OPERACJA TECHNICZNA
                objRow("NrOT") = NrOT_
                objRow("DataOT") = DataOT_
                objRow("WartoscNabyciaOT") = WartoscNabyciaOT_
                objRow("KosztyOT") = KosztyOT_
                objRow("WartoscSzacunkowaOT") = WartoscSzacunkowaOT_
                objRow("OpisOT") = OpisOT_

                'LIKWIDACJA
                objRow("NrLikwidacji") = NrLikwidacji_
                objRow("PowodLikwidacji") = PowodLikwidacji_
                objRow("DataLikwidacji") = DataLikwidacji_
                objRow("DowodLikwidacji") = DowodLikwidacji_
                objRow("NrLikwidacji") = NrLikwidacji_
                objRow("OpisLikwidacji") = OpisLikwidacji_

                'AMORTYZACJA
                objRow("WartoscAmortyzacji") = WartoscAmortyzacji_
                objRow("KST") = KST_
                objRow("KSTOpis") = KSTOpis_
                objRow("RokOdAmortyzacja") = RokOdAmortyzacja_
                objRow("MiesiacOdAmortyzacja") = MiesiacOdAmortyzacja_
                objRow("RokDoAmortyzacja") = RokDoAmortyzacja_
                objRow("MiesiacDoAmortyzacja") = MiesiacDoAmortyzacja_
                objRow("WartoscKoncaAmortyzacji") = WartoscKoncaAmortyzacji_
                objRow("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
                objRow("PodwyzszenieStawkiAmortyzacji") = PodwyzszenieStawkiAmortyzacji_
                objRow("RodzajAmortyzacji") = RodzajAmortyzacji_
                objRow("OkresAmortyzacji") = OkresAmortyzacji_

                'PRODUCENT
                objRow("KodProducent") = KodProducent_
                objRow("NIPProducent") = NIPProducent_
                objRow("NazwaProducent") = NazwaProducent_
                objRow("OsobaProducent") = OsobaProducent_
                objRow("TelefonFaxProducent") = TelefonFaxProducent_
                objRow("EmailProducent") = EmailProducent_
                objRow("WwwProducent") = WwwProducent_
                objRow("UwagiProducent") = UwagiProducent_

                objRow("KodPocztowyProducent") = KodPocztowyProducent_
                objRow("PocztaProducent") = PocztaProducent_
                objRow("AdresProducent") = AdresProducent_

                'SPRZEDAWCA
                objRow("KodSprzedawca") = KodSprzedawca_
                objRow("NIPSprzedawca") = NIPSprzedawca_
                objRow("NazwaSprzedawca") = NazwaSprzedawca_
                objRow("OsobaSprzedawca") = OsobaSprzedawca_
                objRow("TelefonFaxSprzedawca") = TelefonFaxSprzedawca_
                objRow("EmailSprzedawca") = EmailSprzedawca_
                objRow("WwwSprzedawca") = WwwSprzedawca_
                objRow("UwagiSprzedawca") = UwagiSprzedawca_

                objRow("KodPocztowySprzedawca") = KodPocztowySprzedawca_
                objRow("PocztaSprzedawca") = PocztaSprzedawca_
                objRow("AdresSprzedawca") = AdresSprzedawca_

                'UBEZPIECZENIE
                objRow("Ubezpieczony") = Ubezpieczony_

            ' Touches only the acquisition document fields and the amortization columns. Identity,
            ' location, warranty, technical operation, disposal, producer, seller and insurance
            ' columns keep their current values.
            Case "amortyzacja"
                'nabycie
                objRow("FormaNabycja") = FormaNabycja_
                objRow("DataNabycja") = DataNabycja_
                objRow("NrFaktury") = NrFaktury_
                objRow("Paragraf") = Paragraf_
                objRow("PozycjaKsiegowa") = PozycjaKsiegowa_
                objRow("OpisNabycja") = OpisNabycja_

                'AMORTYZACJA
                objRow("WartoscAmortyzacji") = WartoscAmortyzacji_
                objRow("KST") = KST_
                objRow("KSTOpis") = KSTOpis_
                objRow("RokOdAmortyzacja") = RokOdAmortyzacja_
                objRow("MiesiacOdAmortyzacja") = MiesiacOdAmortyzacja_
                objRow("RokDoAmortyzacja") = RokDoAmortyzacja_
                objRow("MiesiacDoAmortyzacja") = MiesiacDoAmortyzacja_
                objRow("WartoscKoncaAmortyzacji") = WartoscKoncaAmortyzacji_
                objRow("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
                objRow("PodwyzszenieStawkiAmortyzacji") = PodwyzszenieStawkiAmortyzacji_
                objRow("RodzajAmortyzacji") = RodzajAmortyzacji_
                objRow("OkresAmortyzacji") = OkresAmortyzacji_

            Case "Ubezpieczenie"


            Case Else

        End Select

        ' Commits the pending values. An unchanged row becomes Modified until the data set accepts
        ' changes.
        objRow.EndEdit()

        ' The same storage-type check as in AddNew. The row has already been changed, whatever the
        ' outcome of this check.
        Select Case Globalne.BazaTyp
            Case "xml"
            Case "sql"
            Case Else
                System.Windows.Forms.MessageBox.Show("Błąd typu bazy.")

        End Select

        ' Returns the argument itself, so the caller's view already shows the new values.
        Return objRow
    End Function

    ''' <summary>
    ''' The parameters share their names with private fields and hide them, so this method reads
    ''' only its arguments and never the object's own NrKSTiNT_, Pozycja_ or ID_. It returns True when
    ''' Pozycja_ is "0" or when a current row with the same NrKSTiNT already holds that position. It
    ''' returns False otherwise, including when no row has that number. The row whose ID is ID_,
    ''' the item being checked, is not counted.
    ''' </summary>
    Public Function IsNrKSTiNT(ByVal NrKSTiNT_ As String, ByVal Pozycja_ As String, Optional ByVal ID_ As Int32 = -1) As Boolean
        ' Starts False, and once the loop sets it to True it never goes back.
        Dim Wynik_ As Boolean = False

        If Pozycja_ = "0" Then 'możliwość wpisania wpisania wartości 0 i zerowania pozycji
            Wynik_ = True
        Else
            ' Single quotes in the number are doubled so the filter literal stays valid.
            ' CurrentRows leaves deleted rows out of the search.
            Dim dvPozycja As DataView = New DataView(Globalne.dsEwiZas.Tables("dtPrzedmiot"), "NrKSTiNT = '" & Replace(NrKSTiNT_, "'", "''") & "'", "NrKSTiNT", DataViewRowState.CurrentRows)
            If dvPozycja.Count > 0 Then
                ' This branch is reached only when matching rows exist. With no rows an empty
                ' position returns False, and with rows it is tested as position 1.
                If Pozycja_.Length = 0 Then 'próba pustego przeliczenia
                    Pozycja_ = "1"
                End If

                Dim rwPozycja As DataRowView
                For Each rwPozycja In dvPozycja
                    ' CType throws when Pozycja_ is not numeric text. Example: rows A/1 with ID 10
                    ' and A/2 with ID 11; ("A", "2", 11) skips ID 11 and returns False, while
                    ' ("A", "2", 10) finds ID 11 and returns True. With the default ID_ of -1,
                    ' every row counts unless one has ID -1.
                    If rwPozycja("Pozycja") = CType(Pozycja_, Single) And rwPozycja("ID") <> ID_ Then
                        Wynik_ = True
                    End If
                Next
            End If
        End If

        Return Wynik_
    End Function

    ''' <summary>
    ''' Proposes the next free position for a NrKSTiNT number: one more than the highest Pozycja
    ''' among its current rows, or 1 when it has none. Example: positions 1, 3 and 2 give 4.
    ''' </summary>
    Public Function MaxPozKSTiNT(ByVal NrKSTiNT_ As String) As Single
        ' The running maximum starts at 0, so stored positions of 0 or below never raise it, and
        ' such rows still yield 1.
        Dim Wynik_ As Single = 0.0
        ' Same quoting and CurrentRows filter as IsNrKSTiNT, so both helpers see the same set of
        ' rows for a number.
        Dim dvMax As DataView = New DataView(Globalne.dsEwiZas.Tables("dtPrzedmiot"), "NrKSTiNT = '" & Replace(NrKSTiNT_, "'", "''") & "'", "NrKSTiNT", DataViewRowState.CurrentRows)
        If dvMax.Count > 0 Then
            Dim rwMax As DataRowView
            For Each rwMax In dvMax
                ' The stored value is compared late-bound with the Single maximum, then converted
                ' to Single only when it is larger.
                If rwMax("Pozycja") > Wynik_ Then
                    Wynik_ = CType(rwMax("Pozycja"), Single)
                End If
            Next
        End If

        ' The result stays a Single, so a fractional maximum carries over. Example: a highest
        ' position of 2.5 gives 3.5.
        Return Wynik_ + 1
    End Function

    ''' <summary>
    ''' Proposes the next NrOT across the whole table: the largest numeric NrOT plus one.
    ''' </summary>
    Public Function MaxNrOT() As Single
        Dim Wynik_ As Single = 0.0
        ' No filter or row state is given, so the view covers every current row, whatever its
        ' NrKSTiNT.
        Dim dvMax As DataView = New DataView(Globalne.dsEwiZas.Tables("dtPrzedmiot"))
        If dvMax.Count > 0 Then
            Dim rwMax As DataRowView
            For Each rwMax In dvMax
                ' Empty text and DBNull, whose ToString is empty, are skipped. Any other text goes
                ' through CType and throws if it is not a number.
                If rwMax("NrOT").ToString = "" Then
                ElseIf CType(rwMax("NrOT"), Single) > Wynik_ Then
                    Wynik_ = CType(rwMax("NrOT"), Single)
                End If
            Next
        End If

        ' Example: NrOT values "5", empty and "12" give 13. A table with no numeric NrOT gives 1.
        Return Wynik_ + 1
    End Function

    ''' <summary>
    ''' Returns the first current row view whose ID equals ID_, or Nothing when none matches,
    ''' because rwPrzedmiot is assigned only inside the loop.
    ''' </summary>
    Public Function RowViewPrzedmiot(ByVal ID_ As Int32) As DataRowView
        Dim rwPrzedmiot As DataRowView
        ' The ID is concatenated into the filter as a number literal. Deleted rows are excluded
        ' through CurrentRows.
        Dim dvPrzedmiot As DataView = New DataView(Globalne.dsEwiZas.Tables("dtPrzedmiot"), "ID = " & ID_, "ID", DataViewRowState.CurrentRows)
        If dvPrzedmiot.Count > 0 Then
            Dim rowView_ As DataRowView
            ' The loop ends after its first item, so only the first match is used even if several
            ' rows share the ID.
            For Each rowView_ In dvPrzedmiot
                rwPrzedmiot = rowView_
                Exit For
            Next
        Else
        End If

        Return rwPrzedmiot
    End Function

End Class
