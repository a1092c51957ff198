' Settings form that loads the stored application parameters (paths, archive flag, copy count,
' PIN) through VelleRix.ParametryAplikacji and the company data from the first row of dsSetup's
' dtUSParam table, and lists the archive XML files found in the archive folder. The editable
' controls stay disabled until the text typed in tbxPIN equals the stored PIN. Both save buttons
' call one routine, which writes the parameters back through the same class, updates the company
' row and saves dsSetup to Setup.xml; one of the buttons then closes the form.
Imports System.IO

Public Class frmParametryAplikacji
    ''' <summary>
    ''' Stored PIN, read once at load and compared with tbxPIN on every text change.
    ''' </summary>
    Dim sPIN As String

    Private Sub frmParametryAplikacji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim clParametryAplikacji As New VelleRix.ParametryAplikacji
        Dim DirInfo As DirectoryInfo
        Dim FilInfo() As FileInfo
        Dim rwCurrentRow As DataRow

        sPIN = clParametryAplikacji.Odczytaj("PIN").ToString
        tbxPathBazaGlowna.Text = clParametryAplikacji.Odczytaj("PathBazaGlowna")
        tbxPathBazaZasobyIT.Text = clParametryAplikacji.Odczytaj("PathBazaZasobyIT")
        tbxPathArchiwum.Text = clParametryAplikacji.Odczytaj("PathArchiwum")
        ' The stored values must convert with CBool and CInt, otherwise the cast throws and the
        ' rest of the load is skipped.
        cbxTworzArchiwum.Checked = CBool(clParametryAplikacji.Odczytaj("TworzArchiwum"))
        nudIloscKopii.Value = CInt(clParametryAplikacji.Odczytaj("IloscKopii"))

        'Pobranie listy plików archiwum
        ' A folder not set or not there, like no matching files, leaves the list empty, so the
        ' path can be set here.
        If Directory.Exists(clParametryAplikacji.Odczytaj("PathArchiwum")) Then
            DirInfo = New DirectoryInfo(clParametryAplikacji.Odczytaj("PathArchiwum"))
            ' Only the top folder is searched, and only files whose names start with
            ' EwiZasArchiwum and end in .xml are listed.
            FilInfo = DirInfo.GetFiles("EwiZasArchiwum*.xml", SearchOption.TopDirectoryOnly)
        Else
            FilInfo = New FileInfo() {}
        End If

        'Wypełnianie kontrolek
        cbxPlikiArchiwum.DataSource = FilInfo
        ' Shows each file's bare name, without its folder.
        cbxPlikiArchiwum.DisplayMember = "Name"

        'Zakładka Firma
        rwCurrentRow = dsSetup.Tables("dtUSParam").Rows(0)

        ' Only the first row is used, so the table must hold at least one row; a DBNull field
        ' cannot be converted to the String that Text expects and makes the load throw.
        tbxNIP.Text = rwCurrentRow.Item("NIP")
        tbxNazwa.Text = rwCurrentRow.Item("Nazwa")
        tbxAdres.Text = rwCurrentRow.Item("Adres")
        mbxKodPocztowy.Text = rwCurrentRow.Item("KodPocztowy")
        tbxPoczta.Text = rwCurrentRow.Item("Poczta")

        tbxPIN.Focus()
        ' Locks the form after load; only a matching PIN unlocks it.
        AktywujKontrolki(False)
    End Sub

    Private Sub tbxPIN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPIN.TextChanged
        ' Exact, case-sensitive match, checked on each keystroke, so any later edit to the box
        ' locks the controls again.
        If tbxPIN.Text = sPIN Then
            AktywujKontrolki(True)
        Else
            AktywujKontrolki(False)
        End If
    End Sub

    ''' <summary>
    ''' Turns the toolstrip and the whole tab control on or off together.
    ''' </summary>
    Private Sub AktywujKontrolki(ByVal Stan As Boolean)
        tspGornyLewy.Enabled = Stan
        tbcParametryAplikacji.Enabled = Stan
    End Sub

    Private Sub btnPathBazaGlowna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathBazaGlowna.Click
        Dim FolderDlg As New FolderBrowserDialog
        With FolderDlg
            .RootFolder = Environment.SpecialFolder.MyComputer
            If .ShowDialog = Windows.Forms.DialogResult.OK Then tbxPathBazaGlowna.Text = .SelectedPath
        End With
    End Sub

    Private Sub btnPathBazaZasobyIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathBazaZasobyIT.Click
        Dim FolderDlg As New FolderBrowserDialog
        With FolderDlg
            .RootFolder = Environment.SpecialFolder.MyComputer
            If .ShowDialog = Windows.Forms.DialogResult.OK Then tbxPathBazaZasobyIT.Text = .SelectedPath
        End With
    End Sub

    Private Sub btnPathArchiwum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPathArchiwum.Click
        Dim FolderDlg As New FolderBrowserDialog
        With FolderDlg
            .RootFolder = Environment.SpecialFolder.MyComputer
            If .ShowDialog = Windows.Forms.DialogResult.OK Then tbxPathArchiwum.Text = .SelectedPath
        End With
    End Sub

    Private Sub btnCzySaAktualizacje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCzySaAktualizacje.Click
        btnCzySaAktualizacje.Enabled = False
        MessageBox.Show("Opcja jeszcze nie zaimplementowana.")
    End Sub

    Private Sub tsbZapisz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbZapisz.Click
        ZapszParametry()
    End Sub

    Private Sub tsbZapiszZamknij_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbZapiszZamknij.Click
        ZapszParametry()
        Me.Close()
    End Sub

    Private Sub ZapszParametry()
        Dim clParametryAplikacji As New VelleRix.ParametryAplikacji
        Dim rwCurrentRow As DataRow
        clParametryAplikacji.Zmien("PathBazaGlowna", tbxPathBazaGlowna.Text, "T")
        clParametryAplikacji.Zmien("PathBazaZasobyIT", tbxPathBazaZasobyIT.Text, "T")
        clParametryAplikacji.Zmien("PathArchiwum", tbxPathArchiwum.Text, "T")
        ' CStr gives "True" or "False", which CBool reads back at load.
        clParametryAplikacji.Zmien("TworzArchiwum", CStr(cbxTworzArchiwum.Checked), "T")
        ' Str puts a leading space before non-negative numbers, so 3 is stored as " 3", which CInt
        ' still reads at load.
        clParametryAplikacji.Zmien("IloscKopii", Str(nudIloscKopii.Value), "T")
        ' Whatever is in the PIN box becomes the stored PIN.
        clParametryAplikacji.Zmien("PIN", tbxPIN.Text, "T")

        rwCurrentRow = dsSetup.Tables("dtUSParam").Rows(0)
        ' BeginEdit and EndEdit apply the five field changes to the row as one edit.
        rwCurrentRow.BeginEdit()
        rwCurrentRow("NIP") = tbxNIP.Text
        rwCurrentRow("Nazwa") = tbxNazwa.Text
        rwCurrentRow("Adres") = tbxAdres.Text
        rwCurrentRow("KodPocztowy") = mbxKodPocztowy.Text
        rwCurrentRow("Poczta") = tbxPoczta.Text
        rwCurrentRow.EndEdit()

        ' The target folder comes from sPathBazaGlowna, not from tbxPathBazaGlowna.Text, so a main
        ' path just changed in this form does not move this file; WriteSchema stores the table
        ' schema together with the data.
        dsSetup.WriteXml(sPathBazaGlowna + "\Setup.xml", XmlWriteMode.WriteSchema)

    End Sub

End Class
