Partial Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKsiegaInwentarzowa))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridView()
        Me.NrKSTiNTgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PozycjagvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SrodekTrwalydgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ITdgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RodzajPrzedmiotudgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NazwadgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataNabycjadgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataLikwidacjidgvKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tbcKsiegaInwentarzowa = New System.Windows.Forms.TabControl()
        Me.tpgOpis = New System.Windows.Forms.TabPage()
        Me.chbUbezpieczony = New System.Windows.Forms.CheckBox()
        Me.lblKSTOpis = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblWartosc = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tbxCenaJednostkowa = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.btnDodajRodzajPrzedmiotu = New System.Windows.Forms.Button()
        Me.tbxPozycja = New System.Windows.Forms.TextBox()
        Me.tbxNrKSTiNT = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.butPlikFoto = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.tbxNrProduktu = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tbxNrSeryjny = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cbxStatus = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbxJm = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tbxIlosc = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tbxNazwa = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cbxRodzajPrzedmiotu = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chbIT = New System.Windows.Forms.CheckBox()
        Me.chbSrodekTrwaly = New System.Windows.Forms.CheckBox()
        Me.tpgLokalizacja = New System.Windows.Forms.TabPage()
        Me.gbxPrzypisanyDo = New System.Windows.Forms.GroupBox()
        Me.tbxStanowisko = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.tbxNazwiskoImie = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.tbxJednostkaOrganizacyjna = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.gbxLokalizacja = New System.Windows.Forms.GroupBox()
        Me.tbxAdres = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.tbxLokalizacja = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.tpgNabycie = New System.Windows.Forms.TabPage()
        Me.gbxGwarancja = New System.Windows.Forms.GroupBox()
        Me.lblDataDoGwarancja = New System.Windows.Forms.Label()
        Me.mbxDataOdGwarancja = New System.Windows.Forms.MaskedTextBox()
        Me.btnWstawDataOdGwarancja = New System.Windows.Forms.Button()
        Me.cbxRodzajGwarancja = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cbxOkresGwarancja = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.gbxSzczegolyNabycja = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.tbxFormaNabycja = New System.Windows.Forms.TextBox()
        Me.mbxDataNabycia = New System.Windows.Forms.MaskedTextBox()
        Me.btnWstawDataNabycia = New System.Windows.Forms.Button()
        Me.tbxParagraf = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.tbxPozycjaKsiegowa = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tbxNrFaktury = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.gbxOT = New System.Windows.Forms.GroupBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.tbxStawkaRocznaAmortyzacji = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.lblWartoscSzacunkowaOT = New System.Windows.Forms.Label()
        Me.btnKreatorNumeruOT = New System.Windows.Forms.Button()
        Me.mbxDataOT = New System.Windows.Forms.MaskedTextBox()
        Me.btnWstawDataOT = New System.Windows.Forms.Button()
        Me.tbxOpisOT = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.btnDrukujOT = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.tbxKosztyOT = New System.Windows.Forms.TextBox()
        Me.tbxWartoscNabyciaOT = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tbxNrOT = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.tpgKontakt = New System.Windows.Forms.TabPage()
        Me.gbxProducent = New System.Windows.Forms.GroupBox()
        Me.tbxAdresProducent = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.btnWstawWWWProducent = New System.Windows.Forms.Button()
        Me.tbxPocztaProducent = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.mbxKodPocztowyProducent = New System.Windows.Forms.MaskedTextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.btnWstawEmailProducent = New System.Windows.Forms.Button()
        Me.tbxUwagiProducent = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.tbxTelefonFaxProducent = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.tbxOsobaProducent = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.tbxNazwaProducent = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.gbxSprzedawca = New System.Windows.Forms.GroupBox()
        Me.tbxUwagiSprzedawca = New System.Windows.Forms.TextBox()
        Me.lblUwagi = New System.Windows.Forms.Label()
        Me.tbxAdresSprzedawca = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.tbxPocztaSprzedawca = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.mbxKodPocztowySprzedawca = New System.Windows.Forms.MaskedTextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.btnWstawEmailSprzedawca = New System.Windows.Forms.Button()
        Me.btnWstawWWWSprzedawca = New System.Windows.Forms.Button()
        Me.tbxTelefonFaxSprzedawca = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.tbxOsobaSprzedawca = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.tbxNazwaSprzedawca = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.tpgZbycie = New System.Windows.Forms.TabPage()
        Me.gbxLikwidacja = New System.Windows.Forms.GroupBox()
        Me.btnDrukujLikwidacja = New System.Windows.Forms.Button()
        Me.tbxOpisLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.mbxDataLikwidacji = New System.Windows.Forms.MaskedTextBox()
        Me.btnWstawDataLikwidacji = New System.Windows.Forms.Button()
        Me.tbxNrLikwidacji = New System.Windows.Forms.TextBox()
        Me.tbxPowodLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbxDowodLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.tpgPowiazanie = New System.Windows.Forms.TabPage()
        Me.gbxSkladaSie = New System.Windows.Forms.GroupBox()
        Me.btnUsunChildenDGV = New System.Windows.Forms.Button()
        Me.dgvKsiegaInwentarzowaChildren = New System.Windows.Forms.DataGridView()
        Me.NazwadgvKsiegaInwentarzowaChildren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrKSTiNTdgvKsiegaInwentarzowaChildren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PozycjadgvKsiegaInwentarzowaChildren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDdgvKsiegaInwentarzowaChildren = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnWstawChildenDGV = New System.Windows.Forms.Button()
        Me.gbxJestSkladnikiem = New System.Windows.Forms.GroupBox()
        Me.llbNazwaParent = New System.Windows.Forms.LinkLabel()
        Me.tpgHistoria = New System.Windows.Forms.TabPage()
        Me.btnDrukujDokumentPrzeniesienia = New System.Windows.Forms.Button()
        Me.dgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridView()
        Me.DatadgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpisgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BylodgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KtogvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tlsSzukaj = New System.Windows.Forms.ToolStrip()
        Me.tsbSzukaj = New System.Windows.Forms.ToolStripButton()
        Me.tsbFiltruj = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDrukujSpis = New System.Windows.Forms.ToolStripButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.cbxZbytePokaz = New System.Windows.Forms.CheckBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.tlsSlowniki = New System.Windows.Forms.ToolStrip()
        Me.tsbSlRodzajPrzedmiotu = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlKontakty = New System.Windows.Forms.ToolStripButton()
        Me.tsbSlowniki = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiNazwa = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLokalizacje = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAdresy = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiJednostkaOrganizacyjna = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOsoby = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStanowiska = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiFormaNabycja = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPowodLikwidacji = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.KlasyfikacjaŚrodkówTrwałychToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbxPokaz = New System.Windows.Forms.GroupBox()
        Me.cbxSrodkiNieTrwalePokaz = New System.Windows.Forms.CheckBox()
        Me.cbxZasobyITPokaz = New System.Windows.Forms.CheckBox()
        Me.cbxSrodkiTrwalePokaz = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.sspLewyPanelLewyDol = New System.Windows.Forms.StatusStrip()
        Me.tssAktywnyFiltr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ButtonsFiveHorizontalKI = New SysEwiZas.ButtonsFiveHorizontal()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dgvKsiegaInwentarzowa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcKsiegaInwentarzowa.SuspendLayout()
        Me.tpgOpis.SuspendLayout()
        Me.tpgLokalizacja.SuspendLayout()
        Me.gbxPrzypisanyDo.SuspendLayout()
        Me.gbxLokalizacja.SuspendLayout()
        Me.tpgNabycie.SuspendLayout()
        Me.gbxGwarancja.SuspendLayout()
        Me.gbxSzczegolyNabycja.SuspendLayout()
        Me.gbxOT.SuspendLayout()
        Me.tpgKontakt.SuspendLayout()
        Me.gbxProducent.SuspendLayout()
        Me.gbxSprzedawca.SuspendLayout()
        Me.tpgZbycie.SuspendLayout()
        Me.gbxLikwidacja.SuspendLayout()
        Me.tpgPowiazanie.SuspendLayout()
        Me.gbxSkladaSie.SuspendLayout()
        CType(Me.dgvKsiegaInwentarzowaChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxJestSkladnikiem.SuspendLayout()
        Me.tpgHistoria.SuspendLayout()
        CType(Me.dgvKsiegaInwentarzowaHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlsSzukaj.SuspendLayout()
        Me.tlsSlowniki.SuspendLayout()
        Me.cbxPokaz.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.sspLewyPanelLewyDol.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvKsiegaInwentarzowa
        '
        Me.dgvKsiegaInwentarzowa.AllowUserToAddRows = False
        Me.dgvKsiegaInwentarzowa.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.dgvKsiegaInwentarzowa.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.dgvKsiegaInwentarzowa, "dgvKsiegaInwentarzowa")
        Me.dgvKsiegaInwentarzowa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKsiegaInwentarzowa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NrKSTiNTgvKsiegaInwentarzowa, Me.PozycjagvKsiegaInwentarzowa, Me.SrodekTrwalydgvKsiegaInwentarzowa, Me.ITdgvKsiegaInwentarzowa, Me.RodzajPrzedmiotudgvKsiegaInwentarzowa, Me.NazwadgvKsiegaInwentarzowa, Me.DataNabycjadgvKsiegaInwentarzowa, Me.DataLikwidacjidgvKsiegaInwentarzowa})
        Me.dgvKsiegaInwentarzowa.MultiSelect = False
        Me.dgvKsiegaInwentarzowa.Name = "dgvKsiegaInwentarzowa"
        Me.dgvKsiegaInwentarzowa.ReadOnly = True
        Me.dgvKsiegaInwentarzowa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NrKSTiNTgvKsiegaInwentarzowa
        '
        Me.NrKSTiNTgvKsiegaInwentarzowa.DataPropertyName = "NrKSTiNT"
        resources.ApplyResources(Me.NrKSTiNTgvKsiegaInwentarzowa, "NrKSTiNTgvKsiegaInwentarzowa")
        Me.NrKSTiNTgvKsiegaInwentarzowa.Name = "NrKSTiNTgvKsiegaInwentarzowa"
        Me.NrKSTiNTgvKsiegaInwentarzowa.ReadOnly = True
        '
        'PozycjagvKsiegaInwentarzowa
        '
        Me.PozycjagvKsiegaInwentarzowa.DataPropertyName = "Pozycja"
        resources.ApplyResources(Me.PozycjagvKsiegaInwentarzowa, "PozycjagvKsiegaInwentarzowa")
        Me.PozycjagvKsiegaInwentarzowa.Name = "PozycjagvKsiegaInwentarzowa"
        Me.PozycjagvKsiegaInwentarzowa.ReadOnly = True
        '
        'SrodekTrwalydgvKsiegaInwentarzowa
        '
        Me.SrodekTrwalydgvKsiegaInwentarzowa.DataPropertyName = "SrodekTrwaly"
        resources.ApplyResources(Me.SrodekTrwalydgvKsiegaInwentarzowa, "SrodekTrwalydgvKsiegaInwentarzowa")
        Me.SrodekTrwalydgvKsiegaInwentarzowa.Name = "SrodekTrwalydgvKsiegaInwentarzowa"
        Me.SrodekTrwalydgvKsiegaInwentarzowa.ReadOnly = True
        Me.SrodekTrwalydgvKsiegaInwentarzowa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SrodekTrwalydgvKsiegaInwentarzowa.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'ITdgvKsiegaInwentarzowa
        '
        Me.ITdgvKsiegaInwentarzowa.DataPropertyName = "IT"
        resources.ApplyResources(Me.ITdgvKsiegaInwentarzowa, "ITdgvKsiegaInwentarzowa")
        Me.ITdgvKsiegaInwentarzowa.Name = "ITdgvKsiegaInwentarzowa"
        Me.ITdgvKsiegaInwentarzowa.ReadOnly = True
        Me.ITdgvKsiegaInwentarzowa.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'RodzajPrzedmiotudgvKsiegaInwentarzowa
        '
        Me.RodzajPrzedmiotudgvKsiegaInwentarzowa.DataPropertyName = "RodzajPrzedmiotu"
        resources.ApplyResources(Me.RodzajPrzedmiotudgvKsiegaInwentarzowa, "RodzajPrzedmiotudgvKsiegaInwentarzowa")
        Me.RodzajPrzedmiotudgvKsiegaInwentarzowa.Name = "RodzajPrzedmiotudgvKsiegaInwentarzowa"
        Me.RodzajPrzedmiotudgvKsiegaInwentarzowa.ReadOnly = True
        '
        'NazwadgvKsiegaInwentarzowa
        '
        Me.NazwadgvKsiegaInwentarzowa.DataPropertyName = "Nazwa"
        resources.ApplyResources(Me.NazwadgvKsiegaInwentarzowa, "NazwadgvKsiegaInwentarzowa")
        Me.NazwadgvKsiegaInwentarzowa.Name = "NazwadgvKsiegaInwentarzowa"
        Me.NazwadgvKsiegaInwentarzowa.ReadOnly = True
        '
        'DataNabycjadgvKsiegaInwentarzowa
        '
        Me.DataNabycjadgvKsiegaInwentarzowa.DataPropertyName = "DataNabycja"
        resources.ApplyResources(Me.DataNabycjadgvKsiegaInwentarzowa, "DataNabycjadgvKsiegaInwentarzowa")
        Me.DataNabycjadgvKsiegaInwentarzowa.Name = "DataNabycjadgvKsiegaInwentarzowa"
        Me.DataNabycjadgvKsiegaInwentarzowa.ReadOnly = True
        '
        'DataLikwidacjidgvKsiegaInwentarzowa
        '
        Me.DataLikwidacjidgvKsiegaInwentarzowa.DataPropertyName = "DataLikwidacji"
        resources.ApplyResources(Me.DataLikwidacjidgvKsiegaInwentarzowa, "DataLikwidacjidgvKsiegaInwentarzowa")
        Me.DataLikwidacjidgvKsiegaInwentarzowa.Name = "DataLikwidacjidgvKsiegaInwentarzowa"
        Me.DataLikwidacjidgvKsiegaInwentarzowa.ReadOnly = True
        '
        'tbcKsiegaInwentarzowa
        '
        resources.ApplyResources(Me.tbcKsiegaInwentarzowa, "tbcKsiegaInwentarzowa")
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgOpis)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgLokalizacja)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgNabycie)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgKontakt)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgZbycie)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgPowiazanie)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgHistoria)
        Me.tbcKsiegaInwentarzowa.Name = "tbcKsiegaInwentarzowa"
        Me.tbcKsiegaInwentarzowa.SelectedIndex = 0
        '
        'tpgOpis
        '
        Me.tpgOpis.Controls.Add(Me.chbUbezpieczony)
        Me.tpgOpis.Controls.Add(Me.lblKSTOpis)
        Me.tpgOpis.Controls.Add(Me.Label57)
        Me.tpgOpis.Controls.Add(Me.lblWartosc)
        Me.tpgOpis.Controls.Add(Me.Label53)
        Me.tpgOpis.Controls.Add(Me.tbxCenaJednostkowa)
        Me.tpgOpis.Controls.Add(Me.Label52)
        Me.tpgOpis.Controls.Add(Me.Label51)
        Me.tpgOpis.Controls.Add(Me.btnDodajRodzajPrzedmiotu)
        Me.tpgOpis.Controls.Add(Me.tbxPozycja)
        Me.tpgOpis.Controls.Add(Me.tbxNrKSTiNT)
        Me.tpgOpis.Controls.Add(Me.Label9)
        Me.tpgOpis.Controls.Add(Me.butPlikFoto)
        Me.tpgOpis.Controls.Add(Me.Label12)
        Me.tpgOpis.Controls.Add(Me.tbxNrProduktu)
        Me.tpgOpis.Controls.Add(Me.Label10)
        Me.tpgOpis.Controls.Add(Me.tbxNrSeryjny)
        Me.tpgOpis.Controls.Add(Me.Label11)
        Me.tpgOpis.Controls.Add(Me.cbxStatus)
        Me.tpgOpis.Controls.Add(Me.Label8)
        Me.tpgOpis.Controls.Add(Me.tbxJm)
        Me.tpgOpis.Controls.Add(Me.Label7)
        Me.tpgOpis.Controls.Add(Me.tbxIlosc)
        Me.tpgOpis.Controls.Add(Me.Label6)
        Me.tpgOpis.Controls.Add(Me.tbxNazwa)
        Me.tpgOpis.Controls.Add(Me.Label5)
        Me.tpgOpis.Controls.Add(Me.cbxRodzajPrzedmiotu)
        Me.tpgOpis.Controls.Add(Me.Label2)
        Me.tpgOpis.Controls.Add(Me.Label1)
        Me.tpgOpis.Controls.Add(Me.chbIT)
        Me.tpgOpis.Controls.Add(Me.chbSrodekTrwaly)
        resources.ApplyResources(Me.tpgOpis, "tpgOpis")
        Me.tpgOpis.Name = "tpgOpis"
        Me.tpgOpis.UseVisualStyleBackColor = True
        '
        'chbUbezpieczony
        '
        Me.chbUbezpieczony.AllowDrop = True
        resources.ApplyResources(Me.chbUbezpieczony, "chbUbezpieczony")
        Me.chbUbezpieczony.BackColor = System.Drawing.Color.Transparent
        Me.chbUbezpieczony.ForeColor = System.Drawing.Color.Black
        Me.chbUbezpieczony.Name = "chbUbezpieczony"
        Me.ToolTip1.SetToolTip(Me.chbUbezpieczony, resources.GetString("chbUbezpieczony.ToolTip"))
        Me.chbUbezpieczony.UseVisualStyleBackColor = False
        '
        'lblKSTOpis
        '
        resources.ApplyResources(Me.lblKSTOpis, "lblKSTOpis")
        Me.lblKSTOpis.BackColor = System.Drawing.Color.Azure
        Me.lblKSTOpis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKSTOpis.ForeColor = System.Drawing.Color.Black
        Me.lblKSTOpis.Name = "lblKSTOpis"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.Name = "Label57"
        '
        'lblWartosc
        '
        Me.lblWartosc.BackColor = System.Drawing.Color.Azure
        Me.lblWartosc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWartosc.CausesValidation = False
        resources.ApplyResources(Me.lblWartosc, "lblWartosc")
        Me.lblWartosc.ForeColor = System.Drawing.Color.Black
        Me.lblWartosc.Name = "lblWartosc"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        Me.ToolTip1.SetToolTip(Me.Label53, resources.GetString("Label53.ToolTip"))
        '
        'tbxCenaJednostkowa
        '
        Me.tbxCenaJednostkowa.BackColor = System.Drawing.Color.White
        Me.tbxCenaJednostkowa.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxCenaJednostkowa, "tbxCenaJednostkowa")
        Me.tbxCenaJednostkowa.Name = "tbxCenaJednostkowa"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        Me.ToolTip1.SetToolTip(Me.Label51, resources.GetString("Label51.ToolTip"))
        '
        'btnDodajRodzajPrzedmiotu
        '
        resources.ApplyResources(Me.btnDodajRodzajPrzedmiotu, "btnDodajRodzajPrzedmiotu")
        Me.btnDodajRodzajPrzedmiotu.Name = "btnDodajRodzajPrzedmiotu"
        Me.ToolTip1.SetToolTip(Me.btnDodajRodzajPrzedmiotu, resources.GetString("btnDodajRodzajPrzedmiotu.ToolTip"))
        Me.btnDodajRodzajPrzedmiotu.UseVisualStyleBackColor = True
        '
        'tbxPozycja
        '
        Me.tbxPozycja.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tbxPozycja, "tbxPozycja")
        Me.tbxPozycja.ForeColor = System.Drawing.Color.Black
        Me.tbxPozycja.Name = "tbxPozycja"
        '
        'tbxNrKSTiNT
        '
        Me.tbxNrKSTiNT.BackColor = System.Drawing.Color.White
        Me.tbxNrKSTiNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.tbxNrKSTiNT, "tbxNrKSTiNT")
        Me.tbxNrKSTiNT.ForeColor = System.Drawing.Color.Black
        Me.tbxNrKSTiNT.Name = "tbxNrKSTiNT"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'butPlikFoto
        '
        resources.ApplyResources(Me.butPlikFoto, "butPlikFoto")
        Me.butPlikFoto.Name = "butPlikFoto"
        Me.butPlikFoto.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'tbxNrProduktu
        '
        Me.tbxNrProduktu.BackColor = System.Drawing.Color.White
        Me.tbxNrProduktu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrProduktu.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxNrProduktu, "tbxNrProduktu")
        Me.tbxNrProduktu.Name = "tbxNrProduktu"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'tbxNrSeryjny
        '
        Me.tbxNrSeryjny.BackColor = System.Drawing.Color.White
        Me.tbxNrSeryjny.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrSeryjny.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxNrSeryjny, "tbxNrSeryjny")
        Me.tbxNrSeryjny.Name = "tbxNrSeryjny"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'cbxStatus
        '
        Me.cbxStatus.BackColor = System.Drawing.Color.White
        Me.cbxStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxStatus.ForeColor = System.Drawing.Color.Black
        Me.cbxStatus.FormattingEnabled = True
        Me.cbxStatus.Items.AddRange(New Object() {resources.GetString("cbxStatus.Items"), resources.GetString("cbxStatus.Items1"), resources.GetString("cbxStatus.Items2"), resources.GetString("cbxStatus.Items3"), resources.GetString("cbxStatus.Items4")})
        resources.ApplyResources(Me.cbxStatus, "cbxStatus")
        Me.cbxStatus.Name = "cbxStatus"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'tbxJm
        '
        Me.tbxJm.BackColor = System.Drawing.Color.White
        Me.tbxJm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxJm.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxJm, "tbxJm")
        Me.tbxJm.Name = "tbxJm"
        Me.ToolTip1.SetToolTip(Me.tbxJm, resources.GetString("tbxJm.ToolTip"))
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'tbxIlosc
        '
        Me.tbxIlosc.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.tbxIlosc, "tbxIlosc")
        Me.tbxIlosc.ForeColor = System.Drawing.Color.Black
        Me.tbxIlosc.Name = "tbxIlosc"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'tbxNazwa
        '
        resources.ApplyResources(Me.tbxNazwa, "tbxNazwa")
        Me.tbxNazwa.BackColor = System.Drawing.Color.White
        Me.tbxNazwa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwa.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwa.Name = "tbxNazwa"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'cbxRodzajPrzedmiotu
        '
        resources.ApplyResources(Me.cbxRodzajPrzedmiotu, "cbxRodzajPrzedmiotu")
        Me.cbxRodzajPrzedmiotu.BackColor = System.Drawing.Color.White
        Me.cbxRodzajPrzedmiotu.ForeColor = System.Drawing.Color.Black
        Me.cbxRodzajPrzedmiotu.FormattingEnabled = True
        Me.cbxRodzajPrzedmiotu.Name = "cbxRodzajPrzedmiotu"
        Me.cbxRodzajPrzedmiotu.Sorted = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'chbIT
        '
        Me.chbIT.AllowDrop = True
        resources.ApplyResources(Me.chbIT, "chbIT")
        Me.chbIT.BackColor = System.Drawing.Color.Transparent
        Me.chbIT.ForeColor = System.Drawing.Color.Black
        Me.chbIT.Name = "chbIT"
        Me.ToolTip1.SetToolTip(Me.chbIT, resources.GetString("chbIT.ToolTip"))
        Me.chbIT.UseVisualStyleBackColor = False
        '
        'chbSrodekTrwaly
        '
        resources.ApplyResources(Me.chbSrodekTrwaly, "chbSrodekTrwaly")
        Me.chbSrodekTrwaly.BackColor = System.Drawing.Color.Transparent
        Me.chbSrodekTrwaly.ForeColor = System.Drawing.Color.Black
        Me.chbSrodekTrwaly.Name = "chbSrodekTrwaly"
        Me.chbSrodekTrwaly.UseVisualStyleBackColor = False
        '
        'tpgLokalizacja
        '
        Me.tpgLokalizacja.Controls.Add(Me.gbxPrzypisanyDo)
        Me.tpgLokalizacja.Controls.Add(Me.gbxLokalizacja)
        resources.ApplyResources(Me.tpgLokalizacja, "tpgLokalizacja")
        Me.tpgLokalizacja.Name = "tpgLokalizacja"
        Me.tpgLokalizacja.UseVisualStyleBackColor = True
        '
        'gbxPrzypisanyDo
        '
        resources.ApplyResources(Me.gbxPrzypisanyDo, "gbxPrzypisanyDo")
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxStanowisko)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label33)
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxNazwiskoImie)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label32)
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxJednostkaOrganizacyjna)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label31)
        Me.gbxPrzypisanyDo.Name = "gbxPrzypisanyDo"
        Me.gbxPrzypisanyDo.TabStop = False
        '
        'tbxStanowisko
        '
        resources.ApplyResources(Me.tbxStanowisko, "tbxStanowisko")
        Me.tbxStanowisko.BackColor = System.Drawing.Color.White
        Me.tbxStanowisko.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxStanowisko.ForeColor = System.Drawing.Color.Black
        Me.tbxStanowisko.Name = "tbxStanowisko"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'tbxNazwiskoImie
        '
        resources.ApplyResources(Me.tbxNazwiskoImie, "tbxNazwiskoImie")
        Me.tbxNazwiskoImie.BackColor = System.Drawing.Color.White
        Me.tbxNazwiskoImie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwiskoImie.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwiskoImie.Name = "tbxNazwiskoImie"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'tbxJednostkaOrganizacyjna
        '
        resources.ApplyResources(Me.tbxJednostkaOrganizacyjna, "tbxJednostkaOrganizacyjna")
        Me.tbxJednostkaOrganizacyjna.BackColor = System.Drawing.Color.White
        Me.tbxJednostkaOrganizacyjna.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxJednostkaOrganizacyjna.ForeColor = System.Drawing.Color.Black
        Me.tbxJednostkaOrganizacyjna.Name = "tbxJednostkaOrganizacyjna"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        '
        'gbxLokalizacja
        '
        resources.ApplyResources(Me.gbxLokalizacja, "gbxLokalizacja")
        Me.gbxLokalizacja.Controls.Add(Me.tbxAdres)
        Me.gbxLokalizacja.Controls.Add(Me.Label30)
        Me.gbxLokalizacja.Controls.Add(Me.tbxLokalizacja)
        Me.gbxLokalizacja.Controls.Add(Me.Label29)
        Me.gbxLokalizacja.Name = "gbxLokalizacja"
        Me.gbxLokalizacja.TabStop = False
        '
        'tbxAdres
        '
        resources.ApplyResources(Me.tbxAdres, "tbxAdres")
        Me.tbxAdres.BackColor = System.Drawing.Color.White
        Me.tbxAdres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdres.ForeColor = System.Drawing.Color.Black
        Me.tbxAdres.Name = "tbxAdres"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
        '
        'tbxLokalizacja
        '
        resources.ApplyResources(Me.tbxLokalizacja, "tbxLokalizacja")
        Me.tbxLokalizacja.BackColor = System.Drawing.Color.White
        Me.tbxLokalizacja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxLokalizacja.ForeColor = System.Drawing.Color.Black
        Me.tbxLokalizacja.Name = "tbxLokalizacja"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        '
        'tpgNabycie
        '
        Me.tpgNabycie.Controls.Add(Me.gbxGwarancja)
        Me.tpgNabycie.Controls.Add(Me.gbxSzczegolyNabycja)
        Me.tpgNabycie.Controls.Add(Me.gbxOT)
        resources.ApplyResources(Me.tpgNabycie, "tpgNabycie")
        Me.tpgNabycie.Name = "tpgNabycie"
        Me.tpgNabycie.UseVisualStyleBackColor = True
        '
        'gbxGwarancja
        '
        resources.ApplyResources(Me.gbxGwarancja, "gbxGwarancja")
        Me.gbxGwarancja.Controls.Add(Me.lblDataDoGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.mbxDataOdGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.btnWstawDataOdGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.cbxRodzajGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.Label20)
        Me.gbxGwarancja.Controls.Add(Me.Label22)
        Me.gbxGwarancja.Controls.Add(Me.cbxOkresGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.Label21)
        Me.gbxGwarancja.Controls.Add(Me.Label23)
        Me.gbxGwarancja.Name = "gbxGwarancja"
        Me.gbxGwarancja.TabStop = False
        '
        'lblDataDoGwarancja
        '
        Me.lblDataDoGwarancja.BackColor = System.Drawing.Color.White
        Me.lblDataDoGwarancja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDataDoGwarancja.CausesValidation = False
        Me.lblDataDoGwarancja.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblDataDoGwarancja, "lblDataDoGwarancja")
        Me.lblDataDoGwarancja.Name = "lblDataDoGwarancja"
        '
        'mbxDataOdGwarancja
        '
        Me.mbxDataOdGwarancja.BackColor = System.Drawing.Color.White
        Me.mbxDataOdGwarancja.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataOdGwarancja, "mbxDataOdGwarancja")
        Me.mbxDataOdGwarancja.Name = "mbxDataOdGwarancja"
        Me.mbxDataOdGwarancja.Tag = "Początek gwarancji"
        Me.mbxDataOdGwarancja.ValidatingType = GetType(Date)
        '
        'btnWstawDataOdGwarancja
        '
        resources.ApplyResources(Me.btnWstawDataOdGwarancja, "btnWstawDataOdGwarancja")
        Me.btnWstawDataOdGwarancja.Name = "btnWstawDataOdGwarancja"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataOdGwarancja, resources.GetString("btnWstawDataOdGwarancja.ToolTip"))
        Me.btnWstawDataOdGwarancja.UseVisualStyleBackColor = True
        '
        'cbxRodzajGwarancja
        '
        Me.cbxRodzajGwarancja.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource"), resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource1"), resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource2"), resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource3"), resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource4"), resources.GetString("cbxRodzajGwarancja.AutoCompleteCustomSource5")})
        Me.cbxRodzajGwarancja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRodzajGwarancja.FormattingEnabled = True
        Me.cbxRodzajGwarancja.Items.AddRange(New Object() {resources.GetString("cbxRodzajGwarancja.Items"), resources.GetString("cbxRodzajGwarancja.Items1"), resources.GetString("cbxRodzajGwarancja.Items2"), resources.GetString("cbxRodzajGwarancja.Items3"), resources.GetString("cbxRodzajGwarancja.Items4"), resources.GetString("cbxRodzajGwarancja.Items5")})
        resources.ApplyResources(Me.cbxRodzajGwarancja, "cbxRodzajGwarancja")
        Me.cbxRodzajGwarancja.Name = "cbxRodzajGwarancja"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Name = "Label22"
        '
        'cbxOkresGwarancja
        '
        Me.cbxOkresGwarancja.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource"), resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource1"), resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource2"), resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource3"), resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource4"), resources.GetString("cbxOkresGwarancja.AutoCompleteCustomSource5")})
        Me.cbxOkresGwarancja.BackColor = System.Drawing.Color.White
        Me.cbxOkresGwarancja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxOkresGwarancja.ForeColor = System.Drawing.Color.Black
        Me.cbxOkresGwarancja.FormatString = "N0"
        Me.cbxOkresGwarancja.FormattingEnabled = True
        Me.cbxOkresGwarancja.Items.AddRange(New Object() {resources.GetString("cbxOkresGwarancja.Items"), resources.GetString("cbxOkresGwarancja.Items1"), resources.GetString("cbxOkresGwarancja.Items2"), resources.GetString("cbxOkresGwarancja.Items3"), resources.GetString("cbxOkresGwarancja.Items4"), resources.GetString("cbxOkresGwarancja.Items5"), resources.GetString("cbxOkresGwarancja.Items6")})
        resources.ApplyResources(Me.cbxOkresGwarancja, "cbxOkresGwarancja")
        Me.cbxOkresGwarancja.Name = "cbxOkresGwarancja"
        Me.ToolTip1.SetToolTip(Me.cbxOkresGwarancja, resources.GetString("cbxOkresGwarancja.ToolTip"))
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'gbxSzczegolyNabycja
        '
        resources.ApplyResources(Me.gbxSzczegolyNabycja, "gbxSzczegolyNabycja")
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label14)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxFormaNabycja)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.mbxDataNabycia)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.btnWstawDataNabycia)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxParagraf)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label50)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxPozycjaKsiegowa)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label15)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label19)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxNrFaktury)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label16)
        Me.gbxSzczegolyNabycja.Name = "gbxSzczegolyNabycja"
        Me.gbxSzczegolyNabycja.TabStop = False
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'tbxFormaNabycja
        '
        Me.tbxFormaNabycja.BackColor = System.Drawing.Color.White
        Me.tbxFormaNabycja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxFormaNabycja.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxFormaNabycja, "tbxFormaNabycja")
        Me.tbxFormaNabycja.Name = "tbxFormaNabycja"
        '
        'mbxDataNabycia
        '
        Me.mbxDataNabycia.BackColor = System.Drawing.Color.White
        Me.mbxDataNabycia.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataNabycia, "mbxDataNabycia")
        Me.mbxDataNabycia.Name = "mbxDataNabycia"
        Me.mbxDataNabycia.Tag = "Data nabycia"
        Me.mbxDataNabycia.ValidatingType = GetType(Date)
        '
        'btnWstawDataNabycia
        '
        resources.ApplyResources(Me.btnWstawDataNabycia, "btnWstawDataNabycia")
        Me.btnWstawDataNabycia.Name = "btnWstawDataNabycia"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataNabycia, resources.GetString("btnWstawDataNabycia.ToolTip"))
        Me.btnWstawDataNabycia.UseVisualStyleBackColor = True
        '
        'tbxParagraf
        '
        Me.tbxParagraf.BackColor = System.Drawing.Color.White
        Me.tbxParagraf.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxParagraf, "tbxParagraf")
        Me.tbxParagraf.Name = "tbxParagraf"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.Name = "Label50"
        '
        'tbxPozycjaKsiegowa
        '
        Me.tbxPozycjaKsiegowa.BackColor = System.Drawing.Color.White
        Me.tbxPozycjaKsiegowa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPozycjaKsiegowa.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxPozycjaKsiegowa, "tbxPozycjaKsiegowa")
        Me.tbxPozycjaKsiegowa.Name = "tbxPozycjaKsiegowa"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'tbxNrFaktury
        '
        Me.tbxNrFaktury.BackColor = System.Drawing.Color.White
        Me.tbxNrFaktury.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrFaktury.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxNrFaktury, "tbxNrFaktury")
        Me.tbxNrFaktury.Name = "tbxNrFaktury"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'gbxOT
        '
        resources.ApplyResources(Me.gbxOT, "gbxOT")
        Me.gbxOT.Controls.Add(Me.Label38)
        Me.gbxOT.Controls.Add(Me.tbxStawkaRocznaAmortyzacji)
        Me.gbxOT.Controls.Add(Me.Label39)
        Me.gbxOT.Controls.Add(Me.Label56)
        Me.gbxOT.Controls.Add(Me.Label55)
        Me.gbxOT.Controls.Add(Me.Label54)
        Me.gbxOT.Controls.Add(Me.lblWartoscSzacunkowaOT)
        Me.gbxOT.Controls.Add(Me.btnKreatorNumeruOT)
        Me.gbxOT.Controls.Add(Me.mbxDataOT)
        Me.gbxOT.Controls.Add(Me.btnWstawDataOT)
        Me.gbxOT.Controls.Add(Me.tbxOpisOT)
        Me.gbxOT.Controls.Add(Me.Label49)
        Me.gbxOT.Controls.Add(Me.btnDrukujOT)
        Me.gbxOT.Controls.Add(Me.Label48)
        Me.gbxOT.Controls.Add(Me.tbxKosztyOT)
        Me.gbxOT.Controls.Add(Me.tbxWartoscNabyciaOT)
        Me.gbxOT.Controls.Add(Me.Label47)
        Me.gbxOT.Controls.Add(Me.Label46)
        Me.gbxOT.Controls.Add(Me.Label18)
        Me.gbxOT.Controls.Add(Me.tbxNrOT)
        Me.gbxOT.Controls.Add(Me.Label17)
        Me.gbxOT.Name = "gbxOT"
        Me.gbxOT.TabStop = False
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        Me.ToolTip1.SetToolTip(Me.Label38, resources.GetString("Label38.ToolTip"))
        '
        'tbxStawkaRocznaAmortyzacji
        '
        Me.tbxStawkaRocznaAmortyzacji.BackColor = System.Drawing.Color.White
        Me.tbxStawkaRocznaAmortyzacji.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxStawkaRocznaAmortyzacji, "tbxStawkaRocznaAmortyzacji")
        Me.tbxStawkaRocznaAmortyzacji.Name = "tbxStawkaRocznaAmortyzacji"
        Me.ToolTip1.SetToolTip(Me.tbxStawkaRocznaAmortyzacji, resources.GetString("tbxStawkaRocznaAmortyzacji.ToolTip"))
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        Me.ToolTip1.SetToolTip(Me.Label39, resources.GetString("Label39.ToolTip"))
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        Me.ToolTip1.SetToolTip(Me.Label56, resources.GetString("Label56.ToolTip"))
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        Me.ToolTip1.SetToolTip(Me.Label55, resources.GetString("Label55.ToolTip"))
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        Me.ToolTip1.SetToolTip(Me.Label54, resources.GetString("Label54.ToolTip"))
        '
        'lblWartoscSzacunkowaOT
        '
        Me.lblWartoscSzacunkowaOT.BackColor = System.Drawing.Color.Azure
        Me.lblWartoscSzacunkowaOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWartoscSzacunkowaOT.CausesValidation = False
        Me.lblWartoscSzacunkowaOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.lblWartoscSzacunkowaOT, "lblWartoscSzacunkowaOT")
        Me.lblWartoscSzacunkowaOT.Name = "lblWartoscSzacunkowaOT"
        '
        'btnKreatorNumeruOT
        '
        resources.ApplyResources(Me.btnKreatorNumeruOT, "btnKreatorNumeruOT")
        Me.btnKreatorNumeruOT.Name = "btnKreatorNumeruOT"
        Me.ToolTip1.SetToolTip(Me.btnKreatorNumeruOT, resources.GetString("btnKreatorNumeruOT.ToolTip"))
        Me.btnKreatorNumeruOT.UseVisualStyleBackColor = True
        '
        'mbxDataOT
        '
        Me.mbxDataOT.BackColor = System.Drawing.Color.White
        Me.mbxDataOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataOT, "mbxDataOT")
        Me.mbxDataOT.Name = "mbxDataOT"
        Me.mbxDataOT.Tag = "Data przyjęcia"
        Me.mbxDataOT.ValidatingType = GetType(Date)
        '
        'btnWstawDataOT
        '
        resources.ApplyResources(Me.btnWstawDataOT, "btnWstawDataOT")
        Me.btnWstawDataOT.Name = "btnWstawDataOT"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataOT, resources.GetString("btnWstawDataOT.ToolTip"))
        Me.btnWstawDataOT.UseVisualStyleBackColor = True
        '
        'tbxOpisOT
        '
        resources.ApplyResources(Me.tbxOpisOT, "tbxOpisOT")
        Me.tbxOpisOT.BackColor = System.Drawing.Color.White
        Me.tbxOpisOT.ForeColor = System.Drawing.Color.Black
        Me.tbxOpisOT.Name = "tbxOpisOT"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.Name = "Label49"
        '
        'btnDrukujOT
        '
        resources.ApplyResources(Me.btnDrukujOT, "btnDrukujOT")
        Me.btnDrukujOT.Name = "btnDrukujOT"
        Me.btnDrukujOT.UseVisualStyleBackColor = True
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'tbxKosztyOT
        '
        Me.tbxKosztyOT.BackColor = System.Drawing.Color.White
        Me.tbxKosztyOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxKosztyOT, "tbxKosztyOT")
        Me.tbxKosztyOT.Name = "tbxKosztyOT"
        '
        'tbxWartoscNabyciaOT
        '
        Me.tbxWartoscNabyciaOT.BackColor = System.Drawing.Color.White
        Me.tbxWartoscNabyciaOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxWartoscNabyciaOT, "tbxWartoscNabyciaOT")
        Me.tbxWartoscNabyciaOT.Name = "tbxWartoscNabyciaOT"
        '
        'Label47
        '
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.Name = "Label47"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'tbxNrOT
        '
        Me.tbxNrOT.BackColor = System.Drawing.Color.White
        Me.tbxNrOT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxNrOT, "tbxNrOT")
        Me.tbxNrOT.Name = "tbxNrOT"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'tpgKontakt
        '
        Me.tpgKontakt.Controls.Add(Me.gbxProducent)
        Me.tpgKontakt.Controls.Add(Me.gbxSprzedawca)
        resources.ApplyResources(Me.tpgKontakt, "tpgKontakt")
        Me.tpgKontakt.Name = "tpgKontakt"
        Me.tpgKontakt.UseVisualStyleBackColor = True
        '
        'gbxProducent
        '
        resources.ApplyResources(Me.gbxProducent, "gbxProducent")
        Me.gbxProducent.Controls.Add(Me.tbxAdresProducent)
        Me.gbxProducent.Controls.Add(Me.Label60)
        Me.gbxProducent.Controls.Add(Me.btnWstawWWWProducent)
        Me.gbxProducent.Controls.Add(Me.tbxPocztaProducent)
        Me.gbxProducent.Controls.Add(Me.Label61)
        Me.gbxProducent.Controls.Add(Me.mbxKodPocztowyProducent)
        Me.gbxProducent.Controls.Add(Me.Label62)
        Me.gbxProducent.Controls.Add(Me.btnWstawEmailProducent)
        Me.gbxProducent.Controls.Add(Me.tbxUwagiProducent)
        Me.gbxProducent.Controls.Add(Me.Label40)
        Me.gbxProducent.Controls.Add(Me.tbxTelefonFaxProducent)
        Me.gbxProducent.Controls.Add(Me.Label43)
        Me.gbxProducent.Controls.Add(Me.tbxOsobaProducent)
        Me.gbxProducent.Controls.Add(Me.Label44)
        Me.gbxProducent.Controls.Add(Me.tbxNazwaProducent)
        Me.gbxProducent.Controls.Add(Me.Label45)
        Me.gbxProducent.Name = "gbxProducent"
        Me.gbxProducent.TabStop = False
        '
        'tbxAdresProducent
        '
        resources.ApplyResources(Me.tbxAdresProducent, "tbxAdresProducent")
        Me.tbxAdresProducent.BackColor = System.Drawing.Color.White
        Me.tbxAdresProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdresProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxAdresProducent.Name = "tbxAdresProducent"
        '
        'Label60
        '
        resources.ApplyResources(Me.Label60, "Label60")
        Me.Label60.Name = "Label60"
        '
        'btnWstawWWWProducent
        '
        resources.ApplyResources(Me.btnWstawWWWProducent, "btnWstawWWWProducent")
        Me.btnWstawWWWProducent.Name = "btnWstawWWWProducent"
        Me.btnWstawWWWProducent.UseVisualStyleBackColor = True
        '
        'tbxPocztaProducent
        '
        resources.ApplyResources(Me.tbxPocztaProducent, "tbxPocztaProducent")
        Me.tbxPocztaProducent.BackColor = System.Drawing.Color.White
        Me.tbxPocztaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPocztaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxPocztaProducent.Name = "tbxPocztaProducent"
        '
        'Label61
        '
        resources.ApplyResources(Me.Label61, "Label61")
        Me.Label61.Name = "Label61"
        Me.ToolTip1.SetToolTip(Me.Label61, resources.GetString("Label61.ToolTip"))
        '
        'mbxKodPocztowyProducent
        '
        Me.mbxKodPocztowyProducent.BackColor = System.Drawing.Color.White
        Me.mbxKodPocztowyProducent.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxKodPocztowyProducent, "mbxKodPocztowyProducent")
        Me.mbxKodPocztowyProducent.Name = "mbxKodPocztowyProducent"
        '
        'Label62
        '
        resources.ApplyResources(Me.Label62, "Label62")
        Me.Label62.Name = "Label62"
        Me.ToolTip1.SetToolTip(Me.Label62, resources.GetString("Label62.ToolTip"))
        '
        'btnWstawEmailProducent
        '
        resources.ApplyResources(Me.btnWstawEmailProducent, "btnWstawEmailProducent")
        Me.btnWstawEmailProducent.Name = "btnWstawEmailProducent"
        Me.btnWstawEmailProducent.UseVisualStyleBackColor = True
        '
        'tbxUwagiProducent
        '
        resources.ApplyResources(Me.tbxUwagiProducent, "tbxUwagiProducent")
        Me.tbxUwagiProducent.BackColor = System.Drawing.Color.White
        Me.tbxUwagiProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxUwagiProducent.Name = "tbxUwagiProducent"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'tbxTelefonFaxProducent
        '
        resources.ApplyResources(Me.tbxTelefonFaxProducent, "tbxTelefonFaxProducent")
        Me.tbxTelefonFaxProducent.BackColor = System.Drawing.Color.White
        Me.tbxTelefonFaxProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxTelefonFaxProducent.Name = "tbxTelefonFaxProducent"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'tbxOsobaProducent
        '
        resources.ApplyResources(Me.tbxOsobaProducent, "tbxOsobaProducent")
        Me.tbxOsobaProducent.BackColor = System.Drawing.Color.White
        Me.tbxOsobaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOsobaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxOsobaProducent.Name = "tbxOsobaProducent"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'tbxNazwaProducent
        '
        resources.ApplyResources(Me.tbxNazwaProducent, "tbxNazwaProducent")
        Me.tbxNazwaProducent.BackColor = System.Drawing.Color.White
        Me.tbxNazwaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwaProducent.Name = "tbxNazwaProducent"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'gbxSprzedawca
        '
        resources.ApplyResources(Me.gbxSprzedawca, "gbxSprzedawca")
        Me.gbxSprzedawca.Controls.Add(Me.tbxUwagiSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.lblUwagi)
        Me.gbxSprzedawca.Controls.Add(Me.tbxAdresSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label37)
        Me.gbxSprzedawca.Controls.Add(Me.tbxPocztaSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label59)
        Me.gbxSprzedawca.Controls.Add(Me.mbxKodPocztowySprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label58)
        Me.gbxSprzedawca.Controls.Add(Me.btnWstawEmailSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.btnWstawWWWSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.tbxTelefonFaxSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label36)
        Me.gbxSprzedawca.Controls.Add(Me.tbxOsobaSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label35)
        Me.gbxSprzedawca.Controls.Add(Me.tbxNazwaSprzedawca)
        Me.gbxSprzedawca.Controls.Add(Me.Label34)
        Me.gbxSprzedawca.Name = "gbxSprzedawca"
        Me.gbxSprzedawca.TabStop = False
        '
        'tbxUwagiSprzedawca
        '
        resources.ApplyResources(Me.tbxUwagiSprzedawca, "tbxUwagiSprzedawca")
        Me.tbxUwagiSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxUwagiSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxUwagiSprzedawca.Name = "tbxUwagiSprzedawca"
        '
        'lblUwagi
        '
        resources.ApplyResources(Me.lblUwagi, "lblUwagi")
        Me.lblUwagi.Name = "lblUwagi"
        '
        'tbxAdresSprzedawca
        '
        resources.ApplyResources(Me.tbxAdresSprzedawca, "tbxAdresSprzedawca")
        Me.tbxAdresSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxAdresSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdresSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxAdresSprzedawca.Name = "tbxAdresSprzedawca"
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'tbxPocztaSprzedawca
        '
        resources.ApplyResources(Me.tbxPocztaSprzedawca, "tbxPocztaSprzedawca")
        Me.tbxPocztaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxPocztaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPocztaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxPocztaSprzedawca.Name = "tbxPocztaSprzedawca"
        '
        'Label59
        '
        resources.ApplyResources(Me.Label59, "Label59")
        Me.Label59.Name = "Label59"
        Me.ToolTip1.SetToolTip(Me.Label59, resources.GetString("Label59.ToolTip"))
        '
        'mbxKodPocztowySprzedawca
        '
        Me.mbxKodPocztowySprzedawca.BackColor = System.Drawing.Color.White
        Me.mbxKodPocztowySprzedawca.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxKodPocztowySprzedawca, "mbxKodPocztowySprzedawca")
        Me.mbxKodPocztowySprzedawca.Name = "mbxKodPocztowySprzedawca"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.Name = "Label58"
        Me.ToolTip1.SetToolTip(Me.Label58, resources.GetString("Label58.ToolTip"))
        '
        'btnWstawEmailSprzedawca
        '
        resources.ApplyResources(Me.btnWstawEmailSprzedawca, "btnWstawEmailSprzedawca")
        Me.btnWstawEmailSprzedawca.Name = "btnWstawEmailSprzedawca"
        Me.btnWstawEmailSprzedawca.UseVisualStyleBackColor = True
        '
        'btnWstawWWWSprzedawca
        '
        resources.ApplyResources(Me.btnWstawWWWSprzedawca, "btnWstawWWWSprzedawca")
        Me.btnWstawWWWSprzedawca.Name = "btnWstawWWWSprzedawca"
        Me.btnWstawWWWSprzedawca.UseVisualStyleBackColor = True
        '
        'tbxTelefonFaxSprzedawca
        '
        resources.ApplyResources(Me.tbxTelefonFaxSprzedawca, "tbxTelefonFaxSprzedawca")
        Me.tbxTelefonFaxSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxTelefonFaxSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxTelefonFaxSprzedawca.Name = "tbxTelefonFaxSprzedawca"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'tbxOsobaSprzedawca
        '
        resources.ApplyResources(Me.tbxOsobaSprzedawca, "tbxOsobaSprzedawca")
        Me.tbxOsobaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxOsobaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOsobaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxOsobaSprzedawca.Name = "tbxOsobaSprzedawca"
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        Me.ToolTip1.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        '
        'tbxNazwaSprzedawca
        '
        resources.ApplyResources(Me.tbxNazwaSprzedawca, "tbxNazwaSprzedawca")
        Me.tbxNazwaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxNazwaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwaSprzedawca.Name = "tbxNazwaSprzedawca"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'tpgZbycie
        '
        Me.tpgZbycie.Controls.Add(Me.gbxLikwidacja)
        resources.ApplyResources(Me.tpgZbycie, "tpgZbycie")
        Me.tpgZbycie.Name = "tpgZbycie"
        Me.tpgZbycie.UseVisualStyleBackColor = True
        '
        'gbxLikwidacja
        '
        resources.ApplyResources(Me.gbxLikwidacja, "gbxLikwidacja")
        Me.gbxLikwidacja.Controls.Add(Me.btnDrukujLikwidacja)
        Me.gbxLikwidacja.Controls.Add(Me.tbxOpisLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label28)
        Me.gbxLikwidacja.Controls.Add(Me.mbxDataLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.btnWstawDataLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.tbxNrLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.tbxPowodLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label27)
        Me.gbxLikwidacja.Controls.Add(Me.Label26)
        Me.gbxLikwidacja.Controls.Add(Me.Label25)
        Me.gbxLikwidacja.Controls.Add(Me.tbxDowodLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label24)
        Me.gbxLikwidacja.Name = "gbxLikwidacja"
        Me.gbxLikwidacja.TabStop = False
        '
        'btnDrukujLikwidacja
        '
        resources.ApplyResources(Me.btnDrukujLikwidacja, "btnDrukujLikwidacja")
        Me.btnDrukujLikwidacja.Name = "btnDrukujLikwidacja"
        Me.btnDrukujLikwidacja.UseVisualStyleBackColor = True
        '
        'tbxOpisLikwidacji
        '
        resources.ApplyResources(Me.tbxOpisLikwidacji, "tbxOpisLikwidacji")
        Me.tbxOpisLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxOpisLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxOpisLikwidacji.Name = "tbxOpisLikwidacji"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'mbxDataLikwidacji
        '
        Me.mbxDataLikwidacji.BackColor = System.Drawing.Color.White
        Me.mbxDataLikwidacji.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataLikwidacji, "mbxDataLikwidacji")
        Me.mbxDataLikwidacji.Name = "mbxDataLikwidacji"
        Me.mbxDataLikwidacji.Tag = "Data likwidacji"
        Me.mbxDataLikwidacji.ValidatingType = GetType(Date)
        '
        'btnWstawDataLikwidacji
        '
        resources.ApplyResources(Me.btnWstawDataLikwidacji, "btnWstawDataLikwidacji")
        Me.btnWstawDataLikwidacji.Name = "btnWstawDataLikwidacji"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataLikwidacji, resources.GetString("btnWstawDataLikwidacji.ToolTip"))
        Me.btnWstawDataLikwidacji.UseVisualStyleBackColor = True
        '
        'tbxNrLikwidacji
        '
        Me.tbxNrLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxNrLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrLikwidacji.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxNrLikwidacji, "tbxNrLikwidacji")
        Me.tbxNrLikwidacji.Name = "tbxNrLikwidacji"
        '
        'tbxPowodLikwidacji
        '
        resources.ApplyResources(Me.tbxPowodLikwidacji, "tbxPowodLikwidacji")
        Me.tbxPowodLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxPowodLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPowodLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxPowodLikwidacji.Name = "tbxPowodLikwidacji"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'tbxDowodLikwidacji
        '
        Me.tbxDowodLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxDowodLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxDowodLikwidacji.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxDowodLikwidacji, "tbxDowodLikwidacji")
        Me.tbxDowodLikwidacji.Name = "tbxDowodLikwidacji"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'tpgPowiazanie
        '
        Me.tpgPowiazanie.Controls.Add(Me.gbxSkladaSie)
        Me.tpgPowiazanie.Controls.Add(Me.gbxJestSkladnikiem)
        resources.ApplyResources(Me.tpgPowiazanie, "tpgPowiazanie")
        Me.tpgPowiazanie.Name = "tpgPowiazanie"
        Me.tpgPowiazanie.UseVisualStyleBackColor = True
        '
        'gbxSkladaSie
        '
        resources.ApplyResources(Me.gbxSkladaSie, "gbxSkladaSie")
        Me.gbxSkladaSie.Controls.Add(Me.btnUsunChildenDGV)
        Me.gbxSkladaSie.Controls.Add(Me.dgvKsiegaInwentarzowaChildren)
        Me.gbxSkladaSie.Controls.Add(Me.btnWstawChildenDGV)
        Me.gbxSkladaSie.Name = "gbxSkladaSie"
        Me.gbxSkladaSie.TabStop = False
        '
        'btnUsunChildenDGV
        '
        resources.ApplyResources(Me.btnUsunChildenDGV, "btnUsunChildenDGV")
        Me.btnUsunChildenDGV.Name = "btnUsunChildenDGV"
        Me.btnUsunChildenDGV.UseVisualStyleBackColor = True
        '
        'dgvKsiegaInwentarzowaChildren
        '
        Me.dgvKsiegaInwentarzowaChildren.AllowUserToAddRows = False
        Me.dgvKsiegaInwentarzowaChildren.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Azure
        Me.dgvKsiegaInwentarzowaChildren.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.dgvKsiegaInwentarzowaChildren, "dgvKsiegaInwentarzowaChildren")
        Me.dgvKsiegaInwentarzowaChildren.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKsiegaInwentarzowaChildren.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NazwadgvKsiegaInwentarzowaChildren, Me.NrKSTiNTdgvKsiegaInwentarzowaChildren, Me.PozycjadgvKsiegaInwentarzowaChildren, Me.IDdgvKsiegaInwentarzowaChildren})
        Me.dgvKsiegaInwentarzowaChildren.Name = "dgvKsiegaInwentarzowaChildren"
        Me.dgvKsiegaInwentarzowaChildren.ReadOnly = True
        Me.dgvKsiegaInwentarzowaChildren.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NazwadgvKsiegaInwentarzowaChildren
        '
        Me.NazwadgvKsiegaInwentarzowaChildren.DataPropertyName = "Nazwa"
        resources.ApplyResources(Me.NazwadgvKsiegaInwentarzowaChildren, "NazwadgvKsiegaInwentarzowaChildren")
        Me.NazwadgvKsiegaInwentarzowaChildren.Name = "NazwadgvKsiegaInwentarzowaChildren"
        Me.NazwadgvKsiegaInwentarzowaChildren.ReadOnly = True
        '
        'NrKSTiNTdgvKsiegaInwentarzowaChildren
        '
        Me.NrKSTiNTdgvKsiegaInwentarzowaChildren.DataPropertyName = "NrKSTiNT"
        resources.ApplyResources(Me.NrKSTiNTdgvKsiegaInwentarzowaChildren, "NrKSTiNTdgvKsiegaInwentarzowaChildren")
        Me.NrKSTiNTdgvKsiegaInwentarzowaChildren.Name = "NrKSTiNTdgvKsiegaInwentarzowaChildren"
        Me.NrKSTiNTdgvKsiegaInwentarzowaChildren.ReadOnly = True
        '
        'PozycjadgvKsiegaInwentarzowaChildren
        '
        Me.PozycjadgvKsiegaInwentarzowaChildren.DataPropertyName = "Pozycja"
        resources.ApplyResources(Me.PozycjadgvKsiegaInwentarzowaChildren, "PozycjadgvKsiegaInwentarzowaChildren")
        Me.PozycjadgvKsiegaInwentarzowaChildren.Name = "PozycjadgvKsiegaInwentarzowaChildren"
        Me.PozycjadgvKsiegaInwentarzowaChildren.ReadOnly = True
        '
        'IDdgvKsiegaInwentarzowaChildren
        '
        resources.ApplyResources(Me.IDdgvKsiegaInwentarzowaChildren, "IDdgvKsiegaInwentarzowaChildren")
        Me.IDdgvKsiegaInwentarzowaChildren.Name = "IDdgvKsiegaInwentarzowaChildren"
        Me.IDdgvKsiegaInwentarzowaChildren.ReadOnly = True
        '
        'btnWstawChildenDGV
        '
        resources.ApplyResources(Me.btnWstawChildenDGV, "btnWstawChildenDGV")
        Me.btnWstawChildenDGV.Name = "btnWstawChildenDGV"
        Me.btnWstawChildenDGV.UseVisualStyleBackColor = True
        '
        'gbxJestSkladnikiem
        '
        resources.ApplyResources(Me.gbxJestSkladnikiem, "gbxJestSkladnikiem")
        Me.gbxJestSkladnikiem.Controls.Add(Me.llbNazwaParent)
        Me.gbxJestSkladnikiem.Name = "gbxJestSkladnikiem"
        Me.gbxJestSkladnikiem.TabStop = False
        '
        'llbNazwaParent
        '
        resources.ApplyResources(Me.llbNazwaParent, "llbNazwaParent")
        Me.llbNazwaParent.Name = "llbNazwaParent"
        Me.llbNazwaParent.TabStop = True
        '
        'tpgHistoria
        '
        Me.tpgHistoria.Controls.Add(Me.btnDrukujDokumentPrzeniesienia)
        Me.tpgHistoria.Controls.Add(Me.dgvKsiegaInwentarzowaHistoria)
        resources.ApplyResources(Me.tpgHistoria, "tpgHistoria")
        Me.tpgHistoria.Name = "tpgHistoria"
        Me.tpgHistoria.UseVisualStyleBackColor = True
        '
        'btnDrukujDokumentPrzeniesienia
        '
        resources.ApplyResources(Me.btnDrukujDokumentPrzeniesienia, "btnDrukujDokumentPrzeniesienia")
        Me.btnDrukujDokumentPrzeniesienia.Name = "btnDrukujDokumentPrzeniesienia"
        Me.ToolTip1.SetToolTip(Me.btnDrukujDokumentPrzeniesienia, resources.GetString("btnDrukujDokumentPrzeniesienia.ToolTip"))
        Me.btnDrukujDokumentPrzeniesienia.UseVisualStyleBackColor = True
        '
        'dgvKsiegaInwentarzowaHistoria
        '
        Me.dgvKsiegaInwentarzowaHistoria.AllowUserToAddRows = False
        Me.dgvKsiegaInwentarzowaHistoria.AllowUserToDeleteRows = False
        resources.ApplyResources(Me.dgvKsiegaInwentarzowaHistoria, "dgvKsiegaInwentarzowaHistoria")
        Me.dgvKsiegaInwentarzowaHistoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKsiegaInwentarzowaHistoria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DatadgvKsiegaInwentarzowaHistoria, Me.OpisgvKsiegaInwentarzowaHistoria, Me.BylodgvKsiegaInwentarzowaHistoria, Me.NowyWpisdgvKsiegaInwentarzowaHistoria, Me.KtogvKsiegaInwentarzowaHistoria, Me.IDgvKsiegaInwentarzowaHistoria})
        Me.dgvKsiegaInwentarzowaHistoria.Name = "dgvKsiegaInwentarzowaHistoria"
        Me.dgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.dgvKsiegaInwentarzowaHistoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DatadgvKsiegaInwentarzowaHistoria
        '
        Me.DatadgvKsiegaInwentarzowaHistoria.DataPropertyName = "Data"
        resources.ApplyResources(Me.DatadgvKsiegaInwentarzowaHistoria, "DatadgvKsiegaInwentarzowaHistoria")
        Me.DatadgvKsiegaInwentarzowaHistoria.Name = "DatadgvKsiegaInwentarzowaHistoria"
        Me.DatadgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'OpisgvKsiegaInwentarzowaHistoria
        '
        Me.OpisgvKsiegaInwentarzowaHistoria.DataPropertyName = "Opis"
        resources.ApplyResources(Me.OpisgvKsiegaInwentarzowaHistoria, "OpisgvKsiegaInwentarzowaHistoria")
        Me.OpisgvKsiegaInwentarzowaHistoria.Name = "OpisgvKsiegaInwentarzowaHistoria"
        Me.OpisgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'BylodgvKsiegaInwentarzowaHistoria
        '
        Me.BylodgvKsiegaInwentarzowaHistoria.DataPropertyName = "Bylo"
        resources.ApplyResources(Me.BylodgvKsiegaInwentarzowaHistoria, "BylodgvKsiegaInwentarzowaHistoria")
        Me.BylodgvKsiegaInwentarzowaHistoria.Name = "BylodgvKsiegaInwentarzowaHistoria"
        Me.BylodgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'NowyWpisdgvKsiegaInwentarzowaHistoria
        '
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.DataPropertyName = "NowyWpis"
        resources.ApplyResources(Me.NowyWpisdgvKsiegaInwentarzowaHistoria, "NowyWpisdgvKsiegaInwentarzowaHistoria")
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.Name = "NowyWpisdgvKsiegaInwentarzowaHistoria"
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'KtogvKsiegaInwentarzowaHistoria
        '
        Me.KtogvKsiegaInwentarzowaHistoria.DataPropertyName = "Kto"
        resources.ApplyResources(Me.KtogvKsiegaInwentarzowaHistoria, "KtogvKsiegaInwentarzowaHistoria")
        Me.KtogvKsiegaInwentarzowaHistoria.Name = "KtogvKsiegaInwentarzowaHistoria"
        Me.KtogvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'IDgvKsiegaInwentarzowaHistoria
        '
        resources.ApplyResources(Me.IDgvKsiegaInwentarzowaHistoria, "IDgvKsiegaInwentarzowaHistoria")
        Me.IDgvKsiegaInwentarzowaHistoria.Name = "IDgvKsiegaInwentarzowaHistoria"
        Me.IDgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'tlsSzukaj
        '
        resources.ApplyResources(Me.tlsSzukaj, "tlsSzukaj")
        Me.tlsSzukaj.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSzukaj, Me.tsbFiltruj, Me.ToolStripSeparator1, Me.tsbDrukujSpis})
        Me.tlsSzukaj.Name = "tlsSzukaj"
        '
        'tsbSzukaj
        '
        Me.tsbSzukaj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbSzukaj, "tsbSzukaj")
        Me.tsbSzukaj.Name = "tsbSzukaj"
        '
        'tsbFiltruj
        '
        Me.tsbFiltruj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbFiltruj, "tsbFiltruj")
        Me.tsbFiltruj.Name = "tsbFiltruj"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsbDrukujSpis
        '
        Me.tsbDrukujSpis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbDrukujSpis, "tsbDrukujSpis")
        Me.tsbDrukujSpis.Name = "tsbDrukujSpis"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Name = "CheckBox1"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, resources.GetString("CheckBox1.ToolTip"))
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'cbxZbytePokaz
        '
        resources.ApplyResources(Me.cbxZbytePokaz, "cbxZbytePokaz")
        Me.cbxZbytePokaz.Name = "cbxZbytePokaz"
        Me.ToolTip1.SetToolTip(Me.cbxZbytePokaz, resources.GetString("cbxZbytePokaz.ToolTip"))
        Me.cbxZbytePokaz.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'MaskedTextBox2
        '
        resources.ApplyResources(Me.MaskedTextBox2, "MaskedTextBox2")
        Me.MaskedTextBox2.Name = "MaskedTextBox2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'tlsSlowniki
        '
        resources.ApplyResources(Me.tlsSlowniki, "tlsSlowniki")
        Me.tlsSlowniki.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSlRodzajPrzedmiotu, Me.tsbSlKontakty, Me.tsbSlowniki})
        Me.tlsSlowniki.Name = "tlsSlowniki"
        '
        'tsbSlRodzajPrzedmiotu
        '
        Me.tsbSlRodzajPrzedmiotu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbSlRodzajPrzedmiotu, "tsbSlRodzajPrzedmiotu")
        Me.tsbSlRodzajPrzedmiotu.Name = "tsbSlRodzajPrzedmiotu"
        '
        'tsbSlKontakty
        '
        Me.tsbSlKontakty.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbSlKontakty, "tsbSlKontakty")
        Me.tsbSlKontakty.Name = "tsbSlKontakty"
        '
        'tsbSlowniki
        '
        Me.tsbSlowniki.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSlowniki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNazwa, Me.tsmiLokalizacje, Me.tsmiAdresy, Me.ToolStripSeparator2, Me.tsmiJednostkaOrganizacyjna, Me.tsmiOsoby, Me.tsmiStanowiska, Me.ToolStripSeparator3, Me.tsmiFormaNabycja, Me.tsmiPowodLikwidacji, Me.ToolStripSeparator4, Me.KlasyfikacjaŚrodkówTrwałychToolStripMenuItem})
        resources.ApplyResources(Me.tsbSlowniki, "tsbSlowniki")
        Me.tsbSlowniki.Name = "tsbSlowniki"
        '
        'tsmiNazwa
        '
        Me.tsmiNazwa.Name = "tsmiNazwa"
        resources.ApplyResources(Me.tsmiNazwa, "tsmiNazwa")
        '
        'tsmiLokalizacje
        '
        Me.tsmiLokalizacje.Name = "tsmiLokalizacje"
        resources.ApplyResources(Me.tsmiLokalizacje, "tsmiLokalizacje")
        '
        'tsmiAdresy
        '
        Me.tsmiAdresy.Name = "tsmiAdresy"
        resources.ApplyResources(Me.tsmiAdresy, "tsmiAdresy")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tsmiJednostkaOrganizacyjna
        '
        Me.tsmiJednostkaOrganizacyjna.Name = "tsmiJednostkaOrganizacyjna"
        resources.ApplyResources(Me.tsmiJednostkaOrganizacyjna, "tsmiJednostkaOrganizacyjna")
        '
        'tsmiOsoby
        '
        Me.tsmiOsoby.Name = "tsmiOsoby"
        resources.ApplyResources(Me.tsmiOsoby, "tsmiOsoby")
        '
        'tsmiStanowiska
        '
        Me.tsmiStanowiska.Name = "tsmiStanowiska"
        resources.ApplyResources(Me.tsmiStanowiska, "tsmiStanowiska")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'tsmiFormaNabycja
        '
        Me.tsmiFormaNabycja.Name = "tsmiFormaNabycja"
        resources.ApplyResources(Me.tsmiFormaNabycja, "tsmiFormaNabycja")
        '
        'tsmiPowodLikwidacji
        '
        Me.tsmiPowodLikwidacji.Name = "tsmiPowodLikwidacji"
        resources.ApplyResources(Me.tsmiPowodLikwidacji, "tsmiPowodLikwidacji")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'KlasyfikacjaŚrodkówTrwałychToolStripMenuItem
        '
        Me.KlasyfikacjaŚrodkówTrwałychToolStripMenuItem.Name = "KlasyfikacjaŚrodkówTrwałychToolStripMenuItem"
        resources.ApplyResources(Me.KlasyfikacjaŚrodkówTrwałychToolStripMenuItem, "KlasyfikacjaŚrodkówTrwałychToolStripMenuItem")
        '
        'cbxPokaz
        '
        resources.ApplyResources(Me.cbxPokaz, "cbxPokaz")
        Me.cbxPokaz.Controls.Add(Me.cbxSrodkiNieTrwalePokaz)
        Me.cbxPokaz.Controls.Add(Me.cbxZasobyITPokaz)
        Me.cbxPokaz.Controls.Add(Me.cbxSrodkiTrwalePokaz)
        Me.cbxPokaz.Controls.Add(Me.cbxZbytePokaz)
        Me.cbxPokaz.Name = "cbxPokaz"
        Me.cbxPokaz.TabStop = False
        '
        'cbxSrodkiNieTrwalePokaz
        '
        resources.ApplyResources(Me.cbxSrodkiNieTrwalePokaz, "cbxSrodkiNieTrwalePokaz")
        Me.cbxSrodkiNieTrwalePokaz.Checked = True
        Me.cbxSrodkiNieTrwalePokaz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSrodkiNieTrwalePokaz.Name = "cbxSrodkiNieTrwalePokaz"
        Me.cbxSrodkiNieTrwalePokaz.UseVisualStyleBackColor = True
        '
        'cbxZasobyITPokaz
        '
        resources.ApplyResources(Me.cbxZasobyITPokaz, "cbxZasobyITPokaz")
        Me.cbxZasobyITPokaz.Name = "cbxZasobyITPokaz"
        Me.cbxZasobyITPokaz.UseVisualStyleBackColor = True
        '
        'cbxSrodkiTrwalePokaz
        '
        resources.ApplyResources(Me.cbxSrodkiTrwalePokaz, "cbxSrodkiTrwalePokaz")
        Me.cbxSrodkiTrwalePokaz.Checked = True
        Me.cbxSrodkiTrwalePokaz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSrodkiTrwalePokaz.Name = "cbxSrodkiTrwalePokaz"
        Me.cbxSrodkiTrwalePokaz.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.sspLewyPanelLewyDol)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvKsiegaInwentarzowa)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbxPokaz)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonsFiveHorizontalKI)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tbcKsiegaInwentarzowa)
        '
        'sspLewyPanelLewyDol
        '
        Me.sspLewyPanelLewyDol.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssAktywnyFiltr})
        resources.ApplyResources(Me.sspLewyPanelLewyDol, "sspLewyPanelLewyDol")
        Me.sspLewyPanelLewyDol.Name = "sspLewyPanelLewyDol"
        '
        'tssAktywnyFiltr
        '
        Me.tssAktywnyFiltr.Name = "tssAktywnyFiltr"
        resources.ApplyResources(Me.tssAktywnyFiltr, "tssAktywnyFiltr")
        '
        'ButtonsFiveHorizontalKI
        '
        resources.ApplyResources(Me.ButtonsFiveHorizontalKI, "ButtonsFiveHorizontalKI")
        Me.ButtonsFiveHorizontalKI.MyDialog = Nothing
        Me.ButtonsFiveHorizontalKI.Name = "ButtonsFiveHorizontalKI"
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'frmKsiegaInwentarzowa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.tlsSlowniki)
        Me.Controls.Add(Me.tlsSzukaj)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKsiegaInwentarzowa"
        CType(Me.dgvKsiegaInwentarzowa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcKsiegaInwentarzowa.ResumeLayout(False)
        Me.tpgOpis.ResumeLayout(False)
        Me.tpgOpis.PerformLayout()
        Me.tpgLokalizacja.ResumeLayout(False)
        Me.gbxPrzypisanyDo.ResumeLayout(False)
        Me.gbxPrzypisanyDo.PerformLayout()
        Me.gbxLokalizacja.ResumeLayout(False)
        Me.gbxLokalizacja.PerformLayout()
        Me.tpgNabycie.ResumeLayout(False)
        Me.gbxGwarancja.ResumeLayout(False)
        Me.gbxGwarancja.PerformLayout()
        Me.gbxSzczegolyNabycja.ResumeLayout(False)
        Me.gbxSzczegolyNabycja.PerformLayout()
        Me.gbxOT.ResumeLayout(False)
        Me.gbxOT.PerformLayout()
        Me.tpgKontakt.ResumeLayout(False)
        Me.gbxProducent.ResumeLayout(False)
        Me.gbxProducent.PerformLayout()
        Me.gbxSprzedawca.ResumeLayout(False)
        Me.gbxSprzedawca.PerformLayout()
        Me.tpgZbycie.ResumeLayout(False)
        Me.gbxLikwidacja.ResumeLayout(False)
        Me.gbxLikwidacja.PerformLayout()
        Me.tpgPowiazanie.ResumeLayout(False)
        Me.gbxSkladaSie.ResumeLayout(False)
        CType(Me.dgvKsiegaInwentarzowaChildren, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxJestSkladnikiem.ResumeLayout(False)
        Me.tpgHistoria.ResumeLayout(False)
        CType(Me.dgvKsiegaInwentarzowaHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlsSzukaj.ResumeLayout(False)
        Me.tlsSzukaj.PerformLayout()
        Me.tlsSlowniki.ResumeLayout(False)
        Me.tlsSlowniki.PerformLayout()
        Me.cbxPokaz.ResumeLayout(False)
        Me.cbxPokaz.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.sspLewyPanelLewyDol.ResumeLayout(False)
        Me.sspLewyPanelLewyDol.PerformLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvKsiegaInwentarzowa As System.Windows.Forms.DataGridView
    Friend WithEvents tbcKsiegaInwentarzowa As System.Windows.Forms.TabControl
    Friend WithEvents tpgOpis As System.Windows.Forms.TabPage
    Friend WithEvents tpgNabycie As System.Windows.Forms.TabPage
    Friend WithEvents ButtonsFiveHorizontalKI As ButtonsFiveHorizontal
    Friend WithEvents tlsSzukaj As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSzukaj As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFiltruj As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDrukujSpis As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbSrodekTrwaly As System.Windows.Forms.CheckBox
    Friend WithEvents chbIT As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxIlosc As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwa As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbxRodzajPrzedmiotu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents tbxNrProduktu As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbxNrSeryjny As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbxStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tbxJm As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents butPlikFoto As System.Windows.Forms.Button
    Friend WithEvents tpgZbycie As System.Windows.Forms.TabPage
    Friend WithEvents tpgLokalizacja As System.Windows.Forms.TabPage
    Friend WithEvents tpgKontakt As System.Windows.Forms.TabPage
    Friend WithEvents tlsSlowniki As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSlRodzajPrzedmiotu As System.Windows.Forms.ToolStripButton
    Friend WithEvents tpgPowiazanie As System.Windows.Forms.TabPage
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents tbxNrFaktury As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents tbxPozycjaKsiegowa As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tbxNrOT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents tbxDowodLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbxPowodLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents gbxLikwidacja As System.Windows.Forms.GroupBox
    Friend WithEvents tbxNrLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents gbxPrzypisanyDo As System.Windows.Forms.GroupBox

    Friend WithEvents gbxLokalizacja As System.Windows.Forms.GroupBox
    Friend WithEvents tbxStanowisko As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwiskoImie As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents tbxJednostkaOrganizacyjna As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents tbxAdres As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents tbxLokalizacja As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents gbxSprzedawca As System.Windows.Forms.GroupBox
    Friend WithEvents tbxOsobaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents tbxTelefonFaxSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btnWstawEmailSprzedawca As System.Windows.Forms.Button
    Friend WithEvents btnWstawWWWSprzedawca As System.Windows.Forms.Button
    Friend WithEvents gbxProducent As System.Windows.Forms.GroupBox
    Friend WithEvents btnWstawEmailProducent As System.Windows.Forms.Button
    Friend WithEvents tbxUwagiProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents btnWstawWWWProducent As System.Windows.Forms.Button
    Friend WithEvents tbxTelefonFaxProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents tbxOsobaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwaProducent As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents tpgHistoria As System.Windows.Forms.TabPage
    Friend WithEvents dgvKsiegaInwentarzowaHistoria As System.Windows.Forms.DataGridView
    Friend WithEvents gbxJestSkladnikiem As System.Windows.Forms.GroupBox
    Friend WithEvents gbxSkladaSie As System.Windows.Forms.GroupBox
    Friend WithEvents btnWstawChildenDGV As System.Windows.Forms.Button
    Friend WithEvents dgvKsiegaInwentarzowaChildren As System.Windows.Forms.DataGridView
    Friend WithEvents btnUsunChildenDGV As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbxPozycja As System.Windows.Forms.TextBox
    Friend WithEvents tbxNrKSTiNT As System.Windows.Forms.TextBox
    Friend WithEvents gbxOT As System.Windows.Forms.GroupBox
    Friend WithEvents tbxKosztyOT As System.Windows.Forms.TextBox
    Friend WithEvents tbxWartoscNabyciaOT As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents btnDrukujOT As System.Windows.Forms.Button
    Friend WithEvents gbxSzczegolyNabycja As System.Windows.Forms.GroupBox
    Friend WithEvents tbxParagraf As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents gbxGwarancja As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cbxOkresGwarancja As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cbxRodzajGwarancja As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnWstawDataLikwidacji As System.Windows.Forms.Button
    Friend WithEvents tbxOpisOT As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents btnDodajRodzajPrzedmiotu As System.Windows.Forms.Button

    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents mbxDataLikwidacji As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mbxDataNabycia As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataNabycia As System.Windows.Forms.Button
    Friend WithEvents mbxDataOdGwarancja As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataOdGwarancja As System.Windows.Forms.Button
    Friend WithEvents mbxDataOT As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataOT As System.Windows.Forms.Button
    Friend WithEvents btnKreatorNumeruOT As System.Windows.Forms.Button
    Friend WithEvents tbxCenaJednostkowa As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblWartosc As System.Windows.Forms.Label
    Friend WithEvents lblDataDoGwarancja As System.Windows.Forms.Label
    Friend WithEvents lblWartoscSzacunkowaOT As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents tbxFormaNabycja As System.Windows.Forms.TextBox
    Friend WithEvents tbxOpisLikwidacji As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents tsbSlowniki As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiJednostkaOrganizacyjna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOsoby As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStanowiska As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLokalizacje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdresy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiFormaNabycja As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPowodLikwidacji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSlKontakty As System.Windows.Forms.ToolStripButton
    Friend WithEvents cbxPokaz As System.Windows.Forms.GroupBox
    Friend WithEvents cbxSrodkiNieTrwalePokaz As System.Windows.Forms.CheckBox
    Friend WithEvents cbxZasobyITPokaz As System.Windows.Forms.CheckBox
    Friend WithEvents cbxSrodkiTrwalePokaz As System.Windows.Forms.CheckBox
    Friend WithEvents cbxZbytePokaz As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lblKSTOpis As System.Windows.Forms.Label
    Friend WithEvents tsmiNazwa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDrukujLikwidacja As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents chbUbezpieczony As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents btnDrukujDokumentPrzeniesienia As System.Windows.Forms.Button
    Friend WithEvents mbxKodPocztowySprzedawca As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents tbxAdresSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbxPocztaSprzedawca As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents tbxAdresProducent As System.Windows.Forms.TextBox
End Class
