''' <summary>The parts made for other code: the five-button strip (IxriLio) and the date control.</summary>
Public Class CzesciTests
    <Fact>
    Public Sub ButtonsFiveHorizontal_DodajZapisz_ZglaszaAddWrite()
        Dim sZapis As String = Nothing
        Using oOkno As New Form
            Dim oPrzyciski As New IxriLio.ButtonsFiveHorizontal
            AddHandler oPrzyciski.WriteButtonsFiveHorizontal, Sub(s) sZapis = s
            oOkno.Controls.Add(oPrzyciski)
            oOkno.Show()
            CType(oPrzyciski.Controls("btnAdd"), Button).PerformClick()
            CType(oPrzyciski.Controls("btnWrite"), Button).PerformClick()
        End Using
        Assert.Equal("AddWrite", sZapis)
    End Sub

    <Fact>
    Public Sub ButtonsFiveHorizontal_UsunKlikanyRazZaRazem_ZapiszZglaszaDeleteWrite()
        ' The strip of IxriLio and its copy in the program, as the book uses it: one item deleted after another.
        For Each oPrzyciski As UserControl In {New IxriLio.ButtonsFiveHorizontal, New SysEwiZas.ButtonsFiveHorizontal}
            Using oOkno As New Form
                oOkno.Controls.Add(oPrzyciski)
                oOkno.Show()
                For i As Integer = 1 To 12
                    CType(oPrzyciski.Controls("btnDelete"), Button).PerformClick()
                Next
                CType(oPrzyciski.Controls("btnChange"), Button).PerformClick()
                CType(oPrzyciski.Controls("btnCancel"), Button).PerformClick()
                Assert.Equal("ChangeCancel", oPrzyciski.GetType().GetProperty("MyDialog").GetValue(oPrzyciski))
            End Using
        Next
    End Sub

    <Fact>
    Public Sub Kalendarz_WybranaData_ZglaszaPobierzDate()
        Dim sData As String = Nothing
        Using oOkno As New Form
            Dim oKalendarz As New SysEwiZas.Kalendarz
            AddHandler oKalendarz.PobierzDate, Sub(s) sData = s
            oOkno.Controls.Add(oKalendarz)
            oOkno.Show()
            oKalendarz.btnRozwin.PerformClick()
            ' The arrow to another month moves the date too, and picks none: the calendar stays open.
            oKalendarz.mcaKalendarz.SetDate(New Date(2020, 3, 15))
            Assert.True(oKalendarz.mcaKalendarz.Visible)
            Assert.Null(sData)
            ' A day clicked.
            GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic) _
                .Invoke(oKalendarz.mcaKalendarz, {New DateRangeEventArgs(New Date(2020, 3, 15), New Date(2020, 3, 15))})
            Assert.False(oKalendarz.mcaKalendarz.Visible)
        End Using
        Assert.Equal(New Date(2020, 3, 15).ToShortDateString, sData)
    End Sub
End Class
