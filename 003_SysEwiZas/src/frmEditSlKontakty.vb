Public Class frmEditSlKontakty

    Private Sub frmEditSlKontakty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sort is set on the table's shared DefaultView, so other controls bound to that view see
        ' this order too.
        Dim vSortedView As DataView = dsEwiZas.Tables("dtSlKontakty").DefaultView
        vSortedView.Sort = "Nazwa"
        dgvSlKontakty.DataSource = vSortedView
    End Sub

    Private Sub dgvSlKontakty_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSlKontakty.EditingControlShowing
        If TypeOf (e.Control) Is TextBox Then
            CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper
        End If
    End Sub
End Class
