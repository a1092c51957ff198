' Main MDI window of the asset register: it seeds default application parameters on first run,
' opens the data through shared module state, and hosts three child forms that toolbar buttons
' switch between. On close it closes other top-level windows, saves the shared DataSet to XML, and
' writes a dated archive copy, pruning older copies. The child forms live for the whole session,
' so their state survives switching. Settings, permissions, tests and about windows are created
' fresh on each click.
Imports System.ComponentModel

Public Class frmKontener
  Dim ofrmKsiegaInwentarzowa As New frmKsiegaInwentarzowa
  Dim ofrmAmortyzacja As New frmAmortyzacja
  Dim ofrmUbezpieczenia As New frmUbezpieczenia

  Private Sub frmKontener_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim oParAplikacji As New VelleRix.ParametryAplikacji
    ' The PIN entry acts as the first-run marker: when it reads back empty, the full set of
    ' defaults is added, with all three paths pointing at the program folder and every permission
    ' flag set to True.
    If oParAplikacji.Odczytaj("PIN") = "" Then
      oParAplikacji.Dodaj("PIN", "123", "T")
      oParAplikacji.Dodaj("PathBazaGlowna", Application.StartupPath, "T")
      oParAplikacji.Dodaj("PathBazaZasobyIT", Application.StartupPath, "T")
      oParAplikacji.Dodaj("UserName", SystemInformation.UserName, "T")
      oParAplikacji.Dodaj("ComputerName", SystemInformation.ComputerName, "T")
      oParAplikacji.Dodaj("PrzegladanieKI", "True", "T")
      oParAplikacji.Dodaj("EdycjaKI", "True", "T")
      oParAplikacji.Dodaj("KasacjaKI", "True", "T")
      oParAplikacji.Dodaj("PrzegladanieAM", "True", "T")
      oParAplikacji.Dodaj("EdycjaAM", "True", "T")
      oParAplikacji.Dodaj("PrzegladanieUB", "True", "T")
      oParAplikacji.Dodaj("EdycjaUB", "True", "T")
      oParAplikacji.Dodaj("PrzegladanieIT", "True", "T")
      oParAplikacji.Dodaj("EdycjaIT", "True", "T")
      oParAplikacji.Dodaj("KasacjaIT", "True", "T")
      oParAplikacji.Dodaj("PathArchiwum", Application.StartupPath, "T")
      oParAplikacji.Dodaj("TworzArchiwum", "True", "T")
      oParAplikacji.Dodaj("IloscKopii", "5", "T")
    End If

    ' These paths must be read before OtworzBazyDanych, which runs next, and the closing handler
    ' writes back to the same main path.
    sPathBazaGlowna = oParAplikacji.Odczytaj("PathBazaGlowna")
    sPathBazaZasobyIT = oParAplikacji.Odczytaj("PathBazaZasobyIT")

    OtworzBazyDanych()
    ' Parenting is set once here, so the button handler only has to hide and show the existing
    ' instances.
    UstawFormsChild()
  End Sub

  Private Sub frmKontener_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    ' Windows still open, such as the dictionary editors, close first: an editor keeps what was
    ' typed and drops its empty rows as it closes.
    For Each oOkno As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot Me AndAlso f.MdiParent Is Nothing).ToList()
      oOkno.Close()
    Next
    ' Editors are closed first so their last edits are in the DataSet before AcceptChanges commits
    ' the row states and the file is written with its schema.
    dsEwiZas.AcceptChanges()
    dsEwiZas.WriteXml(sPathBazaGlowna & "\EwiZas.xml", System.Data.XmlWriteMode.WriteSchema)

    'tworz archiwum
    TworzArchiwum()

    ' Leaving Cancel False lets the close go ahead after saving and archiving.
    e.Cancel = False
  End Sub

  Private Sub TworzArchiwum()
    Dim oParAplikacji As New VelleRix.ParametryAplikacji
    Dim sPathArchiwum As String
    Dim oDirInfo As IO.DirectoryInfo
    Dim oPlikiInfo() As IO.FileInfo
    Dim iIloscKopii, i, j As Integer
    '
    sPathArchiwum = oParAplikacji.Odczytaj("PathArchiwum")

    ' Archive parameters are read again on every close, so changes made in the settings window
    ' apply at the next exit. An archive folder not set or not there gets no copy.
    If CBool(oParAplikacji.Odczytaj("TworzArchiwum")) AndAlso IO.Directory.Exists(sPathArchiwum) Then
      '1. zapis pliku kopii bazy
      dsEwiZas.WriteXml(sPathArchiwum & "\EwiZasArchiwum" & Now.Year.ToString & "_" & Now.DayOfYear.ToString("000") & ".xml", System.Data.XmlWriteMode.WriteSchema)

      '2. usuń pliki archiwalne nadmiarowe
      oDirInfo = New IO.DirectoryInfo(oParAplikacji.Odczytaj("PathArchiwum"))
      ' Only files matching the archive name pattern in the folder itself are counted, so other
      ' files in the archive folder are never deleted.
      oPlikiInfo = oDirInfo.GetFiles("EwiZasArchiwum*.xml", IO.SearchOption.TopDirectoryOnly)
      ' Ordinal sort works as a date sort because the day of year is padded to three digits: day 7
      ' gives "007", which sorts before "045"; unpadded, "7" would sort after "45". Two closes on
      ' the same day write to the same file.
      Array.Sort(oPlikiInfo, Function(a, b) String.CompareOrdinal(a.Name, b.Name))

      ' CInt and the CBool above throw on a non-numeric or non-Boolean stored value. With
      ' IloscKopii 0, every archive is deleted, including the one just written.
      iIloscKopii = CInt(oParAplikacji.Odczytaj("IloscKopii"))
      If oPlikiInfo.Length > iIloscKopii Then
        '2.1 usuń pliki nadmiarowe
        j = 0
        ' The names sort by date, so the loop keeps the last IloscKopii entries of the sorted
        ' array (the newest) and deletes the older ones before them. For example, with 7 files
        ' and IloscKopii 5, j first passes 5 at i = 1, so indexes 1 and 0 are deleted.
        For i = oPlikiInfo.Length - 1 To 0 Step -1
          j += 1
          If j > iIloscKopii Then
            IO.File.Delete(oPlikiInfo(i).FullName)
          End If
        Next
      End If
    End If
  End Sub

  ''' <summary>
  ''' Each child form now draws inside this window's client area instead of as its own top-level
  ''' window.
  ''' </summary>
  Private Sub UstawFormsChild()
    With ofrmKsiegaInwentarzowa
      .MdiParent = Me
    End With

    With ofrmAmortyzacja
      .MdiParent = Me
    End With

    With ofrmUbezpieczenia
      .MdiParent = Me
    End With
  End Sub

  Private Sub tsbGorne_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbKsiegaInwentarzowa.Click, tsbAmortyzacjaSrodkowTrwalych.Click, tsbUbezpieczenia.Click, tsbZasobyIT.Click
    '
    ofrmKsiegaInwentarzowa.Hide()
    ofrmAmortyzacja.Hide()
    ofrmUbezpieczenia.Hide()
    '
    If sender.GetType.ToString = "System.Windows.Forms.ToolStripButton" Then
      Dim oElement As ToolStripButton
      oElement = CType(sender, ToolStripButton)
      Select Case oElement.Name
        Case Is = "tsbKsiegaInwentarzowa"
          tstPrzegladasz.Text = "Ksiegę inwentarzową"
          With ofrmKsiegaInwentarzowa
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterParent
            .StartPosition = FormStartPosition.Manual
            ' With no border and DockStyle.Fill, the child fills the whole MDI client area, so it
            ' looks like part of the main window.
            .FormBorderStyle = FormBorderStyle.None
            .Dock = DockStyle.Fill

            'nie wiem co lepiej czy refresh czy odswierz()
            .Odswierz()
            .Show()
            .Focus()
          End With

        Case Is = "tsbAmortyzacjaSrodkowTrwalych"
          tstPrzegladasz.Text = "Amortyzację środkow trwalych"
          With ofrmAmortyzacja
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterParent
            .StartPosition = FormStartPosition.Manual
            .FormBorderStyle = FormBorderStyle.None
            .Dock = DockStyle.Fill
            .Odswierz()
            .Show()
            .Focus()
          End With

        Case Is = "tsbUbezpieczenia"
          tstPrzegladasz.Text = "Ubezpieczenia środkow trwalych"
          With ofrmUbezpieczenia
            .ControlBox = False
            .StartPosition = FormStartPosition.CenterParent
            .StartPosition = FormStartPosition.Manual
            .FormBorderStyle = FormBorderStyle.None
            .Dock = DockStyle.Fill
            .Odswierz()
            .Show()
            .Focus()
          End With

        Case Is = "tsbZasobyIT"
          MessageBox.Show("Opcja dostępna będzie w wersji płatnej.")
      End Select
    Else
      MessageBox.Show("Dupa")


    End If


  End Sub

  Private Sub tsbTesty_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbTesty.Click
    ' A new instance is made on each click, placed 50 pixels right and down from the main window;
    ' several can be open at once.
    Dim ofrmTesty As New frmTesty
    ofrmTesty.StartPosition = FormStartPosition.Manual
    ofrmTesty.Location = New Point(Me.Location.X + 50, Me.Location.Y + 50)
    ofrmTesty.Show()
  End Sub

  Private Sub tsbWyslijUwagi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbWyslijUwagi.Click
    ' Process.Start hands the mailto URI to the default mail client, with the subject and body
    ' prefilled from the query string.
    System.Diagnostics.Process.Start("mailto:uwagi@sysewizas.example?subject=SysEwiZas (System Ewidencji Zasobów) uwagi&body=Moje uwagi do SysEwiZas:")
  End Sub

  Private Sub tsbOProgramie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbOProgramie.Click
    Dim ofrmAboutBoxSysEwiZas As New AboutBoxSysEwiZas
    ofrmAboutBoxSysEwiZas.StartPosition = FormStartPosition.Manual
    ofrmAboutBoxSysEwiZas.Location = New Point(Me.Location.X + 50, Me.Location.Y + 50)
    ofrmAboutBoxSysEwiZas.Show()
  End Sub

  Private Sub tsbParametryAplikacji_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbParametryAplikacji.Click
    Dim oFormParametryAplikacji As New frmParametryAplikacji
    ' ShowDialog makes this window modal. The changed archive settings are read again only at the
    ' next exit.
    oFormParametryAplikacji.TopMost = True
    oFormParametryAplikacji.StartPosition = FormStartPosition.Manual
    oFormParametryAplikacji.Location = New Point(Me.Location.X + 50, Me.Location.Y + 50)
    oFormParametryAplikacji.ShowDialog()
  End Sub

  Private Sub tsbUprawnienia_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbUprawnienia.Click
    Dim oFormUprawnien As New frmUprawnienia
    oFormUprawnien.StartPosition = FormStartPosition.Manual
    oFormUprawnien.Location = New Point(Me.Location.X + 50, Me.Location.Y + 50)
    ' Unlike the parameters window this one is modeless, so the main window stays usable while it
    ' is open.
    oFormUprawnien.Show()
  End Sub

End Class
