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
        ' Messages left by forms of earlier tests would otherwise end a test's first dialog at once.
        Application.DoEvents()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
        SysEwiZas.Globalne.dsEwiZas = New DataSet
        SysEwiZas.Globalne.dsSetup = New DataSet
        SysEwiZas.Globalne.sPathBazaGlowna = NowyFolder()
        SysEwiZas.Globalne.OtworzBazyDanych()
        Return SysEwiZas.Globalne.sPathBazaGlowna
    End Function

    ''' <summary>
    ''' Adds an item to dtPrzedmiot with every column filled ("", 2.1.2025, False or 0; the screens
    ''' read them with CStr and CType), named sNazwa, then the given column/value pairs.
    ''' </summary>
    Function DodajPrzedmiot(sNazwa As String, ParamArray pola() As Object) As DataRow
        Dim dt As DataTable = SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot")
        Dim dr As DataRow = dt.NewRow
        For Each oKol As DataColumn In dt.Columns
            If oKol.AutoIncrement Then Continue For
            dr(oKol) = If(oKol.DataType Is GetType(String), "", If(oKol.DataType Is GetType(Date), CObj(#1/2/2025#), If(oKol.DataType Is GetType(Boolean), CObj(False), CObj(0))))
        Next
        dr("Nazwa") = sNazwa
        For i As Integer = 0 To pola.Length - 1 Step 2
            dr(CStr(pola(i))) = pola(i + 1)
        Next
        dt.Rows.Add(dr)
        Return dr
    End Function

    ''' <summary>
    ''' Draws the first page of the text a form's print job has built (its StringToPrint) through
    ''' the form's PrintPage handler onto a bitmap, checks that the page is not blank and returns
    ''' the text.
    ''' </summary>
    Function PierwszaStrona(oForm As Form) As String
        Dim bf As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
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

    ''' <summary>
    ''' Runs klik while a timer, ticking inside the modal loop, hands the dialog of type T to akcja
    ''' once; any other modal window (a message box) is closed and its caption returned.
    ''' </summary>
    Function ZDialogiem(Of T As Form)(klik As Action, akcja As Action(Of T)) As String
        Dim sInne As String = "", bZrobione As Boolean = False
        Using oTimer As New Timer With {.Interval = 50}
            AddHandler oTimer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                        If Not f.Modal OrElse Not f.Visible Then Continue For
                        If Not TypeOf f Is T Then
                            sInne &= f.Text & ";"
                            f.Close()
                        ElseIf Not bZrobione Then
                            bZrobione = True
                            akcja(CType(f, T))
                        End If
                    Next
                End Sub
            oTimer.Start()
            klik()
        End Using
        Return sInne
    End Function
End Module
