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
    Public Sub Kalendarz_WybranaData_ZglaszaPobierzDate()
        Dim sData As String = Nothing
        Using oOkno As New Form
            Dim oKalendarz As New SysEwiZas.Kalendarz
            AddHandler oKalendarz.PobierzDate, Sub(s) sData = s
            oOkno.Controls.Add(oKalendarz)
            oOkno.Show()
            oKalendarz.btnRozwin.PerformClick()
            oKalendarz.mcaKalendarz.SetDate(New Date(2020, 3, 15))
            Assert.False(oKalendarz.mcaKalendarz.Visible)
        End Using
        Assert.Equal(New Date(2020, 3, 15).ToShortDateString, sData)
    End Sub
End Class
