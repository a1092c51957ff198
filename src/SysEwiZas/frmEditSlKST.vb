''' <summary>
''' Shows the dtSlKST table from dsEwiZas in one grid, bound when the form loads.
''' </summary>
Public Class frmEditSlKST

    Private Sub frmEditSlKST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'uzupełniam dane
        dgvtSlKST.DataSource = WidokSlownika(dgvtSlKST, dsEwiZas.Tables("dtSlKST"))
    End Sub
End Class
