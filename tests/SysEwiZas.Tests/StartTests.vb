''' <summary>
''' Tests how the program starts. Opening the databases in an empty folder creates EwiZas.xml with
''' 16 tables, the seeded dictionary rows and the default Setup row. frmKontener's Load finds the
''' database folders in the application parameters, opens the databases there and shows three MDI
''' children.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub OtworzBazyDanych_WPustymFolderze_TworzyEwiZasISetup()
        Dim sFolder As String = NowaBaza()
        Assert.True(File.Exists(Path.Combine(sFolder, "EwiZas.xml")))
        Assert.Equal(16, SysEwiZas.Globalne.dsEwiZas.Tables.Count)
        Assert.Equal("Anonim", SysEwiZas.Globalne.dsSetup.Tables("dtUSParam").Rows(0)("Operator"))
        Assert.NotEqual("PinOne", SysEwiZas.Globalne.dsSetup.Tables("dtUSParam").Rows(0)("A9"))

        Dim dsOdczyt As New DataSet
        ' ReadSchema restores the schema saved with the data, so the AutoIncrement flag on ID can
        ' be checked from the file itself.
        dsOdczyt.ReadXml(Path.Combine(sFolder, "EwiZas.xml"), XmlReadMode.ReadSchema)
        Assert.Equal(16, dsOdczyt.Tables.Count)
        Assert.Equal(5, dsOdczyt.Tables("dtSlFormaNabycja").Rows.Count)
        Assert.True(dsOdczyt.Tables("dtPrzedmiot").Columns("ID").AutoIncrement)
    End Sub

    <Fact>
    Public Sub frmKontener_Load_OtwieraBazeZParametrow()
        Dim sFolder As String = NowyFolder()
        ' This instance is built without a folder, and the form's Load must find these names
        ' there.
        Dim oPar As New VelleRix.ParametryAplikacji
        oPar.Dodaj("PIN", "123")
        oPar.Dodaj("PathBazaGlowna", sFolder)
        oPar.Dodaj("PathBazaZasobyIT", sFolder)
        oPar.Dodaj("TworzArchiwum", "False")
        ' The DataSet is reset so the form's Load must fill it from sFolder instead of keeping an
        ' earlier test's data.
        SysEwiZas.Globalne.dsEwiZas = New DataSet
        Using oKontener As New SysEwiZas.frmKontener
            oKontener.Show()
            Assert.True(File.Exists(Path.Combine(sFolder, "EwiZas.xml")))
            Assert.True(File.Exists(Path.Combine(sFolder, "Setup.xml")))
            Assert.Equal(3, oKontener.MdiChildren.Length)
            oKontener.Close()
        End Using
    End Sub
End Class
