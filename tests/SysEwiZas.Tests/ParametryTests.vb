''' <summary>VelleRix.ParametryAplikacji in a folder given to its constructor.</summary>
Public Class ParametryTests
    <Fact>
    Public Sub ParametryAplikacji_WPodanymFolderze_DodajeZmieniaOdczytujeKasuje()
        Dim sFolder As String = NowyFolder()
        ' The folder given to the constructor holds both Parametry.xml and key.bin, as the asserts
        ' below check.
        Dim oPar As New VelleRix.ParametryAplikacji(sFolder)
        ' A value added with "K" must not appear as plain text in Parametry.xml, and the test
        ' expects key.bin to exist after it is written.
        oPar.Dodaj("Haslo", "tajne", "K")
        oPar.Dodaj("IloscKopii", "5")
        oPar.Zmien("IloscKopii", "7")
        Assert.True(File.Exists(Path.Combine(sFolder, "key.bin")))
        Assert.DoesNotContain("tajne", File.ReadAllText(Path.Combine(sFolder, "Parametry.xml")))

        ' A second instance on the same folder reads from disk, so these asserts prove Dodaj and
        ' Zmien saved their values to the folder. Haslo comes back as its plain text.
        Dim oOdczyt As New VelleRix.ParametryAplikacji(sFolder)
        Assert.Equal("tajne", oOdczyt.Odczytaj("Haslo"))
        Assert.Equal("7", oOdczyt.Odczytaj("IloscKopii"))
        oOdczyt.Kasuj("IloscKopii")
        ' After Kasuj, a fresh instance gives "" for the missing name.
        Assert.Equal("", New VelleRix.ParametryAplikacji(sFolder).Odczytaj("IloscKopii"))
    End Sub
End Class

''' <summary>Audit of the settings jobs and the parts for other code (VelleRix, IxriLio, Kalendarz).</summary>
Public Class AuditUstawieniaTests
    <Fact>
    Public Sub ParametryAplikacji_DlugaWartoscK_OdczytujeBezZmian()
        Dim sFolder As String = NowyFolder()
        ' A 200-character value marked "K" must read back unchanged through a fresh instance.
        Dim sDluga As String = New String("x"c, 200)
        Call New VelleRix.ParametryAplikacji(sFolder).Dodaj("Dluga", sDluga, "K")
        Assert.Equal(sDluga, New VelleRix.ParametryAplikacji(sFolder).Odczytaj("Dluga"))
    End Sub
End Class
