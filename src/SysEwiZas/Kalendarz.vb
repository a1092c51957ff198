''' <summary>
''' Drop-down date picker: a toggle button opens or closes a MonthCalendar along with a clear
''' button, and the chosen or cleared date is reported through events as text. Rozwineta_ holds the
''' open state, and each handler updates it and then calls Rozwin. Rozwin applies the visibility and
''' copies DataToText_ into the text box.
''' </summary>
Public Class Kalendarz

#Region "ATRYBUTY"
    Private Rozwineta_ As Boolean
    Private DataToText_ As String
#End Region

#Region "PROPERTIES"
    Public Property Rozwineta() As Boolean
        Get
            Rozwineta = Rozwineta_
        End Get
        Set(ByVal value As Boolean)
            Rozwineta_ = value
        End Set
    End Property

    Public Property DataToText() As String
        Get
            DataToText = DataToText_
        End Get
        Set(ByVal value As String)
            DataToText_ = value
            ' Setting the text from code updates the box at once but raises neither event.
            tbxDataToText.Text = DataToText
        End Set
    End Property
#End Region

#Region "METODY"

#End Region

#Region "EVENTY"
    Public Event UsunDate(ByVal text As String)
    Public Event PobierzDate(ByVal text As String)
#End Region

#Region "KONTROLKI"

    Private Sub btnUsun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsun.Click
        ' An empty string is how a cleared date is reported to UsunDate listeners.
        DataToText_ = ""
        RaiseEvent UsunDate(DataToText_)
        Rozwineta_ = False
        Rozwin()
    End Sub

    ''' <summary>
    ''' Runs when a day is picked. The arrows that move to another month change the date too, but
    ''' raise only DateChanged, so the calendar stays open for other months.
    ''' </summary>
    Private Sub mcaKalendarz_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles mcaKalendarz.DateSelected
        ' ToShortDateString formats with the current culture, so listeners receive text in the
        ' local date format.
        DataToText_ = mcaKalendarz.SelectionStart.ToShortDateString
        RaiseEvent PobierzDate(DataToText)
        Rozwineta_ = False
        Rozwin()
    End Sub

    Private Sub btnRozwin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRozwin.Click
        If Rozwineta_ = True Then
            Rozwineta_ = False
        Else
            Rozwineta_ = True
        End If
        Rozwin()
    End Sub
#End Region

#Region "PRZETWARZANIE"
    Private Sub Rozwin()
        If Rozwineta_ = True Then
            mcaKalendarz.Visible = True
            btnUsun.Visible = True
        Else
            mcaKalendarz.Visible = False
            btnUsun.Visible = False
        End If
        ' The box is rewritten on every open and close, so it always shows the stored text.
        tbxDataToText.Text = DataToText_
    End Sub
#End Region

End Class
