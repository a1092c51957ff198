''' <summary>
''' Holds one depreciation record's fields and copies them into the "dtAmortyzacja" table of the
''' shared dataset dsEwiZas. AddNew builds a new row from the fields and appends it, while Change
''' writes the same fields into a row view the caller has already fetched. Both then check BazaTyp:
''' "xml" and "sql" do nothing further, and any other value shows an error message after the row has
''' already been written. The properties only read and write their backing fields, so callers must
''' set them before calling either method.
''' </summary>
Public Class Amortyzacja

#Region "ATRYBUTY"
    Private ID_ As Integer
    Private WartoscAmortyzacji_ As Decimal
    Private KST_ As String
    Private DataOdAmortyzacji_ As DateTime
    Private DataDoAmortyzacji_ As DateTime
    Private WartoscKoncaAmortyzacji_ As Decimal
    Private StawkaRocznaAmortyzacji_ As Decimal
    Private PodwyzszenieStawkiAmortyzacji_ As Decimal
    Private RodzajAmortyzacji_ As String
    Private OkresAmortyzacji_ As Short
#End Region

#Region "PROPERTIES"

    Public Property ID() As Integer
        Get
            ID = ID_
        End Get
        Set(ByVal value As Integer)
            ID_ = value
        End Set
    End Property

    Public Property WartoscAmortyzacji() As Decimal
        Get
            WartoscAmortyzacji = WartoscAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            WartoscAmortyzacji_ = value
        End Set
    End Property
    Public Property KST() As String
        Get
            KST = KST_
        End Get
        Set(ByVal value As String)
            KST_ = value
        End Set
    End Property
    Public Property DataOdAmortyzacji() As DateTime
        Get
            DataOdAmortyzacji = DataOdAmortyzacji_
        End Get
        Set(ByVal value As DateTime)
            DataOdAmortyzacji_ = value
        End Set
    End Property
    Public Property DataDoAmortyzacji() As DateTime
        Get
            DataDoAmortyzacji = DataDoAmortyzacji_
        End Get
        Set(ByVal value As DateTime)
            DataDoAmortyzacji_ = value
        End Set
    End Property
    Public Property WartoscKoncaAmortyzacji() As Decimal
        Get
            WartoscKoncaAmortyzacji = WartoscKoncaAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            WartoscKoncaAmortyzacji_ = value
        End Set
    End Property
    Public Property StawkaRocznaAmortyzacji() As Decimal
        Get
            StawkaRocznaAmortyzacji = StawkaRocznaAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            StawkaRocznaAmortyzacji_ = value
        End Set
    End Property
    Public Property PodwyzszenieStawkiAmortyzacji() As Decimal
        Get
            PodwyzszenieStawkiAmortyzacji = PodwyzszenieStawkiAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            PodwyzszenieStawkiAmortyzacji_ = value
        End Set
    End Property
    Public Property RodzajAmortyzacji() As String
        Get
            RodzajAmortyzacji = RodzajAmortyzacji_
        End Get
        Set(ByVal value As String)
            RodzajAmortyzacji_ = value
        End Set
    End Property
    Public Property OkresAmortyzacji() As Short
        Get
            OkresAmortyzacji = OkresAmortyzacji_
        End Get
        Set(ByVal value As Short)
            OkresAmortyzacji_ = value
        End Set
    End Property
#End Region

#Region "METODA"

    'dodaje rekord do tabeli bazy danych
    'jeżeli baza ma typ xml to tutaj tworzymy nowy wiersz naszej zbudowanej bazy w pamięci


    Public Sub AddNew(ByVal IDPrzedmiot As Integer)
        Dim objRow As DataRow
        ' NewRow gives a row with the table's columns that is not yet in the table; only Rows.Add
        ' below attaches it.
        objRow = dsEwiZas.Tables("dtAmortyzacja").NewRow
        objRow.BeginEdit()
        ' The key comes from the IDPrzedmiot argument, not from the ID property, so whatever ID
        ' holds is ignored here.
        objRow("ID") = IDPrzedmiot
        objRow("WartoscAmortyzacji") = WartoscAmortyzacji_
        objRow("KST") = KST_
        ' Any field never set is written with its type's default value, for example DateTime's
        ' minimum for the two dates.
        objRow("DataOdAmortyzacji") = DataOdAmortyzacji_
        objRow("DataDoAmortyzacji") = DataDoAmortyzacji_
        objRow("WartoscKoncaAmortyzacji") = WartoscKoncaAmortyzacji_
        objRow("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
        objRow("PodwyzszenieStawkiAmortyzacji") = PodwyzszenieStawkiAmortyzacji_
        objRow("RodzajAmortyzacji") = RodzajAmortyzacji_
        objRow("OkresAmortyzacji") = OkresAmortyzacji_
        objRow.EndEdit()
        ' The row is attached before the database type is checked, so it stays in the table even
        ' when the error message is shown.
        dsEwiZas.Tables("dtAmortyzacja").Rows.Add(objRow)
        If BazaTyp = "xml" Then
            ' Nie otwarty XML - rekord dodaje sie tylko w pamieci
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
    End Sub

    'gdy chcemy edytować dane wiersza w dataList-e
    'mamy ten wiersz o nazwie objRow (najpierw trzeba zrobić get żeby go pobrać)
    'dla każdego parametru obiektu ustawiamy nowe wartości z naszego zmienionego obieku <whatever.parametr>

    Public Function Change(ByVal objRow As DataRowView) As DataRowView
        objRow.BeginEdit()
        ' ID is not written, so the row keeps its key and only the depreciation values are
        ' replaced.
        objRow("WartoscAmortyzacji") = WartoscAmortyzacji_
        objRow("KST") = KST_
        objRow("DataOdAmortyzacji") = DataOdAmortyzacji_
        objRow("DataDoAmortyzacji") = DataDoAmortyzacji_
        objRow("WartoscKoncaAmortyzacji") = WartoscKoncaAmortyzacji_
        objRow("StawkaRocznaAmortyzacji") = StawkaRocznaAmortyzacji_
        objRow("PodwyzszenieStawkiAmortyzacji") = PodwyzszenieStawkiAmortyzacji_
        objRow("RodzajAmortyzacji") = RodzajAmortyzacji_
        objRow("OkresAmortyzacji") = OkresAmortyzacji_
        ' The new values are committed together only here; if an assignment above throws, EndEdit
        ' is not reached.
        objRow.EndEdit()
        If BazaTyp = "xml" Then
        ElseIf BazaTyp = "sql" Then
        Else
            MessageBox.Show("Błąd typu bazy.")
        End If
        ' Returns the same view it was given, now holding the object's values, so callers may use
        ' or ignore it.
        Return objRow

    End Function

#End Region

End Class
