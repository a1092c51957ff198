' A dialog for entering a new item kind, with its KST and KŚNT numbers and paragraphs, unit and
' yearly depreciation rate. Key filters and Validating/Validated handlers tidy each field as focus
' leaves it, and the KST field also looks up and shows its description. The save button copies
' every box into a new SlRodzajuPrzedmiotu, calls AddNew and leaves the saved name in sMemo for
' the caller.
Imports VelleRix

Public Class frmSlRodzajPrzedmiotu

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Fills the name box in upper case before the dialog is shown. Tekst must not be Nothing,
    ''' because ToUpper is called on it.
    ''' </summary>
    Public Sub InitForm(ByVal Tekst As String)
        tbxRodzajPrzedmiotu.Text = Tekst.ToUpper
    End Sub
    ''' <summary>
    ''' The button's DialogResult is OK, so the dialog closes after this handler either way. sMemo
    ''' gets the saved name, or "" when AddNew fails or the name is empty, which saves nothing.
    ''' </summary>
    Private Sub btnZapisz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZapisz.Click
        sMemo = ""
        If tbxRodzajPrzedmiotu.Text.Length > 0 Then
            Dim oSlRodPrz As New SlRodzajuPrzedmiotu
            oSlRodPrz.RodzajPrzedmiotu = tbxRodzajPrzedmiotu.Text
            oSlRodPrz.NrKST = tbxNrKST.Text
            oSlRodPrz.NrKSNT = tbxNrKSNT.Text
            oSlRodPrz.ParagrafKST = tbxParagrafKST.Text
            oSlRodPrz.ParagrafKSNT = tbxParagrafKSNT.Text
            oSlRodPrz.Jm = tbxJm.Text
            ' Enter saves before the rate box is checked, so a rate that is no number is saved as 0.
            oSlRodPrz.StawkaRocznaAmortyzacji = If(IsNumeric(tbxStawkaRocznaAmortyzacji.Text), CDec(tbxStawkaRocznaAmortyzacji.Text), 0)
            If oSlRodPrz.AddNew Then
                sMemo = tbxRodzajPrzedmiotu.Text
            Else
                sMemo = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts the caret after any text already there, such as the name preset by InitForm, so typing
    ''' adds to it.
    ''' </summary>
    Private Sub tbxRodzajPrzedmiotu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxRodzajPrzedmiotu.GotFocus
        Me.tbxRodzajPrzedmiotu.SelectionStart = Me.tbxRodzajPrzedmiotu.Text.Length
    End Sub
    ''' <summary>
    ''' Only digits and control keys such as Backspace reach the box. Any other key is marked
    ''' handled and dropped.
    ''' </summary>
    Private Sub tbxNrKST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxNrKST.KeyPress
        If Char.IsDigit(e.KeyChar) = True Or Char.IsControl(e.KeyChar) = True Then Exit Sub
        e.Handled = True
    End Sub
    ''' <summary>
    ''' An empty field passes. One or two characters cancel leaving the field with no message. Three
    ''' or more need a dash at index 1 or later, with only I, V, X or L before the first dash. For
    ''' example, "XIV-1" passes, while "-12" (dash at index 0) and "A-1" show an error and keep
    ''' focus here. Characters after the dash are not checked.
    ''' </summary>
    Private Sub tbxNrKSNT_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbxNrKSNT.Validating
        If tbxNrKSNT.Text.Length >= 3 Then
            If tbxNrKSNT.Text.IndexOf("-") > 0 Then
                ' Exit For stops at the first bad character, so the message is shown only once.
                For i As Integer = 0 To tbxNrKSNT.Text.IndexOf("-") - 1
                    If tbxNrKSNT.Text.Substring(i, 1) = "I" Or tbxNrKSNT.Text.Substring(i, 1) = "V" Or tbxNrKSNT.Text.Substring(i, 1) = "X" Or tbxNrKSNT.Text.Substring(i, 1) = "L" Then
                    Else
                        MessageBox.Show("Nie poprawne znaki we wzorcu KŚNT (Klasyfikacji Środków Nie Twałych)." & Environment.NewLine & _
                                        "Dopuszczalne znaki to LXVI-0...9." & Environment.NewLine & _
                                        "By przejść dalej, wyczyścić lub popraw pole?", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        e.Cancel = True
                        Exit For
                    End If
                Next
            Else
                MessageBox.Show("Nie poprawny wzorzec KŚNT (Klasyfikacji Środków Nie Twałych). " & Environment.NewLine & _
                                "Brak znaku rozdzielającego [-] na conajmnie drugiej pozycji wzorca." & Environment.NewLine & _
                                "By przejść dalej, wyczyścić lub popraw pole?", "Komunikat", MessageBoxButtons.OK, MessageBoxIcon.Error)
                e.Cancel = True
            End If
        Else
            If tbxNrKSNT.Text.Length = 0 Then Exit Sub
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a throwaway entity holding only the KST number so ShowNrKSTOpis can fill NrKSTOpis
    ''' for the label. An empty field leaves the label as it was.
    ''' </summary>
    Private Sub tbxNrKST_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxNrKST.Validated
        If tbxNrKST.Text.Length > 0 Then
            Dim oSlRodPrz As New SlRodzajuPrzedmiotu
            oSlRodPrz.NrKST = tbxNrKST.Text
            oSlRodPrz.ShowNrKSTOpis()
            lblKSTOpis.Text = oSlRodPrz.NrKSTOpis
        End If
    End Sub
    ''' <summary>
    ''' Lets through digits, control keys and both decimal separators. Repeated separators are not
    ''' blocked here; the Validated handler turns them to 0.
    ''' </summary>
    Private Sub tbxStawkaRocznaAmortyzacji_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxStawkaRocznaAmortyzacji.KeyPress
        If Char.IsDigit(e.KeyChar) Or Char.IsControl(e.KeyChar) Then Exit Sub
        If CStr(e.KeyChar) = "," Or CStr(e.KeyChar) = "." Then Exit Sub
        e.Handled = True
    End Sub
    Private Sub tbxStawkaRocznaAmortyzacji_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxStawkaRocznaAmortyzacji.Validated
        ' A value that is no number (empty, a dot or several separators) becomes 0. Values above
        ' 100 are capped at 100, then reformatted with two decimals in the current culture, e.g.
        ' "7,5" becomes "7,50".
        If Not IsNumeric(tbxStawkaRocznaAmortyzacji.Text) Then tbxStawkaRocznaAmortyzacji.Text = 0
        If CDec(tbxStawkaRocznaAmortyzacji.Text) > 100 Then tbxStawkaRocznaAmortyzacji.Text = 100
        tbxStawkaRocznaAmortyzacji.Text = Format(CDec(tbxStawkaRocznaAmortyzacji.Text), "#0.00")
    End Sub
End Class
