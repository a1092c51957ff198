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

    ''' <summary>Adds an item with every column filled (the forms read them with CType).</summary>
    Private Shared Function DodajPrzedmiot(sNazwa As String) As Integer
        Dim dt As DataTable = SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot")
        Dim dr As DataRow = dt.NewRow
        For Each col As DataColumn In dt.Columns
            If col.DataType Is GetType(String) Then
                dr(col) = ""
            ElseIf col.DataType Is GetType(DateTime) Then
                dr(col) = #3/5/2024#
            ElseIf Not col.AutoIncrement Then
                dr(col) = 0
            End If
        Next
        dr("SrodekTrwaly") = True : dr("Ubezpieczony") = True : dr("Nazwa") = sNazwa
        dr("NrKSTiNT") = "803" : dr("Pozycja") = 7 : dr("Jm") = "SZT" : dr("Ilosc") = 1
        dr("CenaJednostkowa") = 234.5D : dr("Wartosc") = 234.5D : dr("WartoscNabyciaOT") = 234.5D
        dr("WartoscSzacunkowaOT") = 234.5D : dr("NrOT") = "12/24" : dr("Lokalizacja") = "Pokój 12"
        dt.Rows.Add(dr)
        Return CInt(dr("ID"))
    End Function

    ''' <summary>
    ''' Runs the job (closing its preview), then draws the first page of the built text through
    ''' the form's PrintPage handler and returns the text.
    ''' </summary>
    Private Shared Function PierwszaStrona(oForm As Form, zadanie As Action) As String
        Dim bf As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using tmrZamknij As New Timer With {.Interval = 200}
            ' Closes the modal preview, or a message box, so that a failing job cannot hang the test.
            AddHandler tmrZamknij.Tick, Sub() Zamknij(Function(f) f.Modal)
            tmrZamknij.Start()
            zadanie()
        End Using
        Zamknij(Function(f) TypeOf f Is PrintPreviewDialog)
        Dim sTekst As String = CStr(oForm.GetType().GetField("StringToPrint", bf).GetValue(oForm))
        Using bmp As New Drawing.Bitmap(827, 1169), g As Drawing.Graphics = Drawing.Graphics.FromImage(bmp)
            g.Clear(Drawing.Color.White)
            Dim e As New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(50, 60, 747, 1049), New Drawing.Rectangle(0, 0, 827, 1169), New Drawing.Printing.PageSettings)
            oForm.GetType().GetMethod("PrintDocument1_PrintPage", bf).Invoke(oForm, {Nothing, e})
            Dim iCzarne As Integer = 0
            For x As Integer = 50 To 796
                For y As Integer = 60 To 90
                    If bmp.GetPixel(x, y).GetBrightness < 0.5 Then iCzarne += 1
                Next
            Next
            Assert.True(iCzarne > 0, "Pierwsza strona jest pusta.")
        End Using
        Return sTekst
    End Function

    Private Shared Sub Zamknij(warunek As Func(Of Form, Boolean))
        For Each f As Form In Application.OpenForms.OfType(Of Form).Where(warunek).ToList
            f.Close()
        Next
    End Sub

    Private Shared Sub Wywolaj(o As Object, sMetoda As String, ParamArray args() As Object)
        o.GetType().GetMethod(sMetoda, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(o, args)
    End Sub

    <Fact>
    Public Sub SpisZNaturyKsiegi_ZawieraPrzedmiot()
        DodajPrzedmiot("Biurko dębowe")
        Using oKsiega As New SysEwiZas.frmKsiegaInwentarzowa
            Dim sTekst As String = PierwszaStrona(oKsiega, Sub() Wywolaj(oKsiega, "TworzDokumentSpisZNatury", "", True, "Nazwa", "", ""))
            Assert.Contains("|   1|803p7         |Biurko dębowe ", sTekst)
            Assert.Contains("234,50", sTekst)
        End Using
    End Sub

    <Fact>
    Public Sub KartaOT_ZawieraPrzedmiotIWartosc()
        DodajPrzedmiot("Szafa aktowa")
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
    Public Sub DokumentPrzeniesienia_ZawieraMiejscaZHistorii()
        Dim iID As Integer = DodajPrzedmiot("Regał")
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

    <Fact>
    Public Sub OdpisyAmortyzacjiZaRok_ZawierajaOdpisPrzedmiotu()
        Dim iID As Integer = DodajPrzedmiot("Kserokopiarka")
        SysEwiZas.Globalne.dsEwiZas.Tables("dtAmortyzacjaOdpisy").Rows.Add(iID, 2024, 12, 120.5D, 10D, 20D, 114D, 120.5D)
        Using oAmortyzacja As New SysEwiZas.frmAmortyzacja
            Dim sTekst As String = PierwszaStrona(oAmortyzacja, Sub() Wywolaj(oAmortyzacja, "TworzDokumentOdpisyAmortyzacja", CShort(2024), CShort(0), "", ""))
            Assert.Contains("Odpisy za rok 2024", sTekst)
            Assert.Contains("|    1|803p7     |Kserokopiarka ", sTekst)
            Assert.Contains("|      120,50|      114,00|      120,50|", sTekst)
        End Using
    End Sub

    <Fact>
    Public Sub SpisZNaturyUbezpieczonych_ZawieraPrzedmiot()
        DodajPrzedmiot("Serwer")
        Using oUbezpieczenia As New SysEwiZas.frmUbezpieczenia
            Dim sTekst As String = PierwszaStrona(oUbezpieczenia, Sub() Wywolaj(oUbezpieczenia, "TworzDokumentSpisZNatury", "", True, "", ""))
            Assert.Contains("|    1|803       |Serwer ", sTekst)
            Assert.Contains("|      234,50|      234,50|", sTekst)
        End Using
    End Sub
End Class
