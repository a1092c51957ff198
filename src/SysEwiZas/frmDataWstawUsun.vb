''' <summary>
''' Dialog for choosing or clearing a date for the control described by OpisKontrolki. The caller
''' sets DataText before showing the dialog. Load puts that date into the calendar, and each
''' calendar change, OK or Usun click rewrites DataText_, which the caller reads afterwards.
''' </summary>
Public Class frmDataWstawUsun

    Public Property OpisKontrolki() As String
        Get
            Return OpisKontrolki_
        End Get
        Set(ByVal value As String)
            OpisKontrolki_ = value
        End Set
    End Property
    Public Property DataText() As String
        Get
            Return DataText_
        End Get
        Set(ByVal value As String)
            DataText_ = value
        End Set
    End Property

    Private OpisKontrolki_ As String
    Private DataText_ As String

    Private Sub frmDataWstawUsun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.lblOpis.Text = OpisKontrolki
        Try
            ' CDate throws on empty or unparseable text, so in that case the calendar opens on the
            ' current date instead.
            Me.MonthCalendar1.SetDate(CDate(DataText_))
        Catch ex As Exception
            Me.MonthCalendar1.SetDate(Now)
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Keeps the first ten characters of the start date as text in the current culture. This
        ' drops the time part only where the culture's date text is ten characters long.
        DataText_ = Me.MonthCalendar1.SelectionRange.Start.ToString.Substring(0, 10)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnUsun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsun.Click
        ' An empty DataText together with result OK tells the caller that the date was cleared.
        DataText_ = ""
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub MonthCalendar1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        ' DataText_ is updated on every selection, so it already holds the new date even if the
        ' dialog is closed without OK.
        DataText_ = Me.MonthCalendar1.SelectionRange.Start.ToString.Substring(0, 10)
    End Sub
End Class
