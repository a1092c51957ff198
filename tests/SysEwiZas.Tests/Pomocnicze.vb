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

    Private Const DrukarkaTestowa As String = "SysEwiZasTest"
    Private ReadOnly tDruk As Type = GetType(Drawing.Printing.PrinterSettings).Assembly.GetType("System.Drawing.Printing.PrintingServicesUnix")

    ''' <summary>
    ''' Mono throws InvalidPrinterException ("No printers are installed") once a print job reads its
    ''' page margins. Without a printer this lists a queue name in Mono's printer list (to be done
    ''' before the forms make their PageSettings) and returns True; UsunDrukarkeTestowa takes it out.
    ''' </summary>
    Function DodajDrukarkeTestowa() As Boolean
        If tDruk Is Nothing OrElse New Drawing.Printing.PrinterSettings().IsValid Then Return False
        Dim tDrukarka As Type = tDruk.Assembly.GetType("System.Drawing.Printing.SysPrn+Printer")
        PoleDruku("installed_printers").GetValue(Nothing).Item(DrukarkaTestowa) = Activator.CreateInstance(tDrukarka, "", "", "Ready", "")
        PoleDruku("default_printer").SetValue(Nothing, DrukarkaTestowa)
        Return True
    End Function

    Sub UsunDrukarkeTestowa()
        PoleDruku("installed_printers").GetValue(Nothing).Remove(DrukarkaTestowa)
        PoleDruku("default_printer").SetValue(Nothing, "")
    End Sub

    Private Function PoleDruku(sPole As String) As Reflection.FieldInfo
        Return tDruk.GetField(sPole, Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
    End Function
End Module
