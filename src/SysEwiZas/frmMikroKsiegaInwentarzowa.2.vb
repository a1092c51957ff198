Partial Public Class frmMikroKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set this before the form is shown. Load reads it once to build the filter, so later changes
    ''' do not refilter the list.
    ''' </summary>
    Public Property ID_Przedmiotu() As Integer
        Get
            Return ID_Przedmiotu_
        End Get
        Set(ByVal Value As Integer)
            ID_Przedmiotu_ = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only from outside. It changes only through IDChildren_ inside the form.
    ''' </summary>
    Public ReadOnly Property IDChildren() As Integer 'tylko getter
        'Returns the ID to use as a PID to the child (dependent) objects on screen
        Get
            Return IDChildren_
        End Get
    End Property
    Public ReadOnly Property DataRowViewMikroKsiegaInwentarzowa() As DataRowView
        Get
            Return DataRowViewMikroKsiegaInwentarzowa_
        End Get
    End Property

    Private Sub frmMikroKsiegaInwentarzowa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must stay before the DataSource assignment below. Otherwise binding would add a column
        ' for every table field next to the designer columns.
        dgvMikroKsiegaInwentarzowa.AutoGenerateColumns = False
        ' The history grid uses only its designer columns, the same as the list grid.
        dgvKsiegaInwentarzowaHistoria.AutoGenerateColumns = False

        ' Lists every other item in dtPrzedmiot, sorted by Nazwa, leaving out the item shown on
        ' this form. CurrentRows keeps added and modified rows but drops deleted ones.
        ' ID_Przedmiotu must already be set, since the filter is built once here. With the default
        ' 0, the filter is "ID <> 0" and every item is listed.
        oDVMikroKsiegaInwentarzowa = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "ID <> " & ID_Przedmiotu_.ToString, "Nazwa", DataViewRowState.CurrentRows)
        'tabela MikroKsiegaInwentarzowaView
        dgvMikroKsiegaInwentarzowa.DataSource = oDVMikroKsiegaInwentarzowa
        ' Wrapping together with AllCells row sizing shows long names in full instead of cutting
        ' them off.
        dgvMikroKsiegaInwentarzowa.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        dgvMikroKsiegaInwentarzowa.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        ' Inputs are locked before they are filled, so the form opens read-only with the selected
        ' item's data.
        AktywujKontrolki(False)
        WypelnijKontrolki(True)
        ' Reset after filling, so IDChildren reads 0 once Load ends, whatever it held before.
        IDChildren_ = 0
    End Sub

End Class
