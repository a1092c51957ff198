' A Windows form that lists records from the dsEwiZas table "dtPrzedmiot" in a grid, leaving out
' the record whose ID matches ID_Przedmiotu. The caller must set ID_Przedmiotu before the form
' loads, because the Load handler reads it only once, to build the grid's DataView filter. On load
' the grid is bound to that view, sorted by Nazwa, with wrapped text and rows sized to fit.
' AktywujKontrolki(False) and WypelnijKontrolki(True) are then called, and IDChildren is reset to
' 0. IDChildren and DataRowViewMikroKsiegaInwentarzowa are read-only, so only the form itself can
' change their values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmMikroKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer adds no components, so the check is needed;
        ' when disposing is False (finalizer path), managed objects are not touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whether disposing is True or False, so the base Form always gets to release its own
        ' window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents mbxDataOT As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbxOpisOT As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents tbxKosztyOT As System.Windows.Forms.TextBox
    Friend WithEvents tbxWartoscNabyciaOT As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbxNrOT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents tpgKontakt As System.Windows.Forms.TabPage
    Friend WithEvents gbxProducent As System.Windows.Forms.GroupBox
    Friend WithEvents tbxAdresProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents btnWstawWWWProducent As System.Windows.Forms.Button
    Friend WithEvents tbxPocztaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents mbxKodPocztowyProducent As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents btnWstawEmailProducent As System.Windows.Forms.Button
    Friend WithEvents tbxUwagiProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents tbxTelefonFaxProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tbxOsobaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents gbxSprzedawca As System.Windows.Forms.GroupBox
    Friend WithEvents tbxUwagiSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents lblUwagi As System.Windows.Forms.Label
    Friend WithEvents tbxAdresSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbxPocztaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents mbxKodPocztowySprzedawca As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents btnWstawEmailSprzedawca As System.Windows.Forms.Button
    Friend WithEvents btnWstawWWWSprzedawca As System.Windows.Forms.Button
    Friend WithEvents tbxTelefonFaxSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbxOsobaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tpgSpis As System.Windows.Forms.TabPage
    Friend WithEvents tpgHistoria As System.Windows.Forms.TabPage
    Friend WithEvents dgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The history grid has AutoGenerateColumns turned off on load, so these declared columns are
    ''' the only ones it shows.
    ''' </summary>
    Friend WithEvents DatadgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpisgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BylodgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NowyWpisdgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KtogvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpgZbycie As System.Windows.Forms.TabPage
    Friend WithEvents gbxLikwidacja As System.Windows.Forms.GroupBox
    Friend WithEvents tbxOpisLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents mbxDataLikwidacji As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tbxNrLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents tbxPowodLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbxDowodLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoGenerateColumns off, these declared columns are the only ones the bound grid shows;
    ''' any other column of dtPrzedmiot stays hidden.
    ''' </summary>
    Friend WithEvents NrKSTiNTdgvMikroKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozycjadgvMikroKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazwadgvMikroKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Built once in the Load handler and kept for the form's lifetime as the grid's data source.
    ''' </summary>
    Private oDVMikroKsiegaInwentarzowa As DataView
    Private m_EmailSprzedawca As String
    Private m_WWWSprzedawca As String
    Private m_EmailProducent As String
    Private m_WWWProducent As String
    Private m_PlikFoto As String
    ''' <summary>
    ''' Read only when the form loads; changing it afterwards does not refilter the grid.
    ''' </summary>
    Private ID_Przedmiotu_ As Integer
    Private IDChildren_ As Integer

    Private DataRowViewMikroKsiegaInwentarzowa_ As DataRowView

    ''' <summary>
    ''' Set this before the form is shown. Example: a value of 7 gives the filter "ID &lt;&gt; 7",
    ''' which leaves that record out of the grid. If it is never set, it stays 0 and the filter
    ''' becomes "ID &lt;&gt; 0".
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
    ''' Read-only for callers; the Load handler sets it to 0 every time the form loads.
    ''' </summary>
    Public ReadOnly Property IDChildren() As Integer 'tylko getter
        'Returns the ID to use as a PID to the child (dependent) objects on screen
        Get
            Return IDChildren_
        End Get
    End Property
    ''' <summary>
    ''' Read-only, so code outside the form cannot replace the row view it returns.
    ''' </summary>
    Public ReadOnly Property DataRowViewMikroKsiegaInwentarzowa() As DataRowView
        Get
            Return DataRowViewMikroKsiegaInwentarzowa_
        End Get
    End Property

    Private Sub frmMikroKsiegaInwentarzowa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must be turned off before DataSource is assigned; otherwise binding would add a grid
        ' column for every column in the table.
        dgvMikroKsiegaInwentarzowa.AutoGenerateColumns = False
        dgvKsiegaInwentarzowaHistoria.AutoGenerateColumns = False

        ' The filter is built by joining strings; CurrentRows keeps added and modified rows and
        ' drops deleted ones, and the "Nazwa" sort is ascending. Example: ID_Przedmiotu_ = 12
        ' gives "ID <> 12", so every other current row is listed in order of Nazwa.
        oDVMikroKsiegaInwentarzowa = New DataView(dsEwiZas.Tables("dtPrzedmiot"), "ID <> " & ID_Przedmiotu_.ToString, "Nazwa", DataViewRowState.CurrentRows)
        'tabela MikroKsiegaInwentarzowaView
        dgvMikroKsiegaInwentarzowa.DataSource = oDVMikroKsiegaInwentarzowa
        ' Lets long cell text wrap onto several lines instead of being cut off.
        dgvMikroKsiegaInwentarzowa.DefaultCellStyle.WrapMode = DataGridViewTriState.True
        ' AllCells measures every cell, so each row grows tall enough to show its wrapped text;
        ' with many rows this measuring takes longer.
        dgvMikroKsiegaInwentarzowa.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

        ' Runs only after the DataView has been built and bound to the grid.
        AktywujKontrolki(False)
        WypelnijKontrolki(True)
        ' Set last, after both calls above, so IDChildren always reads 0 when Load finishes,
        ' whatever it held before.
        IDChildren_ = 0
    End Sub
End Class
