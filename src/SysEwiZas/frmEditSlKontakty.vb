''' <summary>
''' Binds the dtSlKontakty table of dsEwiZas to the grid through WidokSlownika when the form loads,
''' and upper-cases text typed into grid cells.
''' </summary>
Public Class frmEditSlKontakty

    Private Sub frmEditSlKontakty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dgvSlKontakty.DataSource = WidokSlownika(dgvSlKontakty, dsEwiZas.Tables("dtSlKontakty"))
    End Sub

    Private Sub dgvSlKontakty_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSlKontakty.EditingControlShowing
        ' Only text box editors are changed; other cell editors keep their usual input.
        If TypeOf (e.Control) Is TextBox Then
            CType(e.Control, TextBox).CharacterCasing = CharacterCasing.Upper
        End If
    End Sub
End Class
