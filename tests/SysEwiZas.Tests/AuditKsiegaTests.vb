''' <summary>
''' Faults found while using the inventory book screen and its dialogs. A timer answers each message
''' box with OK and keeps its text in Komunikaty.
''' </summary>
Public Class AuditKsiegaTests
    Implements IDisposable

    Private WithEvents Zegar As New Timer With {.Interval = 50}
    Private ReadOnly Komunikaty As New List(Of String)

    Public Sub New()
        NowaBaza()
        Zegar.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Zegar.Dispose()
    End Sub

    Private Sub Zegar_Tick(sender As Object, e As EventArgs) Handles Zegar.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Komunikaty.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    <Fact>
    Public Sub Lokalizacja_ZmianaNazwyWSlownikuPodajeLiczbePoprawionychPrzedmiotow()
        For Each sNazwa As String In {"BIURKO", "SZAFA"}
            Dim oPrzedmiot As New SysEwiZas.Przedmiot With {.Nazwa = sNazwa, .Pozycja = "1", .Lokalizacja = "POKÓJ 1"}
            oPrzedmiot.AddNew()
        Next
        Dim oSlownik As New SysEwiZas.SlJednoWartosciowe("dtSlLokalizacja") With {.Wartosc = "POKÓJ 1"}
        oSlownik.AddNew()
        Using oEdit As New SysEwiZas.frmEditSlJednoWartosciowe
            oEdit.InitForm("dtSlLokalizacja")
            oEdit.Show()
            Dim dgv As DataGridView = oEdit.dgvSlownikiJednowartosciowe
            dgv.CurrentCell = dgv.Rows(0).Cells(0)
            dgv.BeginEdit(True)
            dgv.EditingControl.Text = "POKÓJ 2"
            dgv.EndEdit()
        End Using
        Assert.Equal(2, SysEwiZas.Globalne.dsEwiZas.Tables("dtPrzedmiot").Select("Lokalizacja = 'POKÓJ 2'").Length)
        Assert.Contains("Poprawiono 2 wierszy w Księdze Inwentarzowej", Komunikaty)
    End Sub

    <Fact>
    Public Sub PustaKsiega_KlikniecieWIloscIDalej_NieRzucaWyjatku()
        Using ki As New SysEwiZas.frmKsiegaInwentarzowa
            ki.Show()
            ki.tbxIlosc.Focus()
            ki.tbxNrSeryjny.Focus()
            Assert.False(ki.tbxIlosc.Focused)
        End Using
    End Sub
End Class
