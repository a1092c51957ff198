''' <summary>
''' The print jobs without a printer: each builds its document text the way the program does and
''' draws the first page through the form's PrintPage handler onto a bitmap.
''' </summary>
Public Class DrukTests
    Implements IDisposable

    Private ReadOnly bDrukarkaDodana As Boolean

    Public Sub New()
        NowaBaza()
        bDrukarkaDodana = DodajDrukarkeTestowa()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If bDrukarkaDodana Then UsunDrukarkeTestowa()
    End Sub

    ''' <summary>Adds the item the print jobs show and returns its ID.</summary>
    Private Shared Function DodajDoDruku(sNazwa As String) As Integer
        Return CInt(DodajPrzedmiot(sNazwa, "SrodekTrwaly", True, "Ubezpieczony", True, "NrKSTiNT", "803", "Pozycja", 7, "Jm", "SZT", "Ilosc", 1,
                                   "CenaJednostkowa", 234.5D, "Wartosc", 234.5D, "WartoscNabyciaOT", 234.5D, "WartoscSzacunkowaOT", 234.5D,
                                   "NrOT", "12/24", "Lokalizacja", "Pokój 12")("ID"))
    End Function

    ''' <summary>Runs the job, closing its preview, and returns the first page's text.</summary>
    Private Shared Function PierwszaStrona(oForm As Form, zadanie As Action) As String
        Using tmrZamknij As New Timer With {.Interval = 200}
            ' Closes the modal preview, or a message box, so that a failing job cannot hang the test.
            AddHandler tmrZamknij.Tick, Sub() Zamknij(Function(f) f.Modal)
            tmrZamknij.Start()
            zadanie()
        End Using
        Zamknij(Function(f) TypeOf f Is PrintPreviewDialog)
        Return Pomocnicze.PierwszaStrona(oForm)
    End Function

    ''' <summary>Runs the job and returns how many pages its preview shows, closing it.</summary>
    Private Shared Function StronyPodgladu(zadanie As Action) As Integer
        Dim iStrony As Integer = -1
        Using tmrZamknij As New Timer With {.Interval = 200}
            AddHandler tmrZamknij.Tick, Sub()
                                            For Each p As PrintPreviewDialog In Application.OpenForms.OfType(Of PrintPreviewDialog).ToList
                                                ' Mono's preview keeps the pages it got from the document in page_infos.
                                                p.PrintPreviewControl.Refresh()
                                                iStrony = CType(GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(p.PrintPreviewControl), Array).Length
                                                p.Close()
                                            Next
                                        End Sub
            tmrZamknij.Start()
            zadanie()
        End Using
        Return iStrony
    End Function

    Private Shared Sub Zamknij(warunek As Func(Of Form, Boolean))
        For Each f As Form In Application.OpenForms.OfType(Of Form).Where(warunek).ToList
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub KartaOT_ZawieraPrzedmiotIWartosc()
        DodajDoDruku("Szafa aktowa")
        Using oKsiega As New SysEwiZas.frmKsiegaInwentarzowa
            oKsiega.Show()
            oKsiega.tbcKsiegaInwentarzowa.SelectedTab = oKsiega.tpgNabycie
            Dim sTekst As String = PierwszaStrona(oKsiega, Sub() oKsiega.btnDrukujOT.PerformClick())
            Assert.Contains("| Nazwa środka trwałego: Szafa aktowa ", sTekst)
            Assert.Contains("| Nr OT: 12/24 ", sTekst)
            Assert.Contains("Wartość nabycia lub wytworzenia:       234,50 zł.", sTekst)
        End Using
    End Sub

    <Fact>
    Public Sub KartaOT_DrugiPodgladTezMaStrone()
        DodajDoDruku("Szafa aktowa")
        Using oKsiega As New SysEwiZas.frmKsiegaInwentarzowa
            oKsiega.Show()
            oKsiega.tbcKsiegaInwentarzowa.SelectedTab = oKsiega.tpgNabycie
            Assert.True(StronyPodgladu(Sub() oKsiega.btnDrukujOT.PerformClick()) > 0)
            Assert.True(StronyPodgladu(Sub() oKsiega.btnDrukujOT.PerformClick()) > 0)
        End Using
    End Sub

    <Fact>
    Public Sub DokumentPrzeniesienia_ZawieraMiejscaZHistorii()
        Dim iID As Integer = DodajDoDruku("Regał")
        SysEwiZas.Globalne.dsEwiZas.Tables("dtHistoria").Rows.Add(iID, #4/1/2024#, "Lokalizacja", "Pokój 12", "Pokój 3", "Anonim", "PC")
        Using oKsiega As New SysEwiZas.frmKsiegaInwentarzowa
            oKsiega.Show()
            oKsiega.tbcKsiegaInwentarzowa.SelectedTab = oKsiega.tpgHistoria
            oKsiega.dgvKsiegaInwentarzowaHistoria.Rows(0).Selected = True
            Dim sTekst As String = PierwszaStrona(oKsiega, Sub() oKsiega.btnDrukujDokumentPrzeniesienia.PerformClick())
            Assert.Contains("| Nazwa środka trwałego: Regał ", sTekst)
            Assert.Contains("| Było: Pokój 3 ", sTekst)
            Assert.Contains("| Jest: Pokój 12 ", sTekst)
        End Using
    End Sub
End Class
