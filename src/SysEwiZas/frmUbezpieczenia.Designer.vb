Partial Class frmUbezpieczenia
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUbezpieczenia))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvUbezpieczenia = New System.Windows.Forms.DataGridView
        Me.NrKSTiNTgvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PozycjagvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ITdgvUbzpieczenia = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.RodzajPrzedmiotudgvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NazwadgvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataNabycjadgvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataLikwidacjidgvUbzpieczenia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.tbcUbezpieczenia = New System.Windows.Forms.TabControl
        Me.tpgOpis = New System.Windows.Forms.TabPage
        Me.gbxUbezpieczenia = New System.Windows.Forms.GroupBox
        Me.tbxWarunki = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.tbxZakres = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.tbxDokument = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbxWysokoscSkladki = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbxSumaUbezpieczenia = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.mbxDataDo = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataDo = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.mbxDataOd = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataOd = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblKSTOpis = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.tbxPozycja = New System.Windows.Forms.TextBox
        Me.tbxNrKSTiNT = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbxNazwa = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cbxRodzajPrzedmiotu = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.chbIT = New System.Windows.Forms.CheckBox
        Me.tpgUbezpieczyciel = New System.Windows.Forms.TabPage
        Me.tbxNotes = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.tbxKontakt = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.tbxUbezpieczyciel = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.tpgNabycie = New System.Windows.Forms.TabPage
        Me.gbxGwarancja = New System.Windows.Forms.GroupBox
        Me.lblDataDoGwarancja = New System.Windows.Forms.Label
        Me.mbxDataOdGwarancja = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataOdGwarancja = New System.Windows.Forms.Button
        Me.cbxRodzajGwarancja = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.cbxOkresGwarancja = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.gbxSzczegolyNabycja = New System.Windows.Forms.GroupBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tbxFormaNabycja = New System.Windows.Forms.TextBox
        Me.mbxDataNabycia = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataNabycia = New System.Windows.Forms.Button
        Me.tbxParagraf = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.tbxPozycjaKsiegowa = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.tbxNrFaktury = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.gbxOT = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.lblWartoscSzacunkowaOT = New System.Windows.Forms.Label
        Me.btnKreatorNumeruOT = New System.Windows.Forms.Button
        Me.mbxDataOT = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataOT = New System.Windows.Forms.Button
        Me.tbxOpisOT = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.btnDrukujOT = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.tbxKosztyOT = New System.Windows.Forms.TextBox
        Me.tbxWartoscNabyciaOT = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.tbxNrOT = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.tpgZbycie = New System.Windows.Forms.TabPage
        Me.gbxLikwidacja = New System.Windows.Forms.GroupBox
        Me.btnDrukujLikwidacja = New System.Windows.Forms.Button
        Me.tbxOpisLikwidacji = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.mbxDataLikwidacji = New System.Windows.Forms.MaskedTextBox
        Me.btnWstawDataLikwidacji = New System.Windows.Forms.Button
        Me.tbxNrLikwidacji = New System.Windows.Forms.TextBox
        Me.tbxPowodLikwidacji = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.tbxDowodLikwidacji = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.tpgLokalizacja = New System.Windows.Forms.TabPage
        Me.gbxPrzypisanyDo = New System.Windows.Forms.GroupBox
        Me.tbxStanowisko = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.tbxNazwiskoImie = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.tbxJednostkaOrganizacyjna = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.gbxLokalizacja = New System.Windows.Forms.GroupBox
        Me.tbxAdres = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.tbxLokalizacja = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.tlsSzukaj = New System.Windows.Forms.ToolStrip
        Me.tsbSzukaj = New System.Windows.Forms.ToolStripButton
        Me.tsbFiltruj = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDrukujSpis = New System.Windows.Forms.ToolStripButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.cbxZbytePokaz = New System.Windows.Forms.CheckBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.MaskedTextBox2 = New System.Windows.Forms.MaskedTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.tlsSlowniki = New System.Windows.Forms.ToolStrip
        Me.tsbSlRodzajPrzedmiotu = New System.Windows.Forms.ToolStripButton
        Me.tsbSlowniki = New System.Windows.Forms.ToolStripSplitButton
        Me.tsmiLokalizacje = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdresy = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiJednostkaOrganizacyjna = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOsoby = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStanowiska = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmiFormaNabycja = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPowodLikwidacji = New System.Windows.Forms.ToolStripMenuItem
        Me.cbxPokaz = New System.Windows.Forms.GroupBox
        Me.cbxZasobyITPokaz = New System.Windows.Forms.CheckBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.sspLewyPanelLewyDol = New System.Windows.Forms.StatusStrip
        Me.tssAktywnyFiltr = New System.Windows.Forms.ToolStripStatusLabel
        Me.ButtonsFiveHorizontalUB = New SysEwiZas.ButtonsFiveHorizontal
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.dgvUbezpieczenia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcUbezpieczenia.SuspendLayout()
        Me.tpgOpis.SuspendLayout()
        Me.gbxUbezpieczenia.SuspendLayout()
        Me.tpgUbezpieczyciel.SuspendLayout()
        Me.tpgNabycie.SuspendLayout()
        Me.gbxGwarancja.SuspendLayout()
        Me.gbxSzczegolyNabycja.SuspendLayout()
        Me.gbxOT.SuspendLayout()
        Me.tpgZbycie.SuspendLayout()
        Me.gbxLikwidacja.SuspendLayout()
        Me.tpgLokalizacja.SuspendLayout()
        Me.gbxPrzypisanyDo.SuspendLayout()
        Me.gbxLokalizacja.SuspendLayout()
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
        'dgvUbezpieczenia
        '
        Me.dgvUbezpieczenia.AllowUserToAddRows = False
        Me.dgvUbezpieczenia.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.dgvUbezpieczenia.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.dgvUbezpieczenia, "dgvUbezpieczenia")
        Me.dgvUbezpieczenia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUbezpieczenia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NrKSTiNTgvUbzpieczenia, Me.PozycjagvUbzpieczenia, Me.ITdgvUbzpieczenia, Me.RodzajPrzedmiotudgvUbzpieczenia, Me.NazwadgvUbzpieczenia, Me.DataNabycjadgvUbzpieczenia, Me.DataLikwidacjidgvUbzpieczenia})
        Me.dgvUbezpieczenia.MultiSelect = False
        Me.dgvUbezpieczenia.Name = "dgvUbezpieczenia"
        Me.dgvUbezpieczenia.ReadOnly = True
        Me.dgvUbezpieczenia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'NrKSTiNTgvUbzpieczenia
        '
        Me.NrKSTiNTgvUbzpieczenia.DataPropertyName = "NrKSTiNT"
        resources.ApplyResources(Me.NrKSTiNTgvUbzpieczenia, "NrKSTiNTgvUbzpieczenia")
        Me.NrKSTiNTgvUbzpieczenia.Name = "NrKSTiNTgvUbzpieczenia"
        Me.NrKSTiNTgvUbzpieczenia.ReadOnly = True
        '
        'PozycjagvUbzpieczenia
        '
        Me.PozycjagvUbzpieczenia.DataPropertyName = "Pozycja"
        resources.ApplyResources(Me.PozycjagvUbzpieczenia, "PozycjagvUbzpieczenia")
        Me.PozycjagvUbzpieczenia.Name = "PozycjagvUbzpieczenia"
        Me.PozycjagvUbzpieczenia.ReadOnly = True
        '
        'ITdgvUbzpieczenia
        '
        Me.ITdgvUbzpieczenia.DataPropertyName = "IT"
        resources.ApplyResources(Me.ITdgvUbzpieczenia, "ITdgvUbzpieczenia")
        Me.ITdgvUbzpieczenia.Name = "ITdgvUbzpieczenia"
        Me.ITdgvUbzpieczenia.ReadOnly = True
        Me.ITdgvUbzpieczenia.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'RodzajPrzedmiotudgvUbzpieczenia
        '
        Me.RodzajPrzedmiotudgvUbzpieczenia.DataPropertyName = "RodzajPrzedmiotu"
        resources.ApplyResources(Me.RodzajPrzedmiotudgvUbzpieczenia, "RodzajPrzedmiotudgvUbzpieczenia")
        Me.RodzajPrzedmiotudgvUbzpieczenia.Name = "RodzajPrzedmiotudgvUbzpieczenia"
        Me.RodzajPrzedmiotudgvUbzpieczenia.ReadOnly = True
        '
        'NazwadgvUbzpieczenia
        '
        Me.NazwadgvUbzpieczenia.DataPropertyName = "Nazwa"
        resources.ApplyResources(Me.NazwadgvUbzpieczenia, "NazwadgvUbzpieczenia")
        Me.NazwadgvUbzpieczenia.Name = "NazwadgvUbzpieczenia"
        Me.NazwadgvUbzpieczenia.ReadOnly = True
        '
        'DataNabycjadgvUbzpieczenia
        '
        Me.DataNabycjadgvUbzpieczenia.DataPropertyName = "DataNabycja"
        resources.ApplyResources(Me.DataNabycjadgvUbzpieczenia, "DataNabycjadgvUbzpieczenia")
        Me.DataNabycjadgvUbzpieczenia.Name = "DataNabycjadgvUbzpieczenia"
        Me.DataNabycjadgvUbzpieczenia.ReadOnly = True
        '
        'DataLikwidacjidgvUbzpieczenia
        '
        Me.DataLikwidacjidgvUbzpieczenia.DataPropertyName = "DataLikwidacji"
        resources.ApplyResources(Me.DataLikwidacjidgvUbzpieczenia, "DataLikwidacjidgvUbzpieczenia")
        Me.DataLikwidacjidgvUbzpieczenia.Name = "DataLikwidacjidgvUbzpieczenia"
        Me.DataLikwidacjidgvUbzpieczenia.ReadOnly = True
        '
        'tbcUbezpieczenia
        '
        resources.ApplyResources(Me.tbcUbezpieczenia, "tbcUbezpieczenia")
        Me.tbcUbezpieczenia.Controls.Add(Me.tpgOpis)
        Me.tbcUbezpieczenia.Controls.Add(Me.tpgUbezpieczyciel)
        Me.tbcUbezpieczenia.Controls.Add(Me.tpgNabycie)
        Me.tbcUbezpieczenia.Controls.Add(Me.tpgZbycie)
        Me.tbcUbezpieczenia.Controls.Add(Me.tpgLokalizacja)
        Me.tbcUbezpieczenia.Name = "tbcUbezpieczenia"
        Me.tbcUbezpieczenia.SelectedIndex = 0
        '
        'tpgOpis
        '
        Me.tpgOpis.Controls.Add(Me.gbxUbezpieczenia)
        Me.tpgOpis.Controls.Add(Me.lblKSTOpis)
        Me.tpgOpis.Controls.Add(Me.Label57)
        Me.tpgOpis.Controls.Add(Me.tbxPozycja)
        Me.tpgOpis.Controls.Add(Me.tbxNrKSTiNT)
        Me.tpgOpis.Controls.Add(Me.Label9)
        Me.tpgOpis.Controls.Add(Me.tbxNazwa)
        Me.tpgOpis.Controls.Add(Me.Label5)
        Me.tpgOpis.Controls.Add(Me.cbxRodzajPrzedmiotu)
        Me.tpgOpis.Controls.Add(Me.Label2)
        Me.tpgOpis.Controls.Add(Me.Label1)
        Me.tpgOpis.Controls.Add(Me.chbIT)
        resources.ApplyResources(Me.tpgOpis, "tpgOpis")
        Me.tpgOpis.Name = "tpgOpis"
        Me.tpgOpis.UseVisualStyleBackColor = True
        '
        'gbxUbezpieczenia
        '
        Me.gbxUbezpieczenia.Controls.Add(Me.tbxWarunki)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label35)
        Me.gbxUbezpieczenia.Controls.Add(Me.tbxZakres)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label13)
        Me.gbxUbezpieczenia.Controls.Add(Me.tbxDokument)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label34)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label11)
        Me.gbxUbezpieczenia.Controls.Add(Me.tbxWysokoscSkladki)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label12)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label8)
        Me.gbxUbezpieczenia.Controls.Add(Me.tbxSumaUbezpieczenia)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label10)
        Me.gbxUbezpieczenia.Controls.Add(Me.mbxDataDo)
        Me.gbxUbezpieczenia.Controls.Add(Me.btnWstawDataDo)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label7)
        Me.gbxUbezpieczenia.Controls.Add(Me.mbxDataOd)
        Me.gbxUbezpieczenia.Controls.Add(Me.btnWstawDataOd)
        Me.gbxUbezpieczenia.Controls.Add(Me.Label6)
        resources.ApplyResources(Me.gbxUbezpieczenia, "gbxUbezpieczenia")
        Me.gbxUbezpieczenia.Name = "gbxUbezpieczenia"
        Me.gbxUbezpieczenia.TabStop = False
        '
        'tbxWarunki
        '
        resources.ApplyResources(Me.tbxWarunki, "tbxWarunki")
        Me.tbxWarunki.BackColor = System.Drawing.Color.White
        Me.tbxWarunki.ForeColor = System.Drawing.Color.Black
        Me.tbxWarunki.Name = "tbxWarunki"
        Me.tbxWarunki.ReadOnly = True
        '
        'Label35
        '
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.Name = "Label35"
        '
        'tbxZakres
        '
        resources.ApplyResources(Me.tbxZakres, "tbxZakres")
        Me.tbxZakres.BackColor = System.Drawing.Color.White
        Me.tbxZakres.ForeColor = System.Drawing.Color.Black
        Me.tbxZakres.Name = "tbxZakres"
        Me.tbxZakres.ReadOnly = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'tbxDokument
        '
        Me.tbxDokument.BackColor = System.Drawing.Color.White
        Me.tbxDokument.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxDokument.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxDokument, "tbxDokument")
        Me.tbxDokument.Name = "tbxDokument"
        Me.tbxDokument.ReadOnly = True
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        Me.ToolTip1.SetToolTip(Me.Label34, resources.GetString("Label34.ToolTip"))
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'tbxWysokoscSkladki
        '
        Me.tbxWysokoscSkladki.BackColor = System.Drawing.Color.White
        Me.tbxWysokoscSkladki.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxWysokoscSkladki, "tbxWysokoscSkladki")
        Me.tbxWysokoscSkladki.Name = "tbxWysokoscSkladki"
        Me.tbxWysokoscSkladki.ReadOnly = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'tbxSumaUbezpieczenia
        '
        Me.tbxSumaUbezpieczenia.BackColor = System.Drawing.Color.White
        Me.tbxSumaUbezpieczenia.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxSumaUbezpieczenia, "tbxSumaUbezpieczenia")
        Me.tbxSumaUbezpieczenia.Name = "tbxSumaUbezpieczenia"
        Me.tbxSumaUbezpieczenia.ReadOnly = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'mbxDataDo
        '
        Me.mbxDataDo.BackColor = System.Drawing.Color.White
        Me.mbxDataDo.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataDo, "mbxDataDo")
        Me.mbxDataDo.Name = "mbxDataDo"
        Me.mbxDataDo.Tag = "Data do"
        Me.mbxDataDo.ValidatingType = GetType(Date)
        '
        'btnWstawDataDo
        '
        resources.ApplyResources(Me.btnWstawDataDo, "btnWstawDataDo")
        Me.btnWstawDataDo.Name = "btnWstawDataDo"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataDo, resources.GetString("btnWstawDataDo.ToolTip"))
        Me.btnWstawDataDo.UseVisualStyleBackColor = True
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'mbxDataOd
        '
        Me.mbxDataOd.BackColor = System.Drawing.Color.White
        Me.mbxDataOd.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.mbxDataOd, "mbxDataOd")
        Me.mbxDataOd.Name = "mbxDataOd"
        Me.mbxDataOd.Tag = "Data od"
        Me.mbxDataOd.ValidatingType = GetType(Date)
        '
        'btnWstawDataOd
        '
        resources.ApplyResources(Me.btnWstawDataOd, "btnWstawDataOd")
        Me.btnWstawDataOd.Name = "btnWstawDataOd"
        Me.ToolTip1.SetToolTip(Me.btnWstawDataOd, resources.GetString("btnWstawDataOd.ToolTip"))
        Me.btnWstawDataOd.UseVisualStyleBackColor = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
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
        'tbxPozycja
        '
        Me.tbxPozycja.BackColor = System.Drawing.Color.Azure
        resources.ApplyResources(Me.tbxPozycja, "tbxPozycja")
        Me.tbxPozycja.ForeColor = System.Drawing.Color.Black
        Me.tbxPozycja.Name = "tbxPozycja"
        Me.tbxPozycja.ReadOnly = True
        '
        'tbxNrKSTiNT
        '
        Me.tbxNrKSTiNT.BackColor = System.Drawing.Color.Azure
        Me.tbxNrKSTiNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.tbxNrKSTiNT, "tbxNrKSTiNT")
        Me.tbxNrKSTiNT.ForeColor = System.Drawing.Color.Black
        Me.tbxNrKSTiNT.Name = "tbxNrKSTiNT"
        Me.tbxNrKSTiNT.ReadOnly = True
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'tbxNazwa
        '
        resources.ApplyResources(Me.tbxNazwa, "tbxNazwa")
        Me.tbxNazwa.BackColor = System.Drawing.Color.Azure
        Me.tbxNazwa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwa.ForeColor = System.Drawing.Color.Black
        Me.tbxNazwa.Name = "tbxNazwa"
        Me.tbxNazwa.ReadOnly = True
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
        Me.cbxRodzajPrzedmiotu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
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
        Me.chbIT.AutoCheck = False
        resources.ApplyResources(Me.chbIT, "chbIT")
        Me.chbIT.BackColor = System.Drawing.Color.Transparent
        Me.chbIT.ForeColor = System.Drawing.Color.Black
        Me.chbIT.Name = "chbIT"
        Me.ToolTip1.SetToolTip(Me.chbIT, resources.GetString("chbIT.ToolTip"))
        Me.chbIT.UseVisualStyleBackColor = False
        '
        'tpgUbezpieczyciel
        '
        Me.tpgUbezpieczyciel.Controls.Add(Me.tbxNotes)
        Me.tpgUbezpieczyciel.Controls.Add(Me.Label38)
        Me.tpgUbezpieczyciel.Controls.Add(Me.tbxKontakt)
        Me.tpgUbezpieczyciel.Controls.Add(Me.Label37)
        Me.tpgUbezpieczyciel.Controls.Add(Me.tbxUbezpieczyciel)
        Me.tpgUbezpieczyciel.Controls.Add(Me.Label36)
        resources.ApplyResources(Me.tpgUbezpieczyciel, "tpgUbezpieczyciel")
        Me.tpgUbezpieczyciel.Name = "tpgUbezpieczyciel"
        Me.tpgUbezpieczyciel.UseVisualStyleBackColor = True
        '
        'tbxNotes
        '
        resources.ApplyResources(Me.tbxNotes, "tbxNotes")
        Me.tbxNotes.BackColor = System.Drawing.Color.White
        Me.tbxNotes.ForeColor = System.Drawing.Color.Black
        Me.tbxNotes.Name = "tbxNotes"
        Me.tbxNotes.ReadOnly = True
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.Name = "Label38"
        '
        'tbxKontakt
        '
        resources.ApplyResources(Me.tbxKontakt, "tbxKontakt")
        Me.tbxKontakt.BackColor = System.Drawing.Color.White
        Me.tbxKontakt.ForeColor = System.Drawing.Color.Black
        Me.tbxKontakt.Name = "tbxKontakt"
        Me.tbxKontakt.ReadOnly = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'tbxUbezpieczyciel
        '
        resources.ApplyResources(Me.tbxUbezpieczyciel, "tbxUbezpieczyciel")
        Me.tbxUbezpieczyciel.BackColor = System.Drawing.Color.White
        Me.tbxUbezpieczyciel.ForeColor = System.Drawing.Color.Black
        Me.tbxUbezpieczyciel.Name = "tbxUbezpieczyciel"
        Me.tbxUbezpieczyciel.ReadOnly = True
        Me.ToolTip1.SetToolTip(Me.tbxUbezpieczyciel, resources.GetString("tbxUbezpieczyciel.ToolTip"))
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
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
        Me.mbxDataOdGwarancja.ReadOnly = True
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
        Me.cbxOkresGwarancja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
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
        Me.tbxFormaNabycja.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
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
        Me.mbxDataOT.ReadOnly = True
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
        Me.tbxOpisOT.ReadOnly = True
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
        Me.tbxKosztyOT.ReadOnly = True
        '
        'tbxWartoscNabyciaOT
        '
        Me.tbxWartoscNabyciaOT.BackColor = System.Drawing.Color.White
        Me.tbxWartoscNabyciaOT.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.tbxWartoscNabyciaOT, "tbxWartoscNabyciaOT")
        Me.tbxWartoscNabyciaOT.Name = "tbxWartoscNabyciaOT"
        Me.tbxWartoscNabyciaOT.ReadOnly = True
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
        Me.tbxNrOT.ReadOnly = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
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
        Me.tbxOpisLikwidacji.ReadOnly = True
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
        Me.mbxDataLikwidacji.ReadOnly = True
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
        Me.tbxNrLikwidacji.ReadOnly = True
        '
        'tbxPowodLikwidacji
        '
        resources.ApplyResources(Me.tbxPowodLikwidacji, "tbxPowodLikwidacji")
        Me.tbxPowodLikwidacji.BackColor = System.Drawing.Color.White
        Me.tbxPowodLikwidacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPowodLikwidacji.ForeColor = System.Drawing.Color.Black
        Me.tbxPowodLikwidacji.Name = "tbxPowodLikwidacji"
        Me.tbxPowodLikwidacji.ReadOnly = True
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
        Me.tbxDowodLikwidacji.ReadOnly = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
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
        Me.tbxStanowisko.ReadOnly = True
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
        Me.tbxNazwiskoImie.ReadOnly = True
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
        Me.tbxJednostkaOrganizacyjna.ReadOnly = True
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
        Me.tbxAdres.ReadOnly = True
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
        Me.tbxLokalizacja.ReadOnly = True
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Name = "Label29"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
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
        Me.tlsSlowniki.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSlRodzajPrzedmiotu, Me.tsbSlowniki})
        Me.tlsSlowniki.Name = "tlsSlowniki"
        '
        'tsbSlRodzajPrzedmiotu
        '
        Me.tsbSlRodzajPrzedmiotu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbSlRodzajPrzedmiotu, "tsbSlRodzajPrzedmiotu")
        Me.tsbSlRodzajPrzedmiotu.Name = "tsbSlRodzajPrzedmiotu"
        '
        'tsbSlowniki
        '
        Me.tsbSlowniki.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSlowniki.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLokalizacje, Me.tsmiAdresy, Me.ToolStripSeparator2, Me.tsmiJednostkaOrganizacyjna, Me.tsmiOsoby, Me.tsmiStanowiska, Me.ToolStripSeparator3, Me.tsmiFormaNabycja, Me.tsmiPowodLikwidacji})
        resources.ApplyResources(Me.tsbSlowniki, "tsbSlowniki")
        Me.tsbSlowniki.Name = "tsbSlowniki"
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
        'cbxPokaz
        '
        resources.ApplyResources(Me.cbxPokaz, "cbxPokaz")
        Me.cbxPokaz.Controls.Add(Me.cbxZasobyITPokaz)
        Me.cbxPokaz.Controls.Add(Me.cbxZbytePokaz)
        Me.cbxPokaz.Name = "cbxPokaz"
        Me.cbxPokaz.TabStop = False
        '
        'cbxZasobyITPokaz
        '
        resources.ApplyResources(Me.cbxZasobyITPokaz, "cbxZasobyITPokaz")
        Me.cbxZasobyITPokaz.Name = "cbxZasobyITPokaz"
        Me.cbxZasobyITPokaz.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvUbezpieczenia)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbxPokaz)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ButtonsFiveHorizontalUB)
        Me.SplitContainer1.Panel2.Controls.Add(Me.tbcUbezpieczenia)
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
        'ButtonsFiveHorizontalUB
        '
        resources.ApplyResources(Me.ButtonsFiveHorizontalUB, "ButtonsFiveHorizontalUB")
        Me.ButtonsFiveHorizontalUB.MyDialog = Nothing
        Me.ButtonsFiveHorizontalUB.Name = "ButtonsFiveHorizontalUB"
        '
        'PrintPreviewDialog1
        '
        resources.ApplyResources(Me.PrintPreviewDialog1, "PrintPreviewDialog1")
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'frmUbezpieczenia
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
        Me.Name = "frmUbezpieczenia"
        CType(Me.dgvUbezpieczenia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcUbezpieczenia.ResumeLayout(False)
        Me.tpgOpis.ResumeLayout(False)
        Me.tpgOpis.PerformLayout()
        Me.gbxUbezpieczenia.ResumeLayout(False)
        Me.gbxUbezpieczenia.PerformLayout()
        Me.tpgUbezpieczyciel.ResumeLayout(False)
        Me.tpgUbezpieczyciel.PerformLayout()
        Me.tpgNabycie.ResumeLayout(False)
        Me.gbxGwarancja.ResumeLayout(False)
        Me.gbxGwarancja.PerformLayout()
        Me.gbxSzczegolyNabycja.ResumeLayout(False)
        Me.gbxSzczegolyNabycja.PerformLayout()
        Me.gbxOT.ResumeLayout(False)
        Me.gbxOT.PerformLayout()
        Me.tpgZbycie.ResumeLayout(False)
        Me.gbxLikwidacja.ResumeLayout(False)
        Me.gbxLikwidacja.PerformLayout()
        Me.tpgLokalizacja.ResumeLayout(False)
        Me.gbxPrzypisanyDo.ResumeLayout(False)
        Me.gbxPrzypisanyDo.PerformLayout()
        Me.gbxLokalizacja.ResumeLayout(False)
        Me.gbxLokalizacja.PerformLayout()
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

    Friend WithEvents dgvUbezpieczenia As System.Windows.Forms.DataGridView
    Friend WithEvents tbcUbezpieczenia As System.Windows.Forms.TabControl
    Friend WithEvents tpgOpis As System.Windows.Forms.TabPage
    Friend WithEvents tpgNabycie As System.Windows.Forms.TabPage
    Friend WithEvents ButtonsFiveHorizontalUB As SysEwiZas.ButtonsFiveHorizontal
    Friend WithEvents tlsSzukaj As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSzukaj As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFiltruj As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbDrukujSpis As System.Windows.Forms.ToolStripButton
    Friend WithEvents chbIT As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwa As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbxRodzajPrzedmiotu As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents MaskedTextBox2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents tpgZbycie As System.Windows.Forms.TabPage
    Friend WithEvents tpgLokalizacja As System.Windows.Forms.TabPage
    Friend WithEvents tlsSlowniki As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSlRodzajPrzedmiotu As System.Windows.Forms.ToolStripButton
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
    Friend WithEvents mbxDataLikwidacji As System.Windows.Forms.MaskedTextBox
    Friend WithEvents mbxDataNabycia As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataNabycia As System.Windows.Forms.Button
    Friend WithEvents mbxDataOdGwarancja As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataOdGwarancja As System.Windows.Forms.Button
    Friend WithEvents mbxDataOT As System.Windows.Forms.MaskedTextBox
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
    Friend WithEvents cbxPokaz As System.Windows.Forms.GroupBox
    Friend WithEvents cbxZasobyITPokaz As System.Windows.Forms.CheckBox
    Friend WithEvents cbxZbytePokaz As System.Windows.Forms.CheckBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lblKSTOpis As System.Windows.Forms.Label
    Friend WithEvents btnDrukujLikwidacja As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents tpgUbezpieczyciel As System.Windows.Forms.TabPage
    Friend WithEvents btnKreatorNumeruOT As System.Windows.Forms.Button
    Friend WithEvents btnWstawDataOT As System.Windows.Forms.Button
    Friend WithEvents NrKSTiNTgvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PozycjagvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ITdgvUbzpieczenia As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RodzajPrzedmiotudgvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazwadgvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataNabycjadgvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataLikwidacjidgvUbzpieczenia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents sspLewyPanelLewyDol As System.Windows.Forms.StatusStrip
    Friend WithEvents tssAktywnyFiltr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents gbxUbezpieczenia As GroupBox
    Friend WithEvents tbxDokument As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents tbxWysokoscSkladki As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents tbxSumaUbezpieczenia As TextBox
End Class
