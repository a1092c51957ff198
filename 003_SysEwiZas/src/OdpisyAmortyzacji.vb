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
        ' Only the exact uppercase "LINIOWA" sets the period. Lower-case input accepted by the
        ' setter, or "DEGRESYWNA", leaves it at 0 and the loop adds no rows.
        If RodzajAmortyzacji_ = "LINIOWA" Then
            Try
                ' Period in whole years, rounded half to even: rate 20 gives 5 years (60 rows),
                ' rate 30 gives 3, and rate 40 gives 2.5, which rounds to 2. A rate of 0 throws,
                ' and after the message the period stays 0.
                StopaAmortyzacji = Math.Round(100 / StawkaRocznaAmortyzacji_, 0)
            Catch ex As Exception
                MessageBox.Show("Nie poprawna stawka amortyzacyjna.")
            End Try
        End If

        Dim RocznySuma As Decimal = 0
        Dim Miesieczny_suma As Decimal = 0
        For i As Short = 0 To ((StopaAmortyzacji * 12) - 1)

            'dla każdego miesiąca po kolej tworzymy wiersz i go uzupełniamy wyliczonymi wartościami
            Dim OdpisRow As DataRow
            OdpisRow = OdpisyTable.NewRow
            OdpisRow.BeginEdit()
            OdpisRow("Miesiac") = Me.Miesiac()
            OdpisRow("Rok") = Me.Rok()
            ' Every month gets the same rounded amount, so totals can differ from the start value.
            ' For example, 10000 over 60 months gives 166.67 a month, so after 60 rows the
            ' accumulated value is 10000.20 and the remaining value is -0.20.
            OdpisRow("OdpisMiesieczny") = Math.Round(WartoscPoczatkowaST / (StopaAmortyzacji * 12), 2)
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
            Else
                Me.Miesiac += 1
                OdpisRow("OdpisRoczny") = 0
                RocznySuma += OdpisRow("OdpisMiesieczny")
            End If

            If i = ((StopaAmortyzacji * 12) - 1) Then
                OdpisRow("OdpisRoczny") = RocznySuma
            End If

            OdpisRow("PozostaloscBiezaca") = WartoscPoczatkowaST - Miesieczny_suma
            OdpisRow("UmozenieBiezace") = Miesieczny_suma

            OdpisRow.EndEdit()
            OdpisyTable.Rows.Add(OdpisRow)
        Next
        Return OdpisyTable
    End Function
#End Region

End Class
