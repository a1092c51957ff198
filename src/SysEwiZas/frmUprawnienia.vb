' A permissions form that loads flags, user name, computer name and a PIN from ParametryAplikacji,
' then writes them back when saved. Editing stays disabled until the text typed in tbxPIN exactly
' matches the stored PIN. Each save button calls ZapiszUprawnienia, which opens a fresh
' ParametryAplikacji and writes every value again.
Imports VelleRix
Public Class frmUprawnienia
    ''' <summary>
    ''' Read once at load and compared on every keystroke, so a PIN changed elsewhere while the form
    ''' is open is not seen.
    ''' </summary>
    Dim sPin As String
    Private Sub frmUprawnienia_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Param As New ParametryAplikacji

        sPin = Param.Odczytaj("PIN").ToString
        tbxUserName.Text = Param.Odczytaj("UserName").ToString()
        tbxComputerName.Text = Param.Odczytaj("ComputerName").ToString()
        cbxPrzegladanieKI.Checked = Param.Odczytaj("PrzegladanieKI")
        cbxEdycjaKI.Checked = Param.Odczytaj("EdycjaKI")
        cbxKasacjaKI.Checked = Param.Odczytaj("KasacjaKI")
        cbxPrzegladanieAM.Checked = Param.Odczytaj("PrzegladanieAM")
        cbxEdycjaAM.Checked = Param.Odczytaj("EdycjaAM")
        cbxPrzegladanieUB.Checked = Param.Odczytaj("PrzegladanieUB")
        cbxEdycjaUB.Checked = Param.Odczytaj("EdycjaUB")
        cbxPrzegladanieIT.Checked = Param.Odczytaj("PrzegladanieIT")
        cbxEdycjaIT.Checked = Param.Odczytaj("EdycjaIT")
        cbxKasacjaIT.Checked = Param.Odczytaj("KasacjaIT")
        tbxPIN.Focus()
        ' na poczatek blokujemy zapis dla uzytkownika ponieważ jeszcze nie wpisał PINu.
        AktywujKontrolki(False)
    End Sub

    Private Sub tbxPIN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxPIN.TextChanged
    
        ' The check is an exact, case-sensitive string match run after every edit. With a PIN of
        ' "1234", typing "123" leaves editing locked, "1234" unlocks it, and "12345" locks it
        ' again.
        If tbxPIN.Text = sPin Then
            AktywujKontrolki(True)
        Else
            AktywujKontrolki(False)
        End If
    End Sub

    ''' <summary>
    ''' tbxPIN is not in this list, so the PIN box stays usable while everything else is locked.
    ''' </summary>
    Private Sub AktywujKontrolki(ByVal Stan As Boolean)
        tspGornyLewy.Enabled = Stan
        tbcUprawnienia.Enabled = Stan
        tbxUserName.Enabled = Stan
        tbxComputerName.Enabled = Stan
    End Sub


    Private Sub tsbZapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZapisz.Click
        ZapiszUprawnienia()
    End Sub

    Private Sub tsbZapiszZamknij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZapiszZamknij.Click
        ZapiszUprawnienia()
        ' Close runs straight after the save, with no check on whether the save succeeded.
        Me.Close()
    End Sub
    Private Sub ZapiszUprawnienia()
        Dim Param As New ParametryAplikacji
        Param.Zmien("PrzegladanieKI", cbxPrzegladanieKI.Checked, "T")
        Param.Zmien("EdycjaKI", cbxEdycjaKI.Checked, "T")
        Param.Zmien("KasacjaKI", cbxKasacjaKI.Checked, "T")
        Param.Zmien("PrzegladanieAM", cbxPrzegladanieAM.Checked, "T")
        Param.Zmien("EdycjaAM", cbxEdycjaAM.Checked, "T")
        Param.Zmien("PrzegladanieUB", cbxPrzegladanieUB.Checked, "T")
        Param.Zmien("EdycjaUB", cbxEdycjaUB.Checked, "T")
        Param.Zmien("PrzegladanieIT", cbxPrzegladanieIT.Checked, "T")
        Param.Zmien("EdycjaIT", cbxEdycjaIT.Checked, "T")
        Param.Zmien("KasacjaIT", cbxKasacjaIT.Checked, "T")
        ' Whatever is currently in tbxPIN is stored as the PIN.
        Param.Zmien("PIN", tbxPIN.Text, "T")
        Param.Zmien("UserName", tbxUserName.Text, "T")
        Param.Zmien("ComputerName", tbxComputerName.Text, "T")


    End Sub
End Class
