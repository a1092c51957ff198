Public Class frmEditSlKST

    Private Sub frmEditSlKST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'uzupełniam dane
        Dim dv As DataView
        dv = WidokSlownika(dgvtSlKST, dsEwiZas.Tables("dtSlKST"))
        dgvtSlKST.DataSource = dv
    End Sub
End Class
