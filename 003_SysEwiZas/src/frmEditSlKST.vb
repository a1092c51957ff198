Public Class frmEditSlKST

    Private Sub frmEditSlKST_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'uzupełniam dane
        Dim dv As DataView
        dv = dsEwiZas.Tables("dtSlKST").DefaultView
        ' Sorting the table's shared DefaultView also reorders every other binding to it.
        dv.Sort = "Opis"
        dgvtSlKST.DataSource = dv
    End Sub
End Class
