Public Class frmEditSlKST

    Private Sub frmEditSlKST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'uzupełniam dane
        Dim dv As DataView
        ' A view of its own in table order, not sorted: see frmEditSlJednoWartosciowe_Load.
        dv = New DataView(dsEwiZas.Tables("dtSlKST"))
        dgvtSlKST.DataSource = dv
    End Sub
End Class
