<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: the program keeps its data in the module Globalne, so each test starts
''' from a database of its own in a new folder, under the users' culture.
''' </summary>
Module Pomocnicze
    Function NowyFolder() As String
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "SysEwiZasTest" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(sFolder)
        Return sFolder
    End Function

    ''' <summary>Opens a fresh EwiZas.xml and Setup.xml in a new folder and returns the folder.</summary>
    Function NowaBaza() As String
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        SysEwiZas.Globalne.dsEwiZas = New DataSet
        SysEwiZas.Globalne.dsSetup = New DataSet
        SysEwiZas.Globalne.sPathBazaGlowna = NowyFolder()
        SysEwiZas.Globalne.OtworzBazyDanych()
        Return SysEwiZas.Globalne.sPathBazaGlowna
    End Function
End Module
