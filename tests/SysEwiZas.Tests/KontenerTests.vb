''' <summary>The main window and its settings windows: views, closing with archives, permissions, maintenance.</summary>
Public Class KontenerTests
    ''' <summary>Points the program's parameters (beside VelleRix.dll) at a new folder and returns them.</summary>
    Private Shared Function Parametry(sFolder As String) As VelleRix.ParametryAplikacji
        ' Turns on each of the ten view, edit and delete switches listed, so no window in these
        ' tests starts with anything locked.
        Dim oPar As New VelleRix.ParametryAplikacji
        For Each sNazwa As String In {"PrzegladanieKI", "EdycjaKI", "KasacjaKI", "PrzegladanieAM", "EdycjaAM", "PrzegladanieUB", "EdycjaUB", "PrzegladanieIT", "EdycjaIT", "KasacjaIT"}
            oPar.Dodaj(sNazwa, "True")
        Next
        ' This PIN is the one the permission and settings windows are given later in this class
        ' before their save buttons are clicked.
        oPar.Dodaj("PIN", "123")
        oPar.Dodaj("UserName", "jan")
        oPar.Dodaj("ComputerName", "biuro")
        ' The main base, the IT base and the archive path all point at one folder, so the files
        ' written on closing land where the tests look for them.
        oPar.Dodaj("PathBazaGlowna", sFolder)
        oPar.Dodaj("PathBazaZasobyIT", sFolder)
        oPar.Dodaj("PathArchiwum", sFolder)
        ' Archives are off unless a test asks for them; the closing test calls Dodaj again on the
        ' returned parameters with "True".
        oPar.Dodaj("TworzArchiwum", "False")
        oPar.Dodaj("IloscKopii", "5")
        ' A new empty DataSet replaces whatever an earlier test left in the shared global, so no
        ' rows carry over between tests.
        SysEwiZas.Globalne.dsEwiZas = New DataSet
        Return oPar
    End Function

    <Fact>
    Public Sub tsbGorne_AmortyzacjaUbezpieczeniaAmortyzacja_PokazujeJedenWidok()
        Parametry(NowyFolder())
        Using oKontener As New SysEwiZas.frmKontener
            oKontener.Show()
            ' Amortization, then insurance, then amortization again: the assertion expects one
            ' visible child, so picking a view hides the one shown before rather than stacking
            ' them.
            oKontener.tsbAmortyzacjaSrodkowTrwalych.PerformClick()
            oKontener.tsbUbezpieczenia.PerformClick()
            oKontener.tsbAmortyzacjaSrodkowTrwalych.PerformClick()
            Assert.Equal({"frmAmortyzacja"}, oKontener.MdiChildren.Where(Function(f) f.Visible).Select(Function(f) f.Name))
            oKontener.Close()
        End Using
    End Sub

    <Fact>
    Public Sub frmKontener_Zamkniecie_ZostawiaNajnowszeArchiwa()
        Dim sFolder As String = NowyFolder()
        ' The returned parameters are used once more to switch archiving on before the window
        ' opens.
        Parametry(sFolder).Dodaj("TworzArchiwum", "True")
        ' Created out of order, so the order the file system lists them in is not that of the names.
        For Each sDzien As String In {"004", "007", "001", "006", "002", "005", "003"}
            ' Seven empty archive files for days 1 to 7 of one year, each named with a three-digit
            ' day.
            File.WriteAllText(Path.Combine(sFolder, "EwiZasArchiwum2020_" & sDzien & ".xml"), "")
        Next
        Using oKontener As New SysEwiZas.frmKontener
            oKontener.Show()
            oKontener.Close()
        End Using
        ' Today's archive name uses the same pattern, e.g. day 45 gives "045", so it sorts with
        ' the others.
        Dim sDzisiaj As String = "EwiZasArchiwum" & Now.Year & "_" & Now.DayOfYear.ToString("000") & ".xml"
        ' With IloscKopii set to 5, the expected set is the four newest old files (004 to 007)
        ' plus today's, so the three oldest are gone; ordinal ordering makes the comparison
        ' independent of the listing order.
        Assert.Equal({"EwiZasArchiwum2020_004.xml", "EwiZasArchiwum2020_005.xml", "EwiZasArchiwum2020_006.xml", "EwiZasArchiwum2020_007.xml", sDzisiaj},
                     Directory.GetFiles(sFolder, "EwiZasArchiwum*.xml").Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s, StringComparer.Ordinal))

        ' An archive folder that is not there: the program still closes.
        Call New VelleRix.ParametryAplikacji().Zmien("PathArchiwum", Path.Combine(sFolder, "brak"))
        ' Here nothing is asserted: opening and closing with a missing archive folder only has to
        ' finish.
        Using oKontener As New SysEwiZas.frmKontener
            oKontener.Show()
            oKontener.Close()
        End Using
    End Sub

    <Fact>
    Public Sub frmUprawnienia_PinZapiszIZapiszZamknij_ZapisujaZaznaczone()
        Parametry(NowyFolder())
        Using oOkno As New SysEwiZas.frmUprawnienia
            oOkno.Show()
            ' The typed PIN is the one Parametry stored.
            oOkno.tbxPIN.Text = "123"
            oOkno.cbxEdycjaAM.Checked = False
            ' Zapisz leaves the window open, so a second round of changes can follow in the same
            ' window.
            oOkno.tsbZapisz.PerformClick()
            ' A new parameters object reads the value back, so the check sees what was stored and
            ' not a field of the window.
            Assert.Equal("False", New VelleRix.ParametryAplikacji().Odczytaj("EdycjaAM"))
            oOkno.cbxKasacjaIT.Checked = False
            oOkno.tbxUserName.Text = "ewa"
            oOkno.tbxComputerName.Text = "kadry"
            ' Zapisz i zamknij stores the second round and disposes the window, as the IsDisposed
            ' check expects.
            oOkno.tsbZapiszZamknij.PerformClick()
            Assert.Equal("False", New VelleRix.ParametryAplikacji().Odczytaj("KasacjaIT"))
            Assert.Equal("ewa", New VelleRix.ParametryAplikacji().Odczytaj("UserName"))
            Assert.Equal("kadry", New VelleRix.ParametryAplikacji().Odczytaj("ComputerName"))
            Assert.True(oOkno.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub frmParametryAplikacji_FolderArchiwumBrak_OtwieraSieIZapisujeNowy()
        Dim sFolder As String = NowyFolder()
        ' The archive path is set to a missing subfolder before the settings window opens.
        Parametry(sFolder).Zmien("PathArchiwum", Path.Combine(sFolder, "brak"))
        NowaBaza()
        ' Neither a message box nor a thread exception may appear while the window opens and saves
        ' the existing folder.
        Assert.Empty(KomunikatyPodczas(Sub()
                                           Using oOkno As New SysEwiZas.frmParametryAplikacji
                                               oOkno.Show()
                                               oOkno.tbxPIN.Text = "123"
                                               oOkno.tbxPathArchiwum.Text = sFolder
                                               oOkno.tsbZapisz.PerformClick()
                                           End Using
                                       End Sub))
        Assert.Equal(sFolder, New VelleRix.ParametryAplikacji().Odczytaj("PathArchiwum"))
    End Sub

    <Fact>
    Public Sub frmTesty_ZaznaczZasobyIT_PustyNrKSTNiePrzerywa()
        NowaBaza()
        Dim dt As DataTable = SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot")
        ' Three items; the middle one has no KŚT number at all.
        For Each oNr As Object In {"100", DBNull.Value, "491"}
            Dim dr As DataRow = dt.NewRow()
            dr("NrKSTiNT") = oNr
            dt.Rows.Add(dr)
        Next
        ' The click ends with a message box; a timer closes it.
        Dim oZegar As New Timer With {.Interval = 200}
        AddHandler oZegar.Tick, Sub()
                                    ' ToList takes a copy first, because closing a form changes
                                    ' Application.OpenForms during the loop.
                                    For Each oKomunikat As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                        oKomunikat.Close()
                                    Next
                                End Sub
        Using oOkno As New SysEwiZas.frmTesty
            oOkno.Show()
            oZegar.Start()
            Try
                oOkno.btnZaznaczZasobyIT.PerformClick()
            Finally
                ' Disposing in Finally stops the timer even when the click throws.
                oZegar.Dispose()
            End Try
        End Using
        ' Equals(True) counts DBNull and False alike as not marked, so only the "491" row is
        ' expected to be marked as IT.
        Assert.Equal({False, False, True}, dt.Rows.Cast(Of DataRow).Select(Function(r) r("IT").Equals(True)))
    End Sub

    <Theory>
    <InlineData("tsbKsiegaInwentarzowa")>
    <InlineData("tsbAmortyzacjaSrodkowTrwalych")>
    <InlineData("tsbUbezpieczenia")>
    Public Sub frmKontener_ZamkniecieZJednymWidokiem_NicNiePytaIZapisujePrzedmioty(sWidok As String)
        ' NowaBaza gives the folder that the saved file is written to and read back from.
        Dim sFolder As String = NowaBaza()
        ' Items saved with dates left empty, as the book stores them.
        For i As Short = 1 To 2
            ' Date.MinValue is how an empty date is stored in these rows.
            DodajPrzedmiot("BIURKO " & i, "Pozycja", i, "SrodekTrwaly", True, "Ubezpieczony", True, "DataNabycja", Date.MinValue, "DataOdGwarancja", Date.MinValue, "DataDoGwarancja", Date.MinValue, "DataLikwidacji", Date.MinValue)
        Next
        ' WriteSchema keeps the column types in the file, so the dates load back as dates.
        SysEwiZas.Globalne.dsEwiZas.WriteXml(Path.Combine(sFolder, "EwiZas.xml"), XmlWriteMode.WriteSchema)
        ' Called after WriteXml: the global DataSet is emptied here, so the main window has to
        ' load the items from the file just written.
        Parametry(sFolder)
        Dim Komunikaty As List(Of String) = KomunikatyPodczas(Sub()
                                                                  Using oKontener As New SysEwiZas.frmKontener
                                                                      oKontener.Show()
                                                                      ' The button is looked up by the name given in
                                                                      ' InlineData, so one test body covers all three
                                                                      ' views.
                                                                      CType(oKontener.tlsGorny.Items(sWidok), ToolStripButton).PerformClick()
                                                                      ' A dictionary editor left open keeps an empty row for a new entry.
                                                                      Call New SysEwiZas.frmEditSlKST().Show()
                                                                      ' The dictionary editor is still open when the main
                                                                      ' window closes.
                                                                      oKontener.Close()
                                                                  End Using
                                                              End Sub)
        ' An empty list means no question was asked and no handler threw during closing.
        Assert.Empty(Komunikaty)
        Dim dsZapisany As New DataSet
        dsZapisany.ReadXml(Path.Combine(sFolder, "EwiZas.xml"))
        Assert.Equal(2, dsZapisany.Tables("dtPrzedmiot").Rows.Count)
        ' The editor's blank row for a new entry must not reach the saved dictionary.
        Assert.Empty(dsZapisany.Tables("dtSlKST").Rows)
    End Sub

    <Fact>
    Public Sub frmKontener_WidokiPokazaneNaPustejLiscieIPrzedmiotDodany_ZamkniecieNicNieRzuca()
        Dim sFolder As String = NowyFolder()
        Parametry(sFolder)
        Dim Komunikaty As List(Of String) = KomunikatyPodczas(Sub()
                                                                  Using oKontener As New SysEwiZas.frmKontener
                                                                      oKontener.Show()
                                                                      oKontener.tsbAmortyzacjaSrodkowTrwalych.PerformClick()
                                                                      oKontener.tsbUbezpieczenia.PerformClick()
                                                                      ' The item is added behind the two views, which were
                                                                      ' opened while the list was empty.
                                                                      DodajPrzedmiot("SERWER", "Pozycja", 1S, "SrodekTrwaly", True, "Ubezpieczony", True, "WartoscSzacunkowaOT", 3500D)
                                                                      oKontener.Close()
                                                                  End Using
                                                              End Sub)
        Assert.Empty(Komunikaty)
        Dim dsZapisany As New DataSet
        dsZapisany.ReadXml(Path.Combine(sFolder, "EwiZas.xml"))
        ' Row 0 of the saved file is the only item added.
        Assert.Equal("SERWER", dsZapisany.Tables("dtPrzedmiot").Rows(0)("Nazwa"))
    End Sub

    ''' <summary>
    ''' Runs a step and returns the captions of the message boxes it opened (a timer closes them)
    ''' and what its handlers threw into the message loop's ThreadException, as they do while a
    ''' window closes.
    ''' </summary>
    Private Shared Function KomunikatyPodczas(oKrok As Action) As List(Of String)
        ' Captions and exception texts share one list, so a single Assert.Empty covers both.
        Dim Komunikaty As New List(Of String)
        ' Every 50 ms any modal form is recorded by its caption and closed; ToList copies the open
        ' forms because closing changes the collection.
        Dim oZegar As New Timer With {.Interval = 50}
        AddHandler oZegar.Tick, Sub()
                                    For Each oKomunikat As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                        Komunikaty.Add(oKomunikat.Text)
                                        oKomunikat.Close()
                                    Next
                                End Sub
        ' The handler is kept in a variable so the same delegate can be removed afterwards.
        Dim oWyjatek As Threading.ThreadExceptionEventHandler = Sub(o, ev) Komunikaty.Add(ev.Exception.ToString)
        AddHandler Application.ThreadException, oWyjatek
        oZegar.Start()
        Try
            oKrok()
        Finally
            oZegar.Dispose()
            RemoveHandler Application.ThreadException, oWyjatek
        End Try
        Return Komunikaty
    End Function
End Class
