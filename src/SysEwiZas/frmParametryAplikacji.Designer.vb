<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParametryAplikacji
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParametryAplikacji))
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxPIN = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxPathBazaGlowna = New System.Windows.Forms.TextBox
        Me.tbxPathBazaZasobyIT = New System.Windows.Forms.TextBox
        Me.btnPathBazaGlowna = New System.Windows.Forms.Button
        Me.btnPathBazaZasobyIT = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnOdtworzZArchiwum = New System.Windows.Forms.Button
        Me.cbxPlikiArchiwum = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnPathArchiwum = New System.Windows.Forms.Button
        Me.tbxPathArchiwum = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.nudIloscKopii = New System.Windows.Forms.NumericUpDown
        Me.cbxTworzArchiwum = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbcParametryAplikacji = New System.Windows.Forms.TabControl
        Me.tpgFirma = New System.Windows.Forms.TabPage
        Me.tbxPoczta = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.mbxKodPocztowy = New System.Windows.Forms.MaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbxAdres = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.tbxNazwa = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.tbxNIP = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.tpgAdministrator = New System.Windows.Forms.TabPage
        Me.btnCzySaAktualizacje = New System.Windows.Forms.Button
        Me.tspGornyLewy = New System.Windows.Forms.ToolStrip
        Me.tsbZapisz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbZapiszZamknij = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox1.SuspendLayout()
        CType(Me.nudIloscKopii, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbcParametryAplikacji.SuspendLayout()
        Me.tpgFirma.SuspendLayout()
        Me.tpgAdministrator.SuspendLayout()
        Me.tspGornyLewy.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "PIN"
        '
        'tbxPIN
        '
        Me.tbxPIN.BackColor = System.Drawing.Color.White
        Me.tbxPIN.ForeColor = System.Drawing.Color.Black
        Me.tbxPIN.Location = New System.Drawing.Point(45, 28)
        Me.tbxPIN.MaxLength = 24
        Me.tbxPIN.Name = "tbxPIN"
        Me.tbxPIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPIN.Size = New System.Drawing.Size(95, 20)
        Me.tbxPIN.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.tbxPIN, "Dowolne znaki, maksymalna liczba znaków 24.")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Ścieżka do bazy głównej"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Ścieżka do bazy ZasobyIT"
        '
        'tbxPathBazaGlowna
        '
        Me.tbxPathBazaGlowna.BackColor = System.Drawing.Color.AliceBlue
        Me.tbxPathBazaGlowna.ForeColor = System.Drawing.Color.Black
        Me.tbxPathBazaGlowna.Location = New System.Drawing.Point(148, 17)
        Me.tbxPathBazaGlowna.Name = "tbxPathBazaGlowna"
        Me.tbxPathBazaGlowna.ReadOnly = True
        Me.tbxPathBazaGlowna.Size = New System.Drawing.Size(399, 20)
        Me.tbxPathBazaGlowna.TabIndex = 4
        '
        'tbxPathBazaZasobyIT
        '
        Me.tbxPathBazaZasobyIT.BackColor = System.Drawing.Color.AliceBlue
        Me.tbxPathBazaZasobyIT.ForeColor = System.Drawing.Color.Black
        Me.tbxPathBazaZasobyIT.Location = New System.Drawing.Point(148, 43)
        Me.tbxPathBazaZasobyIT.Name = "tbxPathBazaZasobyIT"
        Me.tbxPathBazaZasobyIT.ReadOnly = True
        Me.tbxPathBazaZasobyIT.Size = New System.Drawing.Size(399, 20)
        Me.tbxPathBazaZasobyIT.TabIndex = 5
        '
        'btnPathBazaGlowna
        '
        Me.btnPathBazaGlowna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPathBazaGlowna.Location = New System.Drawing.Point(553, 15)
        Me.btnPathBazaGlowna.Name = "btnPathBazaGlowna"
        Me.btnPathBazaGlowna.Size = New System.Drawing.Size(42, 23)
        Me.btnPathBazaGlowna.TabIndex = 0
        Me.btnPathBazaGlowna.Text = ". . ."
        Me.btnPathBazaGlowna.UseVisualStyleBackColor = True
        '
        'btnPathBazaZasobyIT
        '
        Me.btnPathBazaZasobyIT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPathBazaZasobyIT.Location = New System.Drawing.Point(553, 41)
        Me.btnPathBazaZasobyIT.Name = "btnPathBazaZasobyIT"
        Me.btnPathBazaZasobyIT.Size = New System.Drawing.Size(42, 23)
        Me.btnPathBazaZasobyIT.TabIndex = 1
        Me.btnPathBazaZasobyIT.Text = ". . ."
        Me.btnPathBazaZasobyIT.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnOdtworzZArchiwum)
        Me.GroupBox1.Controls.Add(Me.cbxPlikiArchiwum)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btnPathArchiwum)
        Me.GroupBox1.Controls.Add(Me.tbxPathArchiwum)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.nudIloscKopii)
        Me.GroupBox1.Controls.Add(Me.cbxTworzArchiwum)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 89)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(583, 133)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametry archiwum"
        '
        'btnOdtworzZArchiwum
        '
        Me.btnOdtworzZArchiwum.Enabled = False
        Me.btnOdtworzZArchiwum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnOdtworzZArchiwum.Location = New System.Drawing.Point(535, 89)
        Me.btnOdtworzZArchiwum.Name = "btnOdtworzZArchiwum"
        Me.btnOdtworzZArchiwum.Size = New System.Drawing.Size(42, 23)
        Me.btnOdtworzZArchiwum.TabIndex = 4
        Me.btnOdtworzZArchiwum.Text = "OK"
        Me.btnOdtworzZArchiwum.UseVisualStyleBackColor = True
        '
        'cbxPlikiArchiwum
        '
        Me.cbxPlikiArchiwum.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPlikiArchiwum.FormattingEnabled = True
        Me.cbxPlikiArchiwum.Location = New System.Drawing.Point(136, 91)
        Me.cbxPlikiArchiwum.Name = "cbxPlikiArchiwum"
        Me.cbxPlikiArchiwum.Size = New System.Drawing.Size(393, 21)
        Me.cbxPlikiArchiwum.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Odtwórz z archiwum"
        '
        'btnPathArchiwum
        '
        Me.btnPathArchiwum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPathArchiwum.Location = New System.Drawing.Point(535, 45)
        Me.btnPathArchiwum.Name = "btnPathArchiwum"
        Me.btnPathArchiwum.Size = New System.Drawing.Size(42, 23)
        Me.btnPathArchiwum.TabIndex = 2
        Me.btnPathArchiwum.Text = ". . ."
        Me.btnPathArchiwum.UseVisualStyleBackColor = True
        '
        'tbxPathArchiwum
        '
        Me.tbxPathArchiwum.BackColor = System.Drawing.Color.AliceBlue
        Me.tbxPathArchiwum.ForeColor = System.Drawing.Color.Black
        Me.tbxPathArchiwum.Location = New System.Drawing.Point(136, 48)
        Me.tbxPathArchiwum.Name = "tbxPathArchiwum"
        Me.tbxPathArchiwum.ReadOnly = True
        Me.tbxPathArchiwum.Size = New System.Drawing.Size(393, 20)
        Me.tbxPathArchiwum.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 51)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Ścieżka do archiwum"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(309, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(174, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Maksymalna ilość kopii w archiwum"
        '
        'nudIloscKopii
        '
        Me.nudIloscKopii.Location = New System.Drawing.Point(489, 18)
        Me.nudIloscKopii.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudIloscKopii.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudIloscKopii.Name = "nudIloscKopii"
        Me.nudIloscKopii.Size = New System.Drawing.Size(40, 20)
        Me.nudIloscKopii.TabIndex = 1
        Me.nudIloscKopii.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudIloscKopii.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'cbxTworzArchiwum
        '
        Me.cbxTworzArchiwum.AutoSize = True
        Me.cbxTworzArchiwum.Checked = True
        Me.cbxTworzArchiwum.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxTworzArchiwum.Location = New System.Drawing.Point(25, 19)
        Me.cbxTworzArchiwum.Name = "cbxTworzArchiwum"
        Me.cbxTworzArchiwum.Size = New System.Drawing.Size(171, 17)
        Me.cbxTworzArchiwum.TabIndex = 0
        Me.cbxTworzArchiwum.Text = "Twórz przy zamykaniu aplikacji"
        Me.cbxTworzArchiwum.UseVisualStyleBackColor = True
        '
        'tbcParametryAplikacji
        '
        Me.tbcParametryAplikacji.Controls.Add(Me.tpgFirma)
        Me.tbcParametryAplikacji.Controls.Add(Me.tpgAdministrator)
        Me.tbcParametryAplikacji.Location = New System.Drawing.Point(12, 55)
        Me.tbcParametryAplikacji.Name = "tbcParametryAplikacji"
        Me.tbcParametryAplikacji.SelectedIndex = 0
        Me.tbcParametryAplikacji.Size = New System.Drawing.Size(614, 274)
        Me.tbcParametryAplikacji.TabIndex = 10
        '
        'tpgFirma
        '
        Me.tpgFirma.Controls.Add(Me.tbxPoczta)
        Me.tpgFirma.Controls.Add(Me.Label8)
        Me.tpgFirma.Controls.Add(Me.mbxKodPocztowy)
        Me.tpgFirma.Controls.Add(Me.Label9)
        Me.tpgFirma.Controls.Add(Me.tbxAdres)
        Me.tpgFirma.Controls.Add(Me.Label10)
        Me.tpgFirma.Controls.Add(Me.tbxNazwa)
        Me.tpgFirma.Controls.Add(Me.Label11)
        Me.tpgFirma.Controls.Add(Me.tbxNIP)
        Me.tpgFirma.Controls.Add(Me.Label12)
        Me.tpgFirma.Location = New System.Drawing.Point(4, 22)
        Me.tpgFirma.Name = "tpgFirma"
        Me.tpgFirma.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgFirma.Size = New System.Drawing.Size(606, 248)
        Me.tpgFirma.TabIndex = 0
        Me.tpgFirma.Text = "Firma"
        Me.tpgFirma.UseVisualStyleBackColor = True
        '
        'tbxPoczta
        '
        Me.tbxPoczta.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxPoczta.Location = New System.Drawing.Point(242, 124)
        Me.tbxPoczta.MaxLength = 250
        Me.tbxPoczta.Name = "tbxPoczta"
        Me.tbxPoczta.Size = New System.Drawing.Size(321, 20)
        Me.tbxPoczta.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(196, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Poczta"
        '
        'mbxKodPocztowy
        '
        Me.mbxKodPocztowy.Location = New System.Drawing.Point(130, 124)
        Me.mbxKodPocztowy.Mask = "00-999"
        Me.mbxKodPocztowy.Name = "mbxKodPocztowy"
        Me.mbxKodPocztowy.Size = New System.Drawing.Size(48, 20)
        Me.mbxKodPocztowy.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(50, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Kod pocztowy"
        '
        'tbxAdres
        '
        Me.tbxAdres.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxAdres.Location = New System.Drawing.Point(130, 98)
        Me.tbxAdres.MaxLength = 250
        Me.tbxAdres.Name = "tbxAdres"
        Me.tbxAdres.Size = New System.Drawing.Size(433, 20)
        Me.tbxAdres.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(90, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Adres"
        '
        'tbxNazwa
        '
        Me.tbxNazwa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNazwa.Location = New System.Drawing.Point(130, 72)
        Me.tbxNazwa.MaxLength = 250
        Me.tbxNazwa.Name = "tbxNazwa"
        Me.tbxNazwa.Size = New System.Drawing.Size(433, 20)
        Me.tbxNazwa.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(84, 75)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Nazwa"
        '
        'tbxNIP
        '
        Me.tbxNIP.Location = New System.Drawing.Point(130, 46)
        Me.tbxNIP.MaxLength = 10
        Me.tbxNIP.Name = "tbxNIP"
        Me.tbxNIP.Size = New System.Drawing.Size(65, 20)
        Me.tbxNIP.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(101, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Nip"
        '
        'tpgAdministrator
        '
        Me.tpgAdministrator.Controls.Add(Me.tbxPathBazaGlowna)
        Me.tpgAdministrator.Controls.Add(Me.Label2)
        Me.tpgAdministrator.Controls.Add(Me.GroupBox1)
        Me.tpgAdministrator.Controls.Add(Me.Label3)
        Me.tpgAdministrator.Controls.Add(Me.btnPathBazaZasobyIT)
        Me.tpgAdministrator.Controls.Add(Me.tbxPathBazaZasobyIT)
        Me.tpgAdministrator.Controls.Add(Me.btnPathBazaGlowna)
        Me.tpgAdministrator.Location = New System.Drawing.Point(4, 22)
        Me.tpgAdministrator.Name = "tpgAdministrator"
        Me.tpgAdministrator.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAdministrator.Size = New System.Drawing.Size(606, 248)
        Me.tpgAdministrator.TabIndex = 1
        Me.tpgAdministrator.Text = "Administrator"
        Me.tpgAdministrator.UseVisualStyleBackColor = True
        '
        'btnCzySaAktualizacje
        '
        Me.btnCzySaAktualizacje.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnCzySaAktualizacje.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnCzySaAktualizacje.Location = New System.Drawing.Point(386, 26)
        Me.btnCzySaAktualizacje.Name = "btnCzySaAktualizacje"
        Me.btnCzySaAktualizacje.Size = New System.Drawing.Size(240, 23)
        Me.btnCzySaAktualizacje.TabIndex = 1
        Me.btnCzySaAktualizacje.Text = "Sprawdź czy są dostępne aktualizacje."
        Me.btnCzySaAktualizacje.UseVisualStyleBackColor = True
        '
        'tspGornyLewy
        '
        Me.tspGornyLewy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbZapisz, Me.ToolStripSeparator1, Me.tsbZapiszZamknij, Me.ToolStripSeparator2})
        Me.tspGornyLewy.Location = New System.Drawing.Point(0, 0)
        Me.tspGornyLewy.Name = "tspGornyLewy"
        Me.tspGornyLewy.Size = New System.Drawing.Size(638, 25)
        Me.tspGornyLewy.TabIndex = 17
        Me.tspGornyLewy.Text = "ToolStrip1"
        '
        'tsbZapisz
        '
        Me.tsbZapisz.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbZapisz.Image = CType(resources.GetObject("tsbZapisz.Image"), System.Drawing.Image)
        Me.tsbZapisz.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZapisz.Name = "tsbZapisz"
        Me.tsbZapisz.Size = New System.Drawing.Size(23, 22)
        Me.tsbZapisz.Text = "Zapisz"
        Me.tsbZapisz.ToolTipText = "Zapisz dane"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbZapiszZamknij
        '
        Me.tsbZapiszZamknij.Image = CType(resources.GetObject("tsbZapiszZamknij.Image"), System.Drawing.Image)
        Me.tsbZapiszZamknij.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZapiszZamknij.Name = "tsbZapiszZamknij"
        Me.tsbZapiszZamknij.Size = New System.Drawing.Size(101, 22)
        Me.tsbZapiszZamknij.Text = "Zapisz i zamknij"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'frmParametryAplikacji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 339)
        Me.Controls.Add(Me.tspGornyLewy)
        Me.Controls.Add(Me.btnCzySaAktualizacje)
        Me.Controls.Add(Me.tbcParametryAplikacji)
        Me.Controls.Add(Me.tbxPIN)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmParametryAplikacji"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parametry aplikacji"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nudIloscKopii, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbcParametryAplikacji.ResumeLayout(False)
        Me.tpgFirma.ResumeLayout(False)
        Me.tpgFirma.PerformLayout()
        Me.tpgAdministrator.ResumeLayout(False)
        Me.tpgAdministrator.PerformLayout()
        Me.tspGornyLewy.ResumeLayout(False)
        Me.tspGornyLewy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxPIN As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxPathBazaGlowna As System.Windows.Forms.TextBox
    Friend WithEvents tbxPathBazaZasobyIT As System.Windows.Forms.TextBox
    Friend WithEvents btnPathBazaGlowna As System.Windows.Forms.Button
    Friend WithEvents btnPathBazaZasobyIT As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents nudIloscKopii As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxTworzArchiwum As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnPathArchiwum As System.Windows.Forms.Button
    Friend WithEvents tbxPathArchiwum As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents tbcParametryAplikacji As System.Windows.Forms.TabControl
    Friend WithEvents tpgFirma As System.Windows.Forms.TabPage
    Friend WithEvents tpgAdministrator As System.Windows.Forms.TabPage
    Friend WithEvents tbxPoczta As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents mbxKodPocztowy As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents tbxAdres As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents tbxNazwa As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents tbxNIP As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnCzySaAktualizacje As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOdtworzZArchiwum As System.Windows.Forms.Button
    Friend WithEvents cbxPlikiArchiwum As System.Windows.Forms.ComboBox
    Friend WithEvents tspGornyLewy As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbZapisz As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZapiszZamknij As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
