' Declares part of a Windows Forms form: control fields, grid column fields split into three sets
' by their name suffixes (main list, history and children), and form-level state for a grid
' filter, printing and cached strings and a decimal rate. The constructor builds the controls
' through InitializeComponent, and Dispose releases the components container before the base form
' cleans up.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events, and assigning
    ''' a new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents tbxPocztaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents mbxKodPocztowyProducent As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents tbxUwagiSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents lblUwagi As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents tbxStawkaRocznaAmortyzacji As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents NrKSTiNTgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozycjagvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Checkbox columns show Boolean check cells, whereas the other columns here show text.
    ''' </summary>
    Friend WithEvents SrodekTrwalydgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ITdgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RodzajPrzedmiotudgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazwadgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataNabycjadgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataLikwidacjidgvKsiegaInwentarzowa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatadgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpisgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BylodgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NowyWpisdgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KtogvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KlasyfikacjaŚrodkówTrwałychToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sspLewyPanelLewyDol As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAktywnyFiltr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NazwadgvKsiegaInwentarzowaChildren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrKSTiNTdgvKsiegaInwentarzowaChildren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozycjadgvKsiegaInwentarzowaChildren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IDdgvKsiegaInwentarzowaChildren As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents llbNazwaParent As System.Windows.Forms.LinkLabel

#Region "Deklaracje zmiennych"
    ''' <summary>
    ''' These strings start as Nothing, not as empty strings, until code assigns them.
    ''' </summary>
    Private StringToPrint As String
    Private sDocToPrint As String
    ''' <summary>
    ''' A Decimal field starts at 0 until a value is stored.
    ''' </summary>
    Private m_StawkaRocznaAmortyzacji As Decimal
    Private m_EmailSprzedawca As String
    Private m_WWWSprzedawca As String
    Private m_EmailProducent As String
    Private m_WWWProducent As String
    Private m_PlikFoto As String
#End Region

    ''' <summary>
    ''' Starting as an empty string rather than Nothing means string operations on the filter work
    ''' before any filter has been built.
    ''' </summary>
    Dim FiltrDgvKsiegaInwentarzowa As String = ""  'utworzenie filtra dla dgvKsiegaInwentarzowa
    ''' <summary>
    ''' One PageSettings instance lives as long as the form, so any change made to it carries over
    ''' to later uses.
    ''' </summary>
    Dim PrintPageSettings As New PageSettings
    Dim PrintFont As New Font("Courier New", 8) ' the TrueType Courier: GDI+ cannot use Windows' bitmap Courier
    ''' <summary>
    ''' False at start, and it stays that way until code sets it.
    ''' </summary>
    Dim ControlKeycbxRodzajPrzedmiotu As Boolean = False    ' zmienna pomaga w ustawieniu wartości cbxRodzajPrzedmiotu na [Towar]

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent has run, so no code may use them
    ''' before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when cleanup comes from finalization, and then managed objects must
        ' not be touched; the Nothing check covers a form that never created a components
        ' container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not the branch above ran, so the form and its controls are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
