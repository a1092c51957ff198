Partial Class frmMikroKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvMikroKsiegaInwentarzowa = New System.Windows.Forms.DataGridView()
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PozycjadgvMikroKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NazwadgvMikroKsiegaInwentarzowa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnWybierz = New System.Windows.Forms.Button()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.tbcKsiegaInwentarzowa = New System.Windows.Forms.TabControl()
        Me.tpgSpis = New System.Windows.Forms.TabPage()
        Me.tpgOpis = New System.Windows.Forms.TabPage()
        Me.chbUbezpieczony = New System.Windows.Forms.CheckBox()
        Me.lblKSTOpis = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblWartosc = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tbxCenaJednostkowa = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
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
        Me.mbxDataOT = New System.Windows.Forms.MaskedTextBox()
        Me.tbxOpisOT = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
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
        Me.tpgHistoria = New System.Windows.Forms.TabPage()
        Me.dgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridView()
        Me.DatadgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OpisgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BylodgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KtogvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDgvKsiegaInwentarzowaHistoria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tpgZbycie = New System.Windows.Forms.TabPage()
        Me.gbxLikwidacja = New System.Windows.Forms.GroupBox()
        Me.tbxOpisLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.mbxDataLikwidacji = New System.Windows.Forms.MaskedTextBox()
        Me.tbxNrLikwidacji = New System.Windows.Forms.TextBox()
        Me.tbxPowodLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.tbxDowodLikwidacji = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        CType(Me.dgvMikroKsiegaInwentarzowa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcKsiegaInwentarzowa.SuspendLayout()
        Me.tpgSpis.SuspendLayout()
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
        Me.tpgHistoria.SuspendLayout()
        CType(Me.dgvKsiegaInwentarzowaHistoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpgZbycie.SuspendLayout()
        Me.gbxLikwidacja.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvMikroKsiegaInwentarzowa
        '
        Me.dgvMikroKsiegaInwentarzowa.AllowUserToAddRows = False
        Me.dgvMikroKsiegaInwentarzowa.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.Azure
        Me.dgvMikroKsiegaInwentarzowa.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvMikroKsiegaInwentarzowa.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMikroKsiegaInwentarzowa.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NrKSTiNTdgvMikroKsiegaInwentarzowa, Me.PozycjadgvMikroKsiegaInwentarzowa, Me.NazwadgvMikroKsiegaInwentarzowa})
        Me.dgvMikroKsiegaInwentarzowa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMikroKsiegaInwentarzowa.Location = New System.Drawing.Point(3, 3)
        Me.dgvMikroKsiegaInwentarzowa.Name = "dgvMikroKsiegaInwentarzowa"
        Me.dgvMikroKsiegaInwentarzowa.ReadOnly = True
        Me.dgvMikroKsiegaInwentarzowa.RowHeadersWidth = 21
        Me.dgvMikroKsiegaInwentarzowa.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMikroKsiegaInwentarzowa.Size = New System.Drawing.Size(453, 444)
        Me.dgvMikroKsiegaInwentarzowa.TabIndex = 0
        '
        'NrKSTiNTdgvMikroKsiegaInwentarzowa
        '
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa.DataPropertyName = "NrKSTiNT"
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa.HeaderText = "KSTiNT"
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa.Name = "NrKSTiNTdgvMikroKsiegaInwentarzowa"
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa.ReadOnly = True
        Me.NrKSTiNTdgvMikroKsiegaInwentarzowa.Width = 70
        '
        'PozycjadgvMikroKsiegaInwentarzowa
        '
        Me.PozycjadgvMikroKsiegaInwentarzowa.DataPropertyName = "Pozycja"
        Me.PozycjadgvMikroKsiegaInwentarzowa.HeaderText = "Pozycja"
        Me.PozycjadgvMikroKsiegaInwentarzowa.Name = "PozycjadgvMikroKsiegaInwentarzowa"
        Me.PozycjadgvMikroKsiegaInwentarzowa.ReadOnly = True
        Me.PozycjadgvMikroKsiegaInwentarzowa.Width = 50
        '
        'NazwadgvMikroKsiegaInwentarzowa
        '
        Me.NazwadgvMikroKsiegaInwentarzowa.DataPropertyName = "Nazwa"
        Me.NazwadgvMikroKsiegaInwentarzowa.HeaderText = "Nazwa"
        Me.NazwadgvMikroKsiegaInwentarzowa.Name = "NazwadgvMikroKsiegaInwentarzowa"
        Me.NazwadgvMikroKsiegaInwentarzowa.ReadOnly = True
        Me.NazwadgvMikroKsiegaInwentarzowa.Width = 300
        '
        'btnWybierz
        '
        Me.btnWybierz.Location = New System.Drawing.Point(293, 494)
        Me.btnWybierz.Name = "btnWybierz"
        Me.btnWybierz.Size = New System.Drawing.Size(110, 24)
        Me.btnWybierz.TabIndex = 1
        Me.btnWybierz.Text = "Wybierz"
        Me.btnWybierz.UseVisualStyleBackColor = True
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Location = New System.Drawing.Point(409, 494)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(66, 24)
        Me.btnAnuluj.TabIndex = 2
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'tbcKsiegaInwentarzowa
        '
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgSpis)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgOpis)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgLokalizacja)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgNabycie)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgKontakt)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgHistoria)
        Me.tbcKsiegaInwentarzowa.Controls.Add(Me.tpgZbycie)
        Me.tbcKsiegaInwentarzowa.Location = New System.Drawing.Point(12, 12)
        Me.tbcKsiegaInwentarzowa.Name = "tbcKsiegaInwentarzowa"
        Me.tbcKsiegaInwentarzowa.SelectedIndex = 0
        Me.tbcKsiegaInwentarzowa.Size = New System.Drawing.Size(467, 476)
        Me.tbcKsiegaInwentarzowa.TabIndex = 4
        '
        'tpgSpis
        '
        Me.tpgSpis.Controls.Add(Me.dgvMikroKsiegaInwentarzowa)
        Me.tpgSpis.Location = New System.Drawing.Point(4, 22)
        Me.tpgSpis.Name = "tpgSpis"
        Me.tpgSpis.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgSpis.Size = New System.Drawing.Size(459, 450)
        Me.tpgSpis.TabIndex = 5
        Me.tpgSpis.Text = "Spis"
        Me.tpgSpis.UseVisualStyleBackColor = True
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
        Me.tpgOpis.Location = New System.Drawing.Point(4, 22)
        Me.tpgOpis.Name = "tpgOpis"
        Me.tpgOpis.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgOpis.Size = New System.Drawing.Size(459, 450)
        Me.tpgOpis.TabIndex = 0
        Me.tpgOpis.Text = "Opis"
        Me.tpgOpis.UseVisualStyleBackColor = True
        '
        'chbUbezpieczony
        '
        Me.chbUbezpieczony.AllowDrop = True
        Me.chbUbezpieczony.AutoSize = True
        Me.chbUbezpieczony.BackColor = System.Drawing.Color.Transparent
        Me.chbUbezpieczony.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.chbUbezpieczony.ForeColor = System.Drawing.Color.Black
        Me.chbUbezpieczony.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbUbezpieczony.Location = New System.Drawing.Point(316, 16)
        Me.chbUbezpieczony.Name = "chbUbezpieczony"
        Me.chbUbezpieczony.Size = New System.Drawing.Size(116, 21)
        Me.chbUbezpieczony.TabIndex = 2
        Me.chbUbezpieczony.Text = "Ubezpieczony"
        Me.chbUbezpieczony.UseVisualStyleBackColor = False
        '
        'lblKSTOpis
        '
        Me.lblKSTOpis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKSTOpis.BackColor = System.Drawing.Color.Azure
        Me.lblKSTOpis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblKSTOpis.ForeColor = System.Drawing.Color.Black
        Me.lblKSTOpis.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblKSTOpis.Location = New System.Drawing.Point(111, 171)
        Me.lblKSTOpis.Name = "lblKSTOpis"
        Me.lblKSTOpis.Size = New System.Drawing.Size(334, 20)
        Me.lblKSTOpis.TabIndex = 35
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label57.Location = New System.Drawing.Point(53, 171)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(52, 13)
        Me.Label57.TabIndex = 34
        Me.Label57.Text = "Opis KŚT"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWartosc
        '
        Me.lblWartosc.BackColor = System.Drawing.Color.Azure
        Me.lblWartosc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWartosc.CausesValidation = False
        Me.lblWartosc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblWartosc.ForeColor = System.Drawing.Color.Black
        Me.lblWartosc.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWartosc.Location = New System.Drawing.Point(111, 263)
        Me.lblWartosc.Name = "lblWartosc"
        Me.lblWartosc.Size = New System.Drawing.Size(150, 20)
        Me.lblWartosc.TabIndex = 33
        Me.lblWartosc.Text = "0,00"
        Me.lblWartosc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label53.Location = New System.Drawing.Point(267, 235)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(16, 13)
        Me.Label53.TabIndex = 32
        Me.Label53.Text = "zł"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxCenaJednostkowa
        '
        Me.tbxCenaJednostkowa.BackColor = System.Drawing.Color.White
        Me.tbxCenaJednostkowa.ForeColor = System.Drawing.Color.Black
        Me.tbxCenaJednostkowa.Location = New System.Drawing.Point(111, 232)
        Me.tbxCenaJednostkowa.Name = "tbxCenaJednostkowa"
        Me.tbxCenaJednostkowa.Size = New System.Drawing.Size(150, 20)
        Me.tbxCenaJednostkowa.TabIndex = 9
        Me.tbxCenaJednostkowa.Text = "0,00"
        Me.tbxCenaJednostkowa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label52.Location = New System.Drawing.Point(10, 235)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(95, 13)
        Me.Label52.TabIndex = 31
        Me.Label52.Text = "Cena jednostkowa"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label51.Location = New System.Drawing.Point(267, 267)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(16, 13)
        Me.Label51.TabIndex = 29
        Me.Label51.Text = "zł"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxPozycja
        '
        Me.tbxPozycja.BackColor = System.Drawing.Color.White
        Me.tbxPozycja.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tbxPozycja.ForeColor = System.Drawing.Color.Black
        Me.tbxPozycja.Location = New System.Drawing.Point(315, 145)
        Me.tbxPozycja.Name = "tbxPozycja"
        Me.tbxPozycja.Size = New System.Drawing.Size(50, 20)
        Me.tbxPozycja.TabIndex = 6
        '
        'tbxNrKSTiNT
        '
        Me.tbxNrKSTiNT.BackColor = System.Drawing.Color.White
        Me.tbxNrKSTiNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrKSTiNT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tbxNrKSTiNT.ForeColor = System.Drawing.Color.Black
        Me.tbxNrKSTiNT.Location = New System.Drawing.Point(111, 145)
        Me.tbxNrKSTiNT.MaxLength = 12
        Me.tbxNrKSTiNT.Name = "tbxNrKSTiNT"
        Me.tbxNrKSTiNT.Size = New System.Drawing.Size(94, 20)
        Me.tbxNrKSTiNT.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(265, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Pozycja"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'butPlikFoto
        '
        Me.butPlikFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.butPlikFoto.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.butPlikFoto.Location = New System.Drawing.Point(111, 372)
        Me.butPlikFoto.Name = "butPlikFoto"
        Me.butPlikFoto.Size = New System.Drawing.Size(249, 23)
        Me.butPlikFoto.TabIndex = 14
        Me.butPlikFoto.Text = "Zdjęcie"
        Me.butPlikFoto.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(58, 267)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Wartość"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNrProduktu
        '
        Me.tbxNrProduktu.BackColor = System.Drawing.Color.White
        Me.tbxNrProduktu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrProduktu.ForeColor = System.Drawing.Color.Black
        Me.tbxNrProduktu.Location = New System.Drawing.Point(111, 346)
        Me.tbxNrProduktu.Name = "tbxNrProduktu"
        Me.tbxNrProduktu.Size = New System.Drawing.Size(249, 20)
        Me.tbxNrProduktu.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(42, 349)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Nr produktu"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNrSeryjny
        '
        Me.tbxNrSeryjny.BackColor = System.Drawing.Color.White
        Me.tbxNrSeryjny.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrSeryjny.ForeColor = System.Drawing.Color.Black
        Me.tbxNrSeryjny.Location = New System.Drawing.Point(111, 320)
        Me.tbxNrSeryjny.Name = "tbxNrSeryjny"
        Me.tbxNrSeryjny.Size = New System.Drawing.Size(249, 20)
        Me.tbxNrSeryjny.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(52, 323)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Nr seryjny"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbxStatus
        '
        Me.cbxStatus.BackColor = System.Drawing.Color.White
        Me.cbxStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxStatus.ForeColor = System.Drawing.Color.Black
        Me.cbxStatus.FormattingEnabled = True
        Me.cbxStatus.Items.AddRange(New Object() {"UŻYTKOWANY", "W NARAWIE", "W MAGAZYNIE", "W LIKWIDACJI", "ZLIKWIDOWANY"})
        Me.cbxStatus.Location = New System.Drawing.Point(111, 293)
        Me.cbxStatus.Name = "cbxStatus"
        Me.cbxStatus.Size = New System.Drawing.Size(249, 21)
        Me.cbxStatus.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(68, 296)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Status"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxJm
        '
        Me.tbxJm.BackColor = System.Drawing.Color.White
        Me.tbxJm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxJm.ForeColor = System.Drawing.Color.Black
        Me.tbxJm.Location = New System.Drawing.Point(311, 203)
        Me.tbxJm.Name = "tbxJm"
        Me.tbxJm.Size = New System.Drawing.Size(54, 20)
        Me.tbxJm.TabIndex = 8
        Me.tbxJm.Text = "SZT"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(227, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Jednostka miary"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxIlosc
        '
        Me.tbxIlosc.BackColor = System.Drawing.Color.White
        Me.tbxIlosc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tbxIlosc.ForeColor = System.Drawing.Color.Black
        Me.tbxIlosc.Location = New System.Drawing.Point(111, 203)
        Me.tbxIlosc.Name = "tbxIlosc"
        Me.tbxIlosc.Size = New System.Drawing.Size(94, 20)
        Me.tbxIlosc.TabIndex = 7
        Me.tbxIlosc.Text = "1"
        Me.tbxIlosc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(76, 206)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Ilość"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNazwa
        '
        Me.tbxNazwa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxNazwa.BackColor = System.Drawing.Color.White
        Me.tbxNazwa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwa.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwa.Location = New System.Drawing.Point(111, 82)
        Me.tbxNazwa.Multiline = True
        Me.tbxNazwa.Name = "tbxNazwa"
        Me.tbxNazwa.Size = New System.Drawing.Size(334, 57)
        Me.tbxNazwa.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(37, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Nazwa (opis)"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbxRodzajPrzedmiotu
        '
        Me.cbxRodzajPrzedmiotu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbxRodzajPrzedmiotu.BackColor = System.Drawing.Color.White
        Me.cbxRodzajPrzedmiotu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cbxRodzajPrzedmiotu.ForeColor = System.Drawing.Color.Black
        Me.cbxRodzajPrzedmiotu.FormattingEnabled = True
        Me.cbxRodzajPrzedmiotu.Location = New System.Drawing.Point(111, 53)
        Me.cbxRodzajPrzedmiotu.Name = "cbxRodzajPrzedmiotu"
        Me.cbxRodzajPrzedmiotu.Size = New System.Drawing.Size(334, 21)
        Me.cbxRodzajPrzedmiotu.Sorted = True
        Me.cbxRodzajPrzedmiotu.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(11, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Rodzaj przedmiotu"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(26, 147)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Numer KŚTiNT"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chbIT
        '
        Me.chbIT.AllowDrop = True
        Me.chbIT.AutoSize = True
        Me.chbIT.BackColor = System.Drawing.Color.Transparent
        Me.chbIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.chbIT.ForeColor = System.Drawing.Color.Black
        Me.chbIT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbIT.Location = New System.Drawing.Point(214, 16)
        Me.chbIT.Name = "chbIT"
        Me.chbIT.Size = New System.Drawing.Size(96, 21)
        Me.chbIT.TabIndex = 1
        Me.chbIT.Text = "Składnik IT"
        Me.chbIT.UseVisualStyleBackColor = False
        '
        'chbSrodekTrwaly
        '
        Me.chbSrodekTrwaly.AutoSize = True
        Me.chbSrodekTrwaly.BackColor = System.Drawing.Color.Transparent
        Me.chbSrodekTrwaly.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.chbSrodekTrwaly.ForeColor = System.Drawing.Color.Black
        Me.chbSrodekTrwaly.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chbSrodekTrwaly.Location = New System.Drawing.Point(96, 16)
        Me.chbSrodekTrwaly.Name = "chbSrodekTrwaly"
        Me.chbSrodekTrwaly.Size = New System.Drawing.Size(112, 21)
        Me.chbSrodekTrwaly.TabIndex = 0
        Me.chbSrodekTrwaly.Text = "Środek trwaly"
        Me.chbSrodekTrwaly.UseVisualStyleBackColor = False
        '
        'tpgLokalizacja
        '
        Me.tpgLokalizacja.Controls.Add(Me.gbxPrzypisanyDo)
        Me.tpgLokalizacja.Controls.Add(Me.gbxLokalizacja)
        Me.tpgLokalizacja.Location = New System.Drawing.Point(4, 22)
        Me.tpgLokalizacja.Name = "tpgLokalizacja"
        Me.tpgLokalizacja.Size = New System.Drawing.Size(459, 450)
        Me.tpgLokalizacja.TabIndex = 3
        Me.tpgLokalizacja.Text = "Lokalizacja"
        Me.tpgLokalizacja.UseVisualStyleBackColor = True
        '
        'gbxPrzypisanyDo
        '
        Me.gbxPrzypisanyDo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxStanowisko)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label33)
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxNazwiskoImie)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label32)
        Me.gbxPrzypisanyDo.Controls.Add(Me.tbxJednostkaOrganizacyjna)
        Me.gbxPrzypisanyDo.Controls.Add(Me.Label31)
        Me.gbxPrzypisanyDo.Location = New System.Drawing.Point(14, 127)
        Me.gbxPrzypisanyDo.Name = "gbxPrzypisanyDo"
        Me.gbxPrzypisanyDo.Size = New System.Drawing.Size(433, 108)
        Me.gbxPrzypisanyDo.TabIndex = 1
        Me.gbxPrzypisanyDo.TabStop = False
        Me.gbxPrzypisanyDo.Text = "Przypisany do"
        '
        'tbxStanowisko
        '
        Me.tbxStanowisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxStanowisko.BackColor = System.Drawing.Color.White
        Me.tbxStanowisko.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxStanowisko.ForeColor = System.Drawing.Color.Black
        Me.tbxStanowisko.Location = New System.Drawing.Point(89, 71)
        Me.tbxStanowisko.Name = "tbxStanowisko"
        Me.tbxStanowisko.Size = New System.Drawing.Size(338, 20)
        Me.tbxStanowisko.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label33.Location = New System.Drawing.Point(21, 74)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Stanowisko"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNazwiskoImie
        '
        Me.tbxNazwiskoImie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxNazwiskoImie.BackColor = System.Drawing.Color.White
        Me.tbxNazwiskoImie.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwiskoImie.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwiskoImie.Location = New System.Drawing.Point(89, 45)
        Me.tbxNazwiskoImie.Name = "tbxNazwiskoImie"
        Me.tbxNazwiskoImie.Size = New System.Drawing.Size(338, 20)
        Me.tbxNazwiskoImie.TabIndex = 1
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label32.Location = New System.Drawing.Point(6, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(77, 13)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "Nazwisko, imię"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxJednostkaOrganizacyjna
        '
        Me.tbxJednostkaOrganizacyjna.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxJednostkaOrganizacyjna.BackColor = System.Drawing.Color.White
        Me.tbxJednostkaOrganizacyjna.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxJednostkaOrganizacyjna.ForeColor = System.Drawing.Color.Black
        Me.tbxJednostkaOrganizacyjna.Location = New System.Drawing.Point(89, 19)
        Me.tbxJednostkaOrganizacyjna.Name = "tbxJednostkaOrganizacyjna"
        Me.tbxJednostkaOrganizacyjna.Size = New System.Drawing.Size(338, 20)
        Me.tbxJednostkaOrganizacyjna.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label31.Location = New System.Drawing.Point(6, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(77, 13)
        Me.Label31.TabIndex = 16
        Me.Label31.Text = "Jednostka org."
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbxLokalizacja
        '
        Me.gbxLokalizacja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxLokalizacja.Controls.Add(Me.tbxAdres)
        Me.gbxLokalizacja.Controls.Add(Me.Label30)
        Me.gbxLokalizacja.Controls.Add(Me.tbxLokalizacja)
        Me.gbxLokalizacja.Controls.Add(Me.Label29)
        Me.gbxLokalizacja.Location = New System.Drawing.Point(14, 20)
        Me.gbxLokalizacja.Name = "gbxLokalizacja"
        Me.gbxLokalizacja.Size = New System.Drawing.Size(433, 84)
        Me.gbxLokalizacja.TabIndex = 0
        Me.gbxLokalizacja.TabStop = False
        Me.gbxLokalizacja.Text = "Lokalizacja"
        '
        'tbxAdres
        '
        Me.tbxAdres.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxAdres.BackColor = System.Drawing.Color.White
        Me.tbxAdres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdres.ForeColor = System.Drawing.Color.Black
        Me.tbxAdres.Location = New System.Drawing.Point(89, 45)
        Me.tbxAdres.Name = "tbxAdres"
        Me.tbxAdres.Size = New System.Drawing.Size(338, 20)
        Me.tbxAdres.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label30.Location = New System.Drawing.Point(49, 48)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(34, 13)
        Me.Label30.TabIndex = 16
        Me.Label30.Text = "Adres"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxLokalizacja
        '
        Me.tbxLokalizacja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxLokalizacja.BackColor = System.Drawing.Color.White
        Me.tbxLokalizacja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxLokalizacja.ForeColor = System.Drawing.Color.Black
        Me.tbxLokalizacja.Location = New System.Drawing.Point(89, 19)
        Me.tbxLokalizacja.Name = "tbxLokalizacja"
        Me.tbxLokalizacja.Size = New System.Drawing.Size(338, 20)
        Me.tbxLokalizacja.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(23, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Lokalizacja"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tpgNabycie
        '
        Me.tpgNabycie.Controls.Add(Me.gbxGwarancja)
        Me.tpgNabycie.Controls.Add(Me.gbxSzczegolyNabycja)
        Me.tpgNabycie.Controls.Add(Me.gbxOT)
        Me.tpgNabycie.Location = New System.Drawing.Point(4, 22)
        Me.tpgNabycie.Name = "tpgNabycie"
        Me.tpgNabycie.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgNabycie.Size = New System.Drawing.Size(459, 450)
        Me.tpgNabycie.TabIndex = 1
        Me.tpgNabycie.Text = "Nabycie"
        Me.tpgNabycie.UseVisualStyleBackColor = True
        '
        'gbxGwarancja
        '
        Me.gbxGwarancja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxGwarancja.Controls.Add(Me.lblDataDoGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.mbxDataOdGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.cbxRodzajGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.Label20)
        Me.gbxGwarancja.Controls.Add(Me.Label22)
        Me.gbxGwarancja.Controls.Add(Me.cbxOkresGwarancja)
        Me.gbxGwarancja.Controls.Add(Me.Label21)
        Me.gbxGwarancja.Controls.Add(Me.Label23)
        Me.gbxGwarancja.Location = New System.Drawing.Point(7, 347)
        Me.gbxGwarancja.Name = "gbxGwarancja"
        Me.gbxGwarancja.Size = New System.Drawing.Size(446, 80)
        Me.gbxGwarancja.TabIndex = 2
        Me.gbxGwarancja.TabStop = False
        Me.gbxGwarancja.Text = "Gwarancja"
        '
        'lblDataDoGwarancja
        '
        Me.lblDataDoGwarancja.BackColor = System.Drawing.Color.White
        Me.lblDataDoGwarancja.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDataDoGwarancja.CausesValidation = False
        Me.lblDataDoGwarancja.ForeColor = System.Drawing.Color.Black
        Me.lblDataDoGwarancja.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDataDoGwarancja.Location = New System.Drawing.Point(272, 46)
        Me.lblDataDoGwarancja.Name = "lblDataDoGwarancja"
        Me.lblDataDoGwarancja.Size = New System.Drawing.Size(77, 20)
        Me.lblDataDoGwarancja.TabIndex = 4
        Me.lblDataDoGwarancja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mbxDataOdGwarancja
        '
        Me.mbxDataOdGwarancja.BackColor = System.Drawing.Color.White
        Me.mbxDataOdGwarancja.ForeColor = System.Drawing.Color.Black
        Me.mbxDataOdGwarancja.Location = New System.Drawing.Point(64, 47)
        Me.mbxDataOdGwarancja.Mask = "00/00/0000"
        Me.mbxDataOdGwarancja.Name = "mbxDataOdGwarancja"
        Me.mbxDataOdGwarancja.Size = New System.Drawing.Size(73, 20)
        Me.mbxDataOdGwarancja.TabIndex = 2
        Me.mbxDataOdGwarancja.Tag = "Początek gwarancji"
        Me.mbxDataOdGwarancja.ValidatingType = GetType(Date)
        '
        'cbxRodzajGwarancja
        '
        Me.cbxRodzajGwarancja.AutoCompleteCustomSource.AddRange(New String() {"Brak", "12 miesięcy", "24 miesięce", "36 miesięcy", "60 miesięcy", "Wieczysta"})
        Me.cbxRodzajGwarancja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRodzajGwarancja.FormattingEnabled = True
        Me.cbxRodzajGwarancja.Items.AddRange(New Object() {"Brak", "Door to door", "Gwarancja", "Gwarancja producenta", "Rękojma", "Gwarancja wieczysta"})
        Me.cbxRodzajGwarancja.Location = New System.Drawing.Point(166, 19)
        Me.cbxRodzajGwarancja.Name = "cbxRodzajGwarancja"
        Me.cbxRodzajGwarancja.Size = New System.Drawing.Size(183, 21)
        Me.cbxRodzajGwarancja.TabIndex = 1
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(120, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Rodzaj"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(3, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Początek"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbxOkresGwarancja
        '
        Me.cbxOkresGwarancja.AutoCompleteCustomSource.AddRange(New String() {"0", "12", "24", "36", "60", "9999"})
        Me.cbxOkresGwarancja.BackColor = System.Drawing.Color.White
        Me.cbxOkresGwarancja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxOkresGwarancja.ForeColor = System.Drawing.Color.Black
        Me.cbxOkresGwarancja.FormatString = "N0"
        Me.cbxOkresGwarancja.FormattingEnabled = True
        Me.cbxOkresGwarancja.Items.AddRange(New Object() {" 3", " 6", "12", "18", "24", "36", "9999"})
        Me.cbxOkresGwarancja.Location = New System.Drawing.Point(64, 20)
        Me.cbxOkresGwarancja.Name = "cbxOkresGwarancja"
        Me.cbxOkresGwarancja.Size = New System.Drawing.Size(50, 21)
        Me.cbxOkresGwarancja.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(226, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 24
        Me.Label21.Text = "Koniec"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(23, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Okres"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbxSzczegolyNabycja
        '
        Me.gbxSzczegolyNabycja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label14)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxFormaNabycja)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.mbxDataNabycia)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxParagraf)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label50)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxPozycjaKsiegowa)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label15)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label19)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.tbxNrFaktury)
        Me.gbxSzczegolyNabycja.Controls.Add(Me.Label16)
        Me.gbxSzczegolyNabycja.Location = New System.Drawing.Point(6, 23)
        Me.gbxSzczegolyNabycja.Name = "gbxSzczegolyNabycja"
        Me.gbxSzczegolyNabycja.Size = New System.Drawing.Size(447, 105)
        Me.gbxSzczegolyNabycja.TabIndex = 0
        Me.gbxSzczegolyNabycja.TabStop = False
        Me.gbxSzczegolyNabycja.Text = "Szczegóły nabycia"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(23, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Forma"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxFormaNabycja
        '
        Me.tbxFormaNabycja.BackColor = System.Drawing.Color.White
        Me.tbxFormaNabycja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxFormaNabycja.ForeColor = System.Drawing.Color.Black
        Me.tbxFormaNabycja.Location = New System.Drawing.Point(64, 18)
        Me.tbxFormaNabycja.Name = "tbxFormaNabycja"
        Me.tbxFormaNabycja.Size = New System.Drawing.Size(285, 20)
        Me.tbxFormaNabycja.TabIndex = 0
        Me.tbxFormaNabycja.Text = "ZAKUP"
        '
        'mbxDataNabycia
        '
        Me.mbxDataNabycia.BackColor = System.Drawing.Color.White
        Me.mbxDataNabycia.ForeColor = System.Drawing.Color.Black
        Me.mbxDataNabycia.Location = New System.Drawing.Point(235, 47)
        Me.mbxDataNabycia.Mask = "00/00/0000"
        Me.mbxDataNabycia.Name = "mbxDataNabycia"
        Me.mbxDataNabycia.Size = New System.Drawing.Size(74, 20)
        Me.mbxDataNabycia.TabIndex = 2
        Me.mbxDataNabycia.Tag = "Data nabycia"
        Me.mbxDataNabycia.ValidatingType = GetType(Date)
        '
        'tbxParagraf
        '
        Me.tbxParagraf.BackColor = System.Drawing.Color.White
        Me.tbxParagraf.ForeColor = System.Drawing.Color.Black
        Me.tbxParagraf.Location = New System.Drawing.Point(64, 73)
        Me.tbxParagraf.Name = "tbxParagraf"
        Me.tbxParagraf.Size = New System.Drawing.Size(50, 20)
        Me.tbxParagraf.TabIndex = 4
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(12, 76)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 33
        Me.Label50.Text = "Paragraf"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxPozycjaKsiegowa
        '
        Me.tbxPozycjaKsiegowa.BackColor = System.Drawing.Color.White
        Me.tbxPozycjaKsiegowa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPozycjaKsiegowa.ForeColor = System.Drawing.Color.Black
        Me.tbxPozycjaKsiegowa.Location = New System.Drawing.Point(235, 73)
        Me.tbxPozycjaKsiegowa.Name = "tbxPozycjaKsiegowa"
        Me.tbxPozycjaKsiegowa.Size = New System.Drawing.Size(114, 20)
        Me.tbxPozycjaKsiegowa.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(201, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 10
        Me.Label15.Text = "Data"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(139, 76)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(92, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Pozycja księgowa"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNrFaktury
        '
        Me.tbxNrFaktury.BackColor = System.Drawing.Color.White
        Me.tbxNrFaktury.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrFaktury.ForeColor = System.Drawing.Color.Black
        Me.tbxNrFaktury.Location = New System.Drawing.Point(64, 44)
        Me.tbxNrFaktury.Name = "tbxNrFaktury"
        Me.tbxNrFaktury.Size = New System.Drawing.Size(119, 20)
        Me.tbxNrFaktury.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(6, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Nr faktury"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbxOT
        '
        Me.gbxOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxOT.Controls.Add(Me.Label38)
        Me.gbxOT.Controls.Add(Me.tbxStawkaRocznaAmortyzacji)
        Me.gbxOT.Controls.Add(Me.Label39)
        Me.gbxOT.Controls.Add(Me.Label56)
        Me.gbxOT.Controls.Add(Me.Label55)
        Me.gbxOT.Controls.Add(Me.Label54)
        Me.gbxOT.Controls.Add(Me.lblWartoscSzacunkowaOT)
        Me.gbxOT.Controls.Add(Me.mbxDataOT)
        Me.gbxOT.Controls.Add(Me.tbxOpisOT)
        Me.gbxOT.Controls.Add(Me.Label49)
        Me.gbxOT.Controls.Add(Me.Label48)
        Me.gbxOT.Controls.Add(Me.tbxKosztyOT)
        Me.gbxOT.Controls.Add(Me.tbxWartoscNabyciaOT)
        Me.gbxOT.Controls.Add(Me.Label47)
        Me.gbxOT.Controls.Add(Me.Label46)
        Me.gbxOT.Controls.Add(Me.Label18)
        Me.gbxOT.Controls.Add(Me.tbxNrOT)
        Me.gbxOT.Controls.Add(Me.Label17)
        Me.gbxOT.Location = New System.Drawing.Point(7, 134)
        Me.gbxOT.Name = "gbxOT"
        Me.gbxOT.Size = New System.Drawing.Size(446, 207)
        Me.gbxOT.TabIndex = 1
        Me.gbxOT.TabStop = False
        Me.gbxOT.Text = "OT"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label38.Location = New System.Drawing.Point(175, 125)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(15, 13)
        Me.Label38.TabIndex = 50
        Me.Label38.Text = "%"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxStawkaRocznaAmortyzacji
        '
        Me.tbxStawkaRocznaAmortyzacji.BackColor = System.Drawing.Color.White
        Me.tbxStawkaRocznaAmortyzacji.ForeColor = System.Drawing.Color.Black
        Me.tbxStawkaRocznaAmortyzacji.Location = New System.Drawing.Point(122, 122)
        Me.tbxStawkaRocznaAmortyzacji.MaxLength = 6
        Me.tbxStawkaRocznaAmortyzacji.Name = "tbxStawkaRocznaAmortyzacji"
        Me.tbxStawkaRocznaAmortyzacji.Size = New System.Drawing.Size(47, 20)
        Me.tbxStawkaRocznaAmortyzacji.TabIndex = 48
        Me.tbxStawkaRocznaAmortyzacji.Text = "100,00"
        Me.tbxStawkaRocznaAmortyzacji.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(38, 125)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(83, 13)
        Me.Label39.TabIndex = 49
        Me.Label39.Text = "Stopa umożenia"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label56.Location = New System.Drawing.Point(265, 97)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 13)
        Me.Label56.TabIndex = 42
        Me.Label56.Text = "zł"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label55.Location = New System.Drawing.Point(265, 73)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(16, 13)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "zł"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(265, 47)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(16, 13)
        Me.Label54.TabIndex = 40
        Me.Label54.Text = "zł"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWartoscSzacunkowaOT
        '
        Me.lblWartoscSzacunkowaOT.BackColor = System.Drawing.Color.Azure
        Me.lblWartoscSzacunkowaOT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWartoscSzacunkowaOT.CausesValidation = False
        Me.lblWartoscSzacunkowaOT.ForeColor = System.Drawing.Color.Black
        Me.lblWartoscSzacunkowaOT.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblWartoscSzacunkowaOT.Location = New System.Drawing.Point(122, 93)
        Me.lblWartoscSzacunkowaOT.Name = "lblWartoscSzacunkowaOT"
        Me.lblWartoscSzacunkowaOT.Size = New System.Drawing.Size(137, 20)
        Me.lblWartoscSzacunkowaOT.TabIndex = 6
        Me.lblWartoscSzacunkowaOT.Text = "0,00"
        Me.lblWartoscSzacunkowaOT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mbxDataOT
        '
        Me.mbxDataOT.BackColor = System.Drawing.Color.White
        Me.mbxDataOT.ForeColor = System.Drawing.Color.Black
        Me.mbxDataOT.Location = New System.Drawing.Point(234, 15)
        Me.mbxDataOT.Mask = "00/00/0000"
        Me.mbxDataOT.Name = "mbxDataOT"
        Me.mbxDataOT.Size = New System.Drawing.Size(74, 20)
        Me.mbxDataOT.TabIndex = 2
        Me.mbxDataOT.Tag = "Data przyjęcia"
        Me.mbxDataOT.ValidatingType = GetType(Date)
        '
        'tbxOpisOT
        '
        Me.tbxOpisOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxOpisOT.BackColor = System.Drawing.Color.White
        Me.tbxOpisOT.ForeColor = System.Drawing.Color.Black
        Me.tbxOpisOT.Location = New System.Drawing.Point(40, 148)
        Me.tbxOpisOT.Multiline = True
        Me.tbxOpisOT.Name = "tbxOpisOT"
        Me.tbxOpisOT.Size = New System.Drawing.Size(400, 48)
        Me.tbxOpisOT.TabIndex = 7
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label49.Location = New System.Drawing.Point(6, 151)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(28, 13)
        Me.Label49.TabIndex = 38
        Me.Label49.Text = "Opis"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(6, 99)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(110, 13)
        Me.Label48.TabIndex = 34
        Me.Label48.Text = "Wartość szacunkowa"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxKosztyOT
        '
        Me.tbxKosztyOT.BackColor = System.Drawing.Color.White
        Me.tbxKosztyOT.ForeColor = System.Drawing.Color.Black
        Me.tbxKosztyOT.Location = New System.Drawing.Point(122, 70)
        Me.tbxKosztyOT.Name = "tbxKosztyOT"
        Me.tbxKosztyOT.Size = New System.Drawing.Size(137, 20)
        Me.tbxKosztyOT.TabIndex = 5
        Me.tbxKosztyOT.Text = "0,00"
        Me.tbxKosztyOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tbxWartoscNabyciaOT
        '
        Me.tbxWartoscNabyciaOT.BackColor = System.Drawing.Color.White
        Me.tbxWartoscNabyciaOT.ForeColor = System.Drawing.Color.Black
        Me.tbxWartoscNabyciaOT.Location = New System.Drawing.Point(122, 44)
        Me.tbxWartoscNabyciaOT.Name = "tbxWartoscNabyciaOT"
        Me.tbxWartoscNabyciaOT.Size = New System.Drawing.Size(137, 20)
        Me.tbxWartoscNabyciaOT.TabIndex = 4
        Me.tbxWartoscNabyciaOT.Text = "0,00"
        Me.tbxWartoscNabyciaOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(78, 73)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(38, 13)
        Me.Label47.TabIndex = 32
        Me.Label47.Text = "Koszty"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(29, 47)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 13)
        Me.Label46.TabIndex = 30
        Me.Label46.Text = "Wartość nabycia"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(156, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 14
        Me.Label18.Text = "Data przyjęcia"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNrOT
        '
        Me.tbxNrOT.BackColor = System.Drawing.Color.White
        Me.tbxNrOT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrOT.ForeColor = System.Drawing.Color.Black
        Me.tbxNrOT.Location = New System.Drawing.Point(30, 18)
        Me.tbxNrOT.Name = "tbxNrOT"
        Me.tbxNrOT.Size = New System.Drawing.Size(72, 20)
        Me.tbxNrOT.TabIndex = 0
        Me.tbxNrOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 13)
        Me.Label17.TabIndex = 16
        Me.Label17.Text = "Nr"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tpgKontakt
        '
        Me.tpgKontakt.Controls.Add(Me.gbxProducent)
        Me.tpgKontakt.Controls.Add(Me.gbxSprzedawca)
        Me.tpgKontakt.Location = New System.Drawing.Point(4, 22)
        Me.tpgKontakt.Name = "tpgKontakt"
        Me.tpgKontakt.Size = New System.Drawing.Size(459, 450)
        Me.tpgKontakt.TabIndex = 4
        Me.tpgKontakt.Text = "Kontakt"
        Me.tpgKontakt.ToolTipText = "Osoba odpowiedzialna"
        Me.tpgKontakt.UseVisualStyleBackColor = True
        '
        'gbxProducent
        '
        Me.gbxProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.gbxProducent.Location = New System.Drawing.Point(13, 227)
        Me.gbxProducent.Name = "gbxProducent"
        Me.gbxProducent.Size = New System.Drawing.Size(434, 209)
        Me.gbxProducent.TabIndex = 1
        Me.gbxProducent.TabStop = False
        Me.gbxProducent.Text = "Producent"
        '
        'tbxAdresProducent
        '
        Me.tbxAdresProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxAdresProducent.BackColor = System.Drawing.Color.White
        Me.tbxAdresProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdresProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxAdresProducent.Location = New System.Drawing.Point(78, 71)
        Me.tbxAdresProducent.Name = "tbxAdresProducent"
        Me.tbxAdresProducent.Size = New System.Drawing.Size(350, 20)
        Me.tbxAdresProducent.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(38, 74)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(34, 13)
        Me.Label60.TabIndex = 39
        Me.Label60.Text = "Adres"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnWstawWWWProducent
        '
        Me.btnWstawWWWProducent.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWstawWWWProducent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWstawWWWProducent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWstawWWWProducent.Location = New System.Drawing.Point(320, 175)
        Me.btnWstawWWWProducent.Name = "btnWstawWWWProducent"
        Me.btnWstawWWWProducent.Size = New System.Drawing.Size(108, 20)
        Me.btnWstawWWWProducent.TabIndex = 7
        Me.btnWstawWWWProducent.Text = "Strona www"
        Me.btnWstawWWWProducent.UseVisualStyleBackColor = True
        '
        'tbxPocztaProducent
        '
        Me.tbxPocztaProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxPocztaProducent.BackColor = System.Drawing.Color.White
        Me.tbxPocztaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPocztaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxPocztaProducent.Location = New System.Drawing.Point(170, 45)
        Me.tbxPocztaProducent.Name = "tbxPocztaProducent"
        Me.tbxPocztaProducent.Size = New System.Drawing.Size(258, 20)
        Me.tbxPocztaProducent.TabIndex = 2
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(126, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(40, 13)
        Me.Label61.TabIndex = 37
        Me.Label61.Text = "Poczta"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'mbxKodPocztowyProducent
        '
        Me.mbxKodPocztowyProducent.BackColor = System.Drawing.Color.White
        Me.mbxKodPocztowyProducent.ForeColor = System.Drawing.Color.Black
        Me.mbxKodPocztowyProducent.Location = New System.Drawing.Point(78, 45)
        Me.mbxKodPocztowyProducent.Mask = "00-999"
        Me.mbxKodPocztowyProducent.Name = "mbxKodPocztowyProducent"
        Me.mbxKodPocztowyProducent.Size = New System.Drawing.Size(43, 20)
        Me.mbxKodPocztowyProducent.TabIndex = 1
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label62.Location = New System.Drawing.Point(46, 48)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(26, 13)
        Me.Label62.TabIndex = 34
        Me.Label62.Text = "Kod"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnWstawEmailProducent
        '
        Me.btnWstawEmailProducent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWstawEmailProducent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWstawEmailProducent.Location = New System.Drawing.Point(78, 175)
        Me.btnWstawEmailProducent.Name = "btnWstawEmailProducent"
        Me.btnWstawEmailProducent.Size = New System.Drawing.Size(108, 20)
        Me.btnWstawEmailProducent.TabIndex = 6
        Me.btnWstawEmailProducent.Text = "E-mail"
        Me.btnWstawEmailProducent.UseVisualStyleBackColor = True
        '
        'tbxUwagiProducent
        '
        Me.tbxUwagiProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxUwagiProducent.BackColor = System.Drawing.Color.White
        Me.tbxUwagiProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxUwagiProducent.Location = New System.Drawing.Point(78, 149)
        Me.tbxUwagiProducent.Name = "tbxUwagiProducent"
        Me.tbxUwagiProducent.Size = New System.Drawing.Size(350, 20)
        Me.tbxUwagiProducent.TabIndex = 3
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(32, 152)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(37, 13)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "Uwagi"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxTelefonFaxProducent
        '
        Me.tbxTelefonFaxProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxTelefonFaxProducent.BackColor = System.Drawing.Color.White
        Me.tbxTelefonFaxProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxTelefonFaxProducent.Location = New System.Drawing.Point(78, 123)
        Me.tbxTelefonFaxProducent.Name = "tbxTelefonFaxProducent"
        Me.tbxTelefonFaxProducent.Size = New System.Drawing.Size(350, 20)
        Me.tbxTelefonFaxProducent.TabIndex = 5
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label43.Location = New System.Drawing.Point(7, 126)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(65, 13)
        Me.Label43.TabIndex = 20
        Me.Label43.Text = "Telefon/Fax"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxOsobaProducent
        '
        Me.tbxOsobaProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxOsobaProducent.BackColor = System.Drawing.Color.White
        Me.tbxOsobaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOsobaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxOsobaProducent.Location = New System.Drawing.Point(78, 97)
        Me.tbxOsobaProducent.Name = "tbxOsobaProducent"
        Me.tbxOsobaProducent.Size = New System.Drawing.Size(350, 20)
        Me.tbxOsobaProducent.TabIndex = 4
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label44.Location = New System.Drawing.Point(34, 100)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 13)
        Me.Label44.TabIndex = 18
        Me.Label44.Text = "Osoba"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNazwaProducent
        '
        Me.tbxNazwaProducent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxNazwaProducent.BackColor = System.Drawing.Color.White
        Me.tbxNazwaProducent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwaProducent.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwaProducent.Location = New System.Drawing.Point(78, 19)
        Me.tbxNazwaProducent.Name = "tbxNazwaProducent"
        Me.tbxNazwaProducent.Size = New System.Drawing.Size(350, 20)
        Me.tbxNazwaProducent.TabIndex = 0
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(32, 22)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 13)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "Nazwa"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'gbxSprzedawca
        '
        Me.gbxSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.gbxSprzedawca.Location = New System.Drawing.Point(13, 12)
        Me.gbxSprzedawca.Name = "gbxSprzedawca"
        Me.gbxSprzedawca.Size = New System.Drawing.Size(434, 209)
        Me.gbxSprzedawca.TabIndex = 0
        Me.gbxSprzedawca.TabStop = False
        Me.gbxSprzedawca.Text = "Sprzedawca"
        '
        'tbxUwagiSprzedawca
        '
        Me.tbxUwagiSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxUwagiSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxUwagiSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxUwagiSprzedawca.Location = New System.Drawing.Point(78, 148)
        Me.tbxUwagiSprzedawca.Name = "tbxUwagiSprzedawca"
        Me.tbxUwagiSprzedawca.Size = New System.Drawing.Size(350, 20)
        Me.tbxUwagiSprzedawca.TabIndex = 34
        '
        'lblUwagi
        '
        Me.lblUwagi.AutoSize = True
        Me.lblUwagi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblUwagi.Location = New System.Drawing.Point(32, 151)
        Me.lblUwagi.Name = "lblUwagi"
        Me.lblUwagi.Size = New System.Drawing.Size(37, 13)
        Me.lblUwagi.TabIndex = 35
        Me.lblUwagi.Text = "Uwagi"
        Me.lblUwagi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxAdresSprzedawca
        '
        Me.tbxAdresSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxAdresSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxAdresSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdresSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxAdresSprzedawca.Location = New System.Drawing.Point(78, 71)
        Me.tbxAdresSprzedawca.Name = "tbxAdresSprzedawca"
        Me.tbxAdresSprzedawca.Size = New System.Drawing.Size(350, 20)
        Me.tbxAdresSprzedawca.TabIndex = 3
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label37.Location = New System.Drawing.Point(38, 74)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(34, 13)
        Me.Label37.TabIndex = 33
        Me.Label37.Text = "Adres"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxPocztaSprzedawca
        '
        Me.tbxPocztaSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxPocztaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxPocztaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPocztaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxPocztaSprzedawca.Location = New System.Drawing.Point(170, 45)
        Me.tbxPocztaSprzedawca.Name = "tbxPocztaSprzedawca"
        Me.tbxPocztaSprzedawca.Size = New System.Drawing.Size(258, 20)
        Me.tbxPocztaSprzedawca.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label59.Location = New System.Drawing.Point(126, 48)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(40, 13)
        Me.Label59.TabIndex = 31
        Me.Label59.Text = "Poczta"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'mbxKodPocztowySprzedawca
        '
        Me.mbxKodPocztowySprzedawca.BackColor = System.Drawing.Color.White
        Me.mbxKodPocztowySprzedawca.ForeColor = System.Drawing.Color.Black
        Me.mbxKodPocztowySprzedawca.Location = New System.Drawing.Point(78, 45)
        Me.mbxKodPocztowySprzedawca.Mask = "00-999"
        Me.mbxKodPocztowySprzedawca.Name = "mbxKodPocztowySprzedawca"
        Me.mbxKodPocztowySprzedawca.Size = New System.Drawing.Size(43, 20)
        Me.mbxKodPocztowySprzedawca.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(46, 48)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(26, 13)
        Me.Label58.TabIndex = 28
        Me.Label58.Text = "Kod"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnWstawEmailSprzedawca
        '
        Me.btnWstawEmailSprzedawca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWstawEmailSprzedawca.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWstawEmailSprzedawca.Location = New System.Drawing.Point(78, 174)
        Me.btnWstawEmailSprzedawca.Name = "btnWstawEmailSprzedawca"
        Me.btnWstawEmailSprzedawca.Size = New System.Drawing.Size(108, 20)
        Me.btnWstawEmailSprzedawca.TabIndex = 6
        Me.btnWstawEmailSprzedawca.Text = "E-mail"
        Me.btnWstawEmailSprzedawca.UseVisualStyleBackColor = True
        '
        'btnWstawWWWSprzedawca
        '
        Me.btnWstawWWWSprzedawca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWstawWWWSprzedawca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnWstawWWWSprzedawca.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnWstawWWWSprzedawca.Location = New System.Drawing.Point(320, 174)
        Me.btnWstawWWWSprzedawca.Name = "btnWstawWWWSprzedawca"
        Me.btnWstawWWWSprzedawca.Size = New System.Drawing.Size(108, 20)
        Me.btnWstawWWWSprzedawca.TabIndex = 7
        Me.btnWstawWWWSprzedawca.Text = "Strona www"
        Me.btnWstawWWWSprzedawca.UseVisualStyleBackColor = True
        '
        'tbxTelefonFaxSprzedawca
        '
        Me.tbxTelefonFaxSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxTelefonFaxSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxTelefonFaxSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxTelefonFaxSprzedawca.Location = New System.Drawing.Point(78, 123)
        Me.tbxTelefonFaxSprzedawca.Name = "tbxTelefonFaxSprzedawca"
        Me.tbxTelefonFaxSprzedawca.Size = New System.Drawing.Size(350, 20)
        Me.tbxTelefonFaxSprzedawca.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label36.Location = New System.Drawing.Point(7, 126)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(65, 13)
        Me.Label36.TabIndex = 20
        Me.Label36.Text = "Telefon/Fax"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxOsobaSprzedawca
        '
        Me.tbxOsobaSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxOsobaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxOsobaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxOsobaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxOsobaSprzedawca.Location = New System.Drawing.Point(78, 97)
        Me.tbxOsobaSprzedawca.Name = "tbxOsobaSprzedawca"
        Me.tbxOsobaSprzedawca.Size = New System.Drawing.Size(350, 20)
        Me.tbxOsobaSprzedawca.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(34, 100)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(38, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "Osoba"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxNazwaSprzedawca
        '
        Me.tbxNazwaSprzedawca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxNazwaSprzedawca.BackColor = System.Drawing.Color.White
        Me.tbxNazwaSprzedawca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwaSprzedawca.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwaSprzedawca.Location = New System.Drawing.Point(78, 19)
        Me.tbxNazwaSprzedawca.Name = "tbxNazwaSprzedawca"
        Me.tbxNazwaSprzedawca.Size = New System.Drawing.Size(350, 20)
        Me.tbxNazwaSprzedawca.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(32, 22)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(40, 13)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "Nazwa"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tpgHistoria
        '
        Me.tpgHistoria.Controls.Add(Me.dgvKsiegaInwentarzowaHistoria)
        Me.tpgHistoria.Location = New System.Drawing.Point(4, 22)
        Me.tpgHistoria.Name = "tpgHistoria"
        Me.tpgHistoria.Size = New System.Drawing.Size(459, 450)
        Me.tpgHistoria.TabIndex = 6
        Me.tpgHistoria.Text = "Historia"
        Me.tpgHistoria.UseVisualStyleBackColor = True
        '
        'dgvKsiegaInwentarzowaHistoria
        '
        Me.dgvKsiegaInwentarzowaHistoria.AllowUserToAddRows = False
        Me.dgvKsiegaInwentarzowaHistoria.AllowUserToDeleteRows = False
        Me.dgvKsiegaInwentarzowaHistoria.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvKsiegaInwentarzowaHistoria.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DatadgvKsiegaInwentarzowaHistoria, Me.OpisgvKsiegaInwentarzowaHistoria, Me.BylodgvKsiegaInwentarzowaHistoria, Me.NowyWpisdgvKsiegaInwentarzowaHistoria, Me.KtogvKsiegaInwentarzowaHistoria, Me.IDgvKsiegaInwentarzowaHistoria})
        Me.dgvKsiegaInwentarzowaHistoria.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvKsiegaInwentarzowaHistoria.Location = New System.Drawing.Point(0, 0)
        Me.dgvKsiegaInwentarzowaHistoria.Name = "dgvKsiegaInwentarzowaHistoria"
        Me.dgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.dgvKsiegaInwentarzowaHistoria.RowHeadersWidth = 21
        Me.dgvKsiegaInwentarzowaHistoria.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvKsiegaInwentarzowaHistoria.Size = New System.Drawing.Size(459, 450)
        Me.dgvKsiegaInwentarzowaHistoria.TabIndex = 0
        '
        'DatadgvKsiegaInwentarzowaHistoria
        '
        Me.DatadgvKsiegaInwentarzowaHistoria.DataPropertyName = "Data"
        Me.DatadgvKsiegaInwentarzowaHistoria.HeaderText = "Data"
        Me.DatadgvKsiegaInwentarzowaHistoria.Name = "DatadgvKsiegaInwentarzowaHistoria"
        Me.DatadgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.DatadgvKsiegaInwentarzowaHistoria.Width = 70
        '
        'OpisgvKsiegaInwentarzowaHistoria
        '
        Me.OpisgvKsiegaInwentarzowaHistoria.DataPropertyName = "Opis"
        Me.OpisgvKsiegaInwentarzowaHistoria.HeaderText = "Opis zmiany"
        Me.OpisgvKsiegaInwentarzowaHistoria.Name = "OpisgvKsiegaInwentarzowaHistoria"
        Me.OpisgvKsiegaInwentarzowaHistoria.ReadOnly = True
        '
        'BylodgvKsiegaInwentarzowaHistoria
        '
        Me.BylodgvKsiegaInwentarzowaHistoria.DataPropertyName = "Bylo"
        Me.BylodgvKsiegaInwentarzowaHistoria.HeaderText = "Było"
        Me.BylodgvKsiegaInwentarzowaHistoria.Name = "BylodgvKsiegaInwentarzowaHistoria"
        Me.BylodgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.BylodgvKsiegaInwentarzowaHistoria.Width = 110
        '
        'NowyWpisdgvKsiegaInwentarzowaHistoria
        '
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.DataPropertyName = "NowyWpis"
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.HeaderText = "Jest"
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.Name = "NowyWpisdgvKsiegaInwentarzowaHistoria"
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.NowyWpisdgvKsiegaInwentarzowaHistoria.Width = 110
        '
        'KtogvKsiegaInwentarzowaHistoria
        '
        Me.KtogvKsiegaInwentarzowaHistoria.DataPropertyName = "Kto"
        Me.KtogvKsiegaInwentarzowaHistoria.HeaderText = "Kto"
        Me.KtogvKsiegaInwentarzowaHistoria.Name = "KtogvKsiegaInwentarzowaHistoria"
        Me.KtogvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.KtogvKsiegaInwentarzowaHistoria.Width = 120
        '
        'IDgvKsiegaInwentarzowaHistoria
        '
        Me.IDgvKsiegaInwentarzowaHistoria.HeaderText = "ID"
        Me.IDgvKsiegaInwentarzowaHistoria.Name = "IDgvKsiegaInwentarzowaHistoria"
        Me.IDgvKsiegaInwentarzowaHistoria.ReadOnly = True
        Me.IDgvKsiegaInwentarzowaHistoria.Visible = False
        '
        'tpgZbycie
        '
        Me.tpgZbycie.Controls.Add(Me.gbxLikwidacja)
        Me.tpgZbycie.Location = New System.Drawing.Point(4, 22)
        Me.tpgZbycie.Name = "tpgZbycie"
        Me.tpgZbycie.Size = New System.Drawing.Size(459, 450)
        Me.tpgZbycie.TabIndex = 2
        Me.tpgZbycie.Text = "Zbycie"
        Me.tpgZbycie.UseVisualStyleBackColor = True
        '
        'gbxLikwidacja
        '
        Me.gbxLikwidacja.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbxLikwidacja.Controls.Add(Me.tbxOpisLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label28)
        Me.gbxLikwidacja.Controls.Add(Me.mbxDataLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.tbxNrLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.tbxPowodLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label27)
        Me.gbxLikwidacja.Controls.Add(Me.Label26)
        Me.gbxLikwidacja.Controls.Add(Me.Label25)
        Me.gbxLikwidacja.Controls.Add(Me.tbxDowodLikwidacji)
        Me.gbxLikwidacja.Controls.Add(Me.Label24)
        Me.gbxLikwidacja.Location = New System.Drawing.Point(13, 21)
        Me.gbxLikwidacja.Name = "gbxLikwidacja"
        Me.gbxLikwidacja.Size = New System.Drawing.Size(434, 346)
        Me.gbxLikwidacja.TabIndex = 0
        Me.gbxLikwidacja.TabStop = False
        Me.gbxLikwidacja.Text = "Likwidacja"
        '
        'tbxOpisLikwidacji
        '
        Me.tbxOpisLikwidacji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxOpisLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxOpisLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxOpisLikwidacji.Location = New System.Drawing.Point(56, 129)
        Me.tbxOpisLikwidacji.Multiline = True
        Me.tbxOpisLikwidacji.Name = "tbxOpisLikwidacji"
        Me.tbxOpisLikwidacji.Size = New System.Drawing.Size(372, 200)
        Me.tbxOpisLikwidacji.TabIndex = 24
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(20, 132)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "Opis"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'mbxDataLikwidacji
        '
        Me.mbxDataLikwidacji.BackColor = System.Drawing.Color.White
        Me.mbxDataLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.mbxDataLikwidacji.Location = New System.Drawing.Point(56, 50)
        Me.mbxDataLikwidacji.Mask = "00/00/0000"
        Me.mbxDataLikwidacji.Name = "mbxDataLikwidacji"
        Me.mbxDataLikwidacji.Size = New System.Drawing.Size(74, 20)
        Me.mbxDataLikwidacji.TabIndex = 1
        Me.mbxDataLikwidacji.Tag = "Data likwidacji"
        Me.mbxDataLikwidacji.ValidatingType = GetType(Date)
        '
        'tbxNrLikwidacji
        '
        Me.tbxNrLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxNrLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxNrLikwidacji.Location = New System.Drawing.Point(56, 103)
        Me.tbxNrLikwidacji.Name = "tbxNrLikwidacji"
        Me.tbxNrLikwidacji.Size = New System.Drawing.Size(117, 20)
        Me.tbxNrLikwidacji.TabIndex = 4
        '
        'tbxPowodLikwidacji
        '
        Me.tbxPowodLikwidacji.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxPowodLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxPowodLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPowodLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxPowodLikwidacji.Location = New System.Drawing.Point(56, 25)
        Me.tbxPowodLikwidacji.Name = "tbxPowodLikwidacji"
        Me.tbxPowodLikwidacji.Size = New System.Drawing.Size(372, 20)
        Me.tbxPowodLikwidacji.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(32, 106)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 13)
        Me.Label27.TabIndex = 21
        Me.Label27.Text = "Nr"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(10, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(40, 13)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Powód"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(20, 53)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(30, 13)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "Data"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tbxDowodLikwidacji
        '
        Me.tbxDowodLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxDowodLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxDowodLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxDowodLikwidacji.Location = New System.Drawing.Point(56, 77)
        Me.tbxDowodLikwidacji.Name = "tbxDowodLikwidacji"
        Me.tbxDowodLikwidacji.Size = New System.Drawing.Size(117, 20)
        Me.tbxDowodLikwidacji.TabIndex = 3
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(6, 80)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "Dowód "
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmMikroKsiegaInwentarzowa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 528)
        Me.Controls.Add(Me.tbcKsiegaInwentarzowa)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnWybierz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMikroKsiegaInwentarzowa"
        Me.Text = "Mikro Księga Inwentarzowa"
        CType(Me.dgvMikroKsiegaInwentarzowa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcKsiegaInwentarzowa.ResumeLayout(False)
        Me.tpgSpis.ResumeLayout(False)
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
        Me.tpgHistoria.ResumeLayout(False)
        CType(Me.dgvKsiegaInwentarzowaHistoria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpgZbycie.ResumeLayout(False)
        Me.gbxLikwidacja.ResumeLayout(False)
        Me.gbxLikwidacja.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgvMikroKsiegaInwentarzowa As System.Windows.Forms.DataGridView
    Friend WithEvents btnWybierz As Button
    Friend WithEvents btnAnuluj As Button
    Friend WithEvents tbcKsiegaInwentarzowa As TabControl
    Friend WithEvents tpgOpis As TabPage
    Friend WithEvents chbUbezpieczony As CheckBox
    Friend WithEvents lblKSTOpis As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents lblWartosc As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents tbxCenaJednostkowa As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents tbxPozycja As TextBox
    Friend WithEvents tbxNrKSTiNT As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents butPlikFoto As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents tbxNrProduktu As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents tbxNrSeryjny As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cbxStatus As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents tbxJm As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tbxIlosc As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents tbxNazwa As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents cbxRodzajPrzedmiotu As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents chbIT As CheckBox
    Friend WithEvents chbSrodekTrwaly As CheckBox
    Friend WithEvents tpgLokalizacja As TabPage
    Friend WithEvents gbxPrzypisanyDo As GroupBox
    Friend WithEvents tbxStanowisko As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents tbxNazwiskoImie As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents tbxJednostkaOrganizacyjna As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents gbxLokalizacja As GroupBox
    Friend WithEvents tbxAdres As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents tbxLokalizacja As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents tpgNabycie As TabPage
    Friend WithEvents gbxGwarancja As GroupBox
    Friend WithEvents lblDataDoGwarancja As Label
    Friend WithEvents mbxDataOdGwarancja As MaskedTextBox
    Friend WithEvents cbxRodzajGwarancja As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents cbxOkresGwarancja As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents gbxSzczegolyNabycja As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents tbxFormaNabycja As TextBox
    Friend WithEvents mbxDataNabycia As MaskedTextBox
    Friend WithEvents tbxParagraf As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents tbxPozycjaKsiegowa As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents tbxNrFaktury As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents gbxOT As GroupBox
    Friend WithEvents Label38 As Label
    Friend WithEvents tbxStawkaRocznaAmortyzacji As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents lblWartoscSzacunkowaOT As Label
End Class
