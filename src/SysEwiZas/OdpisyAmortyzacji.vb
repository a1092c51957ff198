Public Class OdpisyAmortyzacji

#Region "ATRYBUTY"
    Private WartoscPoczatkowaST_ As Decimal
    Private Rok_ As Short
    Private Miesiac_ As Short
    Private StawkaRocznaAmortyzacji_ As Decimal
    Private RodzajAmortyzacji_ As String
    Private StopaAmortyzacji_ As Decimal
    Private WspolczynnikPodwyzszenia_ As Decimal
    Private AmortyzacjaPodwyzszenie_ As DataTable

#End Region

#Region "PROPERTIES"

    Public Property WartoscPoczatkowaST() As Decimal
        Get
            WartoscPoczatkowaST = WartoscPoczatkowaST_
        End Get
        Set(ByVal value As Decimal)
            ' Invalid values show a message and keep the previous value instead of throwing.
            If value > 0 Then
                WartoscPoczatkowaST_ = value
            Else
                MessageBox.Show("Nie poprawny wartość początkowa środka trwałego.")
            End If

        End Set
    End Property

    Public Property Rok() As Short
        Get
            Rok = Rok_
        End Get
        Set(ByVal value As Short)
            If value > 1900 And value < 2999 Then
                Rok_ = value
            Else
                MessageBox.Show("Nie poprawny rok.")
            End If
        End Set
    End Property

    Public Property Miesiac() As Short
        Get
            Miesiac = Miesiac_
        End Get
        Set(ByVal value As Short)
            If value >= 1 And value <= 12 Then
                Miesiac_ = value
            Else
                MessageBox.Show("Nie poprawny miesiąc.")
            End If
        End Set
    End Property

    Public Property StawkaRocznaAmortyzacji() As Decimal
        Get
            StawkaRocznaAmortyzacji = StawkaRocznaAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            If value > 0 And value <= 100 Then
                StawkaRocznaAmortyzacji_ = value
            Else
                MessageBox.Show("Nie poprawna roczna stawka amortyzacyjna.")
            End If

        End Set
    End Property

    Public Property RodzajAmortyzacji() As String
        Get
            RodzajAmortyzacji = RodzajAmortyzacji_
        End Get
        Set(ByVal value As String)
            If value.ToUpper = "LINIOWA" Or value.ToUpper = "DEGRESYWNA" Then
                RodzajAmortyzacji_ = value
            Else
                MessageBox.Show("Nie poprawny rodzaj amortyzacji.")
            End If

        End Set
    End Property

    Public Property StopaAmortyzacji() As Decimal
        Get
            StopaAmortyzacji = StopaAmortyzacji_
        End Get
        Set(ByVal value As Decimal)
            StopaAmortyzacji_ = value
        End Set
    End Property

    Public Property WspolczynnikPodwyzszenia() As Decimal
        Get
            WspolczynnikPodwyzszenia = WspolczynnikPodwyzszenia_
        End Get
        Set(ByVal value As Decimal)
            WspolczynnikPodwyzszenia_ = value
        End Set
    End Property

    Public Property AmortyzacjaPodwyzszenie() As DataTable
        Get
            AmortyzacjaPodwyzszenie = AmortyzacjaPodwyzszenie_
        End Get
        Set(ByVal value As DataTable)
            AmortyzacjaPodwyzszenie_ = value
        End Set
    End Property

#End Region

#Region "METODY"
    ''' <summary>
    ''' jeżeli rodzaj amortyzacji jest liniowa to stopa amortyzacji idzie do pętli i jest liczona co roku
    ''' degresywna: odpis roczny = (wartość - umorzenie lat poprzednich) * stawka * współczynnik / 100,
    ''' od roku, w którym jest niższy od liniowego, odpisy są liniowe
    ''' </summary>
    Public Function ObliczOdpisyAmortyzacji() As DataTable
        ' This local hides the StopaAmortyzacji property, which is not read here.
        Dim StopaAmortyzacji As Decimal
        Dim OdpisyTable As DataTable = New DataTable
        With OdpisyTable
            .Columns.Add("ID", Type.GetType("System.Int32"))
            .Columns.Add("Rok", Type.GetType("System.Int16"))
            .Columns.Add("Miesiac", Type.GetType("System.Int16"))
            .Columns.Add("OdpisRoczny", Type.GetType("System.Decimal"))
            .Columns.Add("OdpisMiesieczny", Type.GetType("System.Decimal"))
            .Columns.Add("StopaAmortyzacji", Type.GetType("System.Decimal"))
            .Columns.Add("PozostaloscBiezaca", Type.GetType("System.Decimal"))
            .Columns.Add("UmozenieBiezace", Type.GetType("System.Decimal"))
            .TableName = "dtAmortyzacjaOdpisy"
            .DefaultView.Sort = "Rok, Miesiac"
        End With
        ' The setter takes only LINIOWA or DEGRESYWNA (in any case); without a method the period
        ' stays 0 and the loop adds no rows.
        If RodzajAmortyzacji_ IsNot Nothing Then
            Try
                ' Period in whole years, rounded half to even, kept only in the StopaAmortyzacji
                ' column. A rate of 0 throws, and after the message the period stays 0.
                StopaAmortyzacji = Math.Round(100 / StawkaRocznaAmortyzacji_, 0)
            Catch ex As Exception
                MessageBox.Show("Nie poprawna stawka amortyzacyjna.")
            End Try
        End If

        Dim RocznySuma As Decimal = 0
        Dim Miesieczny_suma As Decimal = 0
        Dim Wartosc As Decimal = WartoscPoczatkowaST
        Dim UmorzenieLatPoprzednich As Decimal = 0
        Dim OdpisRoczny As Decimal
        Dim Liniowa As Boolean = UCase(RodzajAmortyzacji_) <> "DEGRESYWNA"
        Do While StopaAmortyzacji > 0 And Miesieczny_suma < Wartosc

            'wartość do umorzenia rośnie o podwyższenia od ich miesiąca i roku
            Wartosc = WartoscPoczatkowaST
            If AmortyzacjaPodwyzszenie_ IsNot Nothing Then
                For Each PodwyzszenieRow As DataRow In AmortyzacjaPodwyzszenie_.Select("Rok * 12 + Miesiac <= " & (Me.Rok * 12 + Me.Miesiac))
                    Wartosc += PodwyzszenieRow("ZmianaWartosci")
                Next
            End If
            If Not Liniowa Then
                OdpisRoczny = (Wartosc - UmorzenieLatPoprzednich) * StawkaRocznaAmortyzacji_ * WspolczynnikPodwyzszenia_ / 100
                Liniowa = OdpisRoczny < Wartosc * StawkaRocznaAmortyzacji_ / 100
            End If
            If Liniowa Then OdpisRoczny = Wartosc * StawkaRocznaAmortyzacji_ / 100

            'dla każdego miesiąca po kolej tworzymy wiersz i go uzupełniamy wyliczonymi wartościami
            Dim OdpisRow As DataRow
            OdpisRow = OdpisyTable.NewRow
            OdpisRow.BeginEdit()
            OdpisRow("Miesiac") = Me.Miesiac()
            OdpisRow("Rok") = Me.Rok()
            ' A twelfth of the yearly amount, rounded (at least 0,01, so the plan ends); the last
            ' month takes what remains.
            OdpisRow("OdpisMiesieczny") = Math.Min(Math.Max(Math.Round(OdpisRoczny / 12, 2), 0.01D), Wartosc - Miesieczny_suma)
            OdpisRow("PozostaloscBiezaca") = 0
            OdpisRow("UmozenieBiezace") = 0
            OdpisRow("StopaAmortyzacji") = StopaAmortyzacji
            Miesieczny_suma += OdpisRow("OdpisMiesieczny")

            'jeżeli Miesiac składowej wynosi 12 to wyliczamy roczny odpis, zerujemy sumę i zwiększamy rok w bieżącego wiersza o 1
            If Me.Miesiac Mod 12 = 0 Then
                Me.Rok += 1
                Me.Miesiac = 1
                RocznySuma += OdpisRow("OdpisMiesieczny")
                OdpisRow("OdpisRoczny") = RocznySuma
                ' Nothing resets the Decimal total to 0 for the next year.
                RocznySuma = Nothing
                UmorzenieLatPoprzednich = Miesieczny_suma
            Else
                Me.Miesiac += 1
                OdpisRow("OdpisRoczny") = 0
                RocznySuma += OdpisRow("OdpisMiesieczny")
            End If

            ' The last row carries its year's sum, unless December has already written it.
            If Miesieczny_suma >= Wartosc And OdpisRow("OdpisRoczny") = 0 Then
                OdpisRow("OdpisRoczny") = RocznySuma
            End If

            OdpisRow("PozostaloscBiezaca") = Wartosc - Miesieczny_suma
            OdpisRow("UmozenieBiezace") = Miesieczny_suma

            OdpisRow.EndEdit()
            OdpisyTable.Rows.Add(OdpisRow)
        Loop
        Return OdpisyTable
    End Function
#End Region

End Class
