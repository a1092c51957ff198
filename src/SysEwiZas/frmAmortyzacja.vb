' Declares the designer half of a Windows Forms window: two data grids with their typed columns, a
' month and year input, buttons, a group box, a tab page and a status strip. It also holds
' form-level state for a row filter, printing, two data tables and a view over one of them. The
' constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAmortyzacja
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when called from a finalizer, and then the managed container must not
        ' be touched, so only the base cleanup runs; the Nothing check covers a container that was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both cases so the base Form still releases its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnObliczAmortyzacje As System.Windows.Forms.Button
    Friend WithEvents tpgOdpisy As System.Windows.Forms.TabPage
    Friend WithEvents dgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents nudMiesiacOdAmortyzacja As System.Windows.Forms.NumericUpDown
    Friend WithEvents mbxRokOdAmortyzacja As System.Windows.Forms.MaskedTextBox
    Friend WithEvents gbxAmortyzacjaPodwyzszenie As System.Windows.Forms.GroupBox
    Friend WithEvents dgvAmortyzacjaPodwyzszenie As System.Windows.Forms.DataGridView
    Friend WithEvents btnKreatorNumeruOT As System.Windows.Forms.Button
    Friend WithEvents btnWstawDataOT As System.Windows.Forms.Button
    Friend WithEvents RokdgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiesiacdgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdpisMiesiecznydgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OdpisRocznydgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RatadgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozostaloscBiezacacadgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UmozenieBiezacedgvAmortyzacjaOdpisy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrKSTiNTgvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozycjagvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so its cells hold Boolean values rather than text.
    ''' </summary>
    Friend WithEvents ITdgvAmortyzacja As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RodzajPrzedmiotudgvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazwadgvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataNabycjadgvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataLikwidacjidgvAmortyzacja As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ZmianaWartosciAmortyzacjaPodwyzszenie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MiesiacAmortyzacjaPodwyzszenie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RokAmortyzacjaPodwyzszenie As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A combo box column, so each cell is chosen from a list instead of typed freely.
    ''' </summary>
    Friend WithEvents OpisAmortyzacjaPodwyzszenie As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents sspLewyPanelLewyDol As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAktywnyFiltr As System.Windows.Forms.ToolStripStatusLabel

#Region "Zmienne"
    ''' <summary>
    ''' Starting row filter in DataColumn expression syntax: it keeps only rows whose SrodekTrwaly
    ''' column equals True.
    ''' </summary>
    Dim FiltrDgvAmortyzacja As String = "SrodekTrwaly = True"
    Dim PrintPageSettings As New System.Drawing.Printing.PageSettings
    Dim StringToPrint As String
    Dim sDocToPrint As String
    ''' <summary>
    ''' Courier New is monospaced, so characters in printed lines keep fixed widths. It is the
    ''' TrueType Courier: GDI+ cannot use Windows' bitmap Courier and would substitute another font,
    ''' and the columns would no longer line up.
    ''' </summary>
    Dim PrintFont As New System.Drawing.Font("Courier New", 8)
    Dim ID_Przedmiotu As Integer = 0
    ''' <summary>
    ''' Both tables are created empty along with the form, so columns and rows can be added without
    ''' a Nothing check.
    ''' </summary>
    Dim dtOdpisyAmortyzacji As New DataTable
    Dim dtAmortyzacjaPodwyzszenie As New DataTable
    ''' <summary>
    ''' Unlike the tables, the view is only declared and stays Nothing until assigned, so it must be
    ''' created before any RowFilter is set on it.
    ''' </summary>
    Dim oDVAmortyzacja As DataView
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it does, and any access before then would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
