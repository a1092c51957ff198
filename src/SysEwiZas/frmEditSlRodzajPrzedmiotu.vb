''' <summary>
''' Form that, on load, binds its grid to the dsEwiZas table "dtSlRodzajuPrzedmiotu" through
''' WidokSlownika and makes text typed into grid cells come out in upper case.
''' </summary>
Public Class frmEditSlRodzajPrzedmiotu

    ''' <summary>
    ''' The grid shows whatever WidokSlownika returns for this grid and table.
    ''' </summary>
    Private Sub frmEditSlRodzajPrzedmiotu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'podpinam dana
        dgvtSlRodzajPrzedmiotu.DataSource = WidokSlownika(dgvtSlRodzajPrzedmiotu, dsEwiZas.Tables("dtSlRodzajuPrzedmiotu"))
    End Sub

    ''' <summary>
    ''' Text editors get upper casing each time they appear; other editor types are left as they
    ''' are.
    ''' </summary>
    Private Sub dgvtSlRodzajPrzedmiotu_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvtSlRodzajPrzedmiotu.EditingControlShowing
        'wprowadzam duże litery
        If TypeOf e.Control Is Windows.Forms.TextBox Then DirectCast(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper
    End Sub
End Class
