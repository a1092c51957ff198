<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUprawnienia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUprawnienia))
        Me.tbxPIN = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbxUserName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxComputerName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxPrzegladanieKI = New System.Windows.Forms.CheckBox
        Me.tbcUprawnienia = New System.Windows.Forms.TabControl
        Me.tpgKsiegaInwentarzowa = New System.Windows.Forms.TabPage
        Me.cbxKasacjaKI = New System.Windows.Forms.CheckBox
        Me.cbxEdycjaKI = New System.Windows.Forms.CheckBox
        Me.tpgAmortyzacja = New System.Windows.Forms.TabPage
        Me.cbxEdycjaAM = New System.Windows.Forms.CheckBox
        Me.cbxPrzegladanieAM = New System.Windows.Forms.CheckBox
        Me.tpgUbezpieczenia = New System.Windows.Forms.TabPage
        Me.cbxEdycjaUB = New System.Windows.Forms.CheckBox
        Me.cbxPrzegladanieUB = New System.Windows.Forms.CheckBox
        Me.tpgZasobyIT = New System.Windows.Forms.TabPage
        Me.cbxKasacjaIT = New System.Windows.Forms.CheckBox
        Me.cbxEdycjaIT = New System.Windows.Forms.CheckBox
        Me.cbxPrzegladanieIT = New System.Windows.Forms.CheckBox
        Me.tspGornyLewy = New System.Windows.Forms.ToolStrip
        Me.tsbZapisz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbZapiszZamknij = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tbcUprawnienia.SuspendLayout()
        Me.tpgKsiegaInwentarzowa.SuspendLayout()
        Me.tpgAmortyzacja.SuspendLayout()
        Me.tpgUbezpieczenia.SuspendLayout()
        Me.tpgZasobyIT.SuspendLayout()
        Me.tspGornyLewy.SuspendLayout()
        Me.SuspendLayout()
        '
        'tbxPIN
        '
        Me.tbxPIN.BackColor = System.Drawing.Color.White
        Me.tbxPIN.ForeColor = System.Drawing.Color.Black
        Me.tbxPIN.Location = New System.Drawing.Point(43, 28)
        Me.tbxPIN.MaxLength = 24
        Me.tbxPIN.Name = "tbxPIN"
        Me.tbxPIN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbxPIN.Size = New System.Drawing.Size(62, 20)
        Me.tbxPIN.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "PIN"
        '
        'tbxUserName
        '
        Me.tbxUserName.BackColor = System.Drawing.Color.AliceBlue
        Me.tbxUserName.ForeColor = System.Drawing.Color.Black
        Me.tbxUserName.Location = New System.Drawing.Point(125, 63)
        Me.tbxUserName.Name = "tbxUserName"
        Me.tbxUserName.ReadOnly = True
        Me.tbxUserName.Size = New System.Drawing.Size(130, 20)
        Me.tbxUserName.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Użytkownik o nazwie"
        '
        'tbxComputerName
        '
        Me.tbxComputerName.BackColor = System.Drawing.Color.AliceBlue
        Me.tbxComputerName.ForeColor = System.Drawing.Color.Black
        Me.tbxComputerName.Location = New System.Drawing.Point(344, 63)
        Me.tbxComputerName.Name = "tbxComputerName"
        Me.tbxComputerName.ReadOnly = True
        Me.tbxComputerName.Size = New System.Drawing.Size(130, 20)
        Me.tbxComputerName.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(261, 66)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "na komputerze"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(480, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(99, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "ma uprawnienia do:"
        '
        'cbxPrzegladanieKI
        '
        Me.cbxPrzegladanieKI.AutoSize = True
        Me.cbxPrzegladanieKI.Checked = True
        Me.cbxPrzegladanieKI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxPrzegladanieKI.Location = New System.Drawing.Point(43, 26)
        Me.cbxPrzegladanieKI.Name = "cbxPrzegladanieKI"
        Me.cbxPrzegladanieKI.Size = New System.Drawing.Size(87, 17)
        Me.cbxPrzegladanieKI.TabIndex = 16
        Me.cbxPrzegladanieKI.Text = "Przęgladania"
        Me.cbxPrzegladanieKI.UseVisualStyleBackColor = True
        '
        'tbcUprawnienia
        '
        Me.tbcUprawnienia.Controls.Add(Me.tpgKsiegaInwentarzowa)
        Me.tbcUprawnienia.Controls.Add(Me.tpgAmortyzacja)
        Me.tbcUprawnienia.Controls.Add(Me.tpgUbezpieczenia)
        Me.tbcUprawnienia.Controls.Add(Me.tpgZasobyIT)
        Me.tbcUprawnienia.Location = New System.Drawing.Point(15, 101)
        Me.tbcUprawnienia.Name = "tbcUprawnienia"
        Me.tbcUprawnienia.SelectedIndex = 0
        Me.tbcUprawnienia.Size = New System.Drawing.Size(574, 100)
        Me.tbcUprawnienia.TabIndex = 17
        '
        'tpgKsiegaInwentarzowa
        '
        Me.tpgKsiegaInwentarzowa.Controls.Add(Me.cbxKasacjaKI)
        Me.tpgKsiegaInwentarzowa.Controls.Add(Me.cbxEdycjaKI)
        Me.tpgKsiegaInwentarzowa.Controls.Add(Me.cbxPrzegladanieKI)
        Me.tpgKsiegaInwentarzowa.Location = New System.Drawing.Point(4, 22)
        Me.tpgKsiegaInwentarzowa.Name = "tpgKsiegaInwentarzowa"
        Me.tpgKsiegaInwentarzowa.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgKsiegaInwentarzowa.Size = New System.Drawing.Size(566, 74)
        Me.tpgKsiegaInwentarzowa.TabIndex = 0
        Me.tpgKsiegaInwentarzowa.Text = "Księga Inwentarzowa"
        Me.tpgKsiegaInwentarzowa.UseVisualStyleBackColor = True
        '
        'cbxKasacjaKI
        '
        Me.cbxKasacjaKI.AutoSize = True
        Me.cbxKasacjaKI.Location = New System.Drawing.Point(447, 26)
        Me.cbxKasacjaKI.Name = "cbxKasacjaKI"
        Me.cbxKasacjaKI.Size = New System.Drawing.Size(78, 17)
        Me.cbxKasacjaKI.TabIndex = 18
        Me.cbxKasacjaKI.Text = "Kasowania"
        Me.cbxKasacjaKI.UseVisualStyleBackColor = True
        '
        'cbxEdycjaKI
        '
        Me.cbxEdycjaKI.AutoSize = True
        Me.cbxEdycjaKI.Checked = True
        Me.cbxEdycjaKI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEdycjaKI.Location = New System.Drawing.Point(246, 26)
        Me.cbxEdycjaKI.Name = "cbxEdycjaKI"
        Me.cbxEdycjaKI.Size = New System.Drawing.Size(54, 17)
        Me.cbxEdycjaKI.TabIndex = 17
        Me.cbxEdycjaKI.Text = "Edycji"
        Me.cbxEdycjaKI.UseVisualStyleBackColor = True
        '
        'tpgAmortyzacja
        '
        Me.tpgAmortyzacja.Controls.Add(Me.cbxEdycjaAM)
        Me.tpgAmortyzacja.Controls.Add(Me.cbxPrzegladanieAM)
        Me.tpgAmortyzacja.Location = New System.Drawing.Point(4, 22)
        Me.tpgAmortyzacja.Name = "tpgAmortyzacja"
        Me.tpgAmortyzacja.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgAmortyzacja.Size = New System.Drawing.Size(566, 74)
        Me.tpgAmortyzacja.TabIndex = 1
        Me.tpgAmortyzacja.Text = "Amortyzacja"
        Me.tpgAmortyzacja.UseVisualStyleBackColor = True
        '
        'cbxEdycjaAM
        '
        Me.cbxEdycjaAM.AutoSize = True
        Me.cbxEdycjaAM.Checked = True
        Me.cbxEdycjaAM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEdycjaAM.Location = New System.Drawing.Point(342, 26)
        Me.cbxEdycjaAM.Name = "cbxEdycjaAM"
        Me.cbxEdycjaAM.Size = New System.Drawing.Size(54, 17)
        Me.cbxEdycjaAM.TabIndex = 19
        Me.cbxEdycjaAM.Text = "Edycji"
        Me.cbxEdycjaAM.UseVisualStyleBackColor = True
        '
        'cbxPrzegladanieAM
        '
        Me.cbxPrzegladanieAM.AutoSize = True
        Me.cbxPrzegladanieAM.Checked = True
        Me.cbxPrzegladanieAM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxPrzegladanieAM.Location = New System.Drawing.Point(139, 26)
        Me.cbxPrzegladanieAM.Name = "cbxPrzegladanieAM"
        Me.cbxPrzegladanieAM.Size = New System.Drawing.Size(87, 17)
        Me.cbxPrzegladanieAM.TabIndex = 18
        Me.cbxPrzegladanieAM.Text = "Przęgladania"
        Me.cbxPrzegladanieAM.UseVisualStyleBackColor = True
        '
        'tpgUbezpieczenia
        '
        Me.tpgUbezpieczenia.Controls.Add(Me.cbxEdycjaUB)
        Me.tpgUbezpieczenia.Controls.Add(Me.cbxPrzegladanieUB)
        Me.tpgUbezpieczenia.Location = New System.Drawing.Point(4, 22)
        Me.tpgUbezpieczenia.Name = "tpgUbezpieczenia"
        Me.tpgUbezpieczenia.Size = New System.Drawing.Size(566, 74)
        Me.tpgUbezpieczenia.TabIndex = 2
        Me.tpgUbezpieczenia.Text = "Ubezpieczenia"
        Me.tpgUbezpieczenia.UseVisualStyleBackColor = True
        '
        'cbxEdycjaUB
        '
        Me.cbxEdycjaUB.AutoSize = True
        Me.cbxEdycjaUB.Checked = True
        Me.cbxEdycjaUB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEdycjaUB.Location = New System.Drawing.Point(326, 26)
        Me.cbxEdycjaUB.Name = "cbxEdycjaUB"
        Me.cbxEdycjaUB.Size = New System.Drawing.Size(54, 17)
        Me.cbxEdycjaUB.TabIndex = 19
        Me.cbxEdycjaUB.Text = "Edycji"
        Me.cbxEdycjaUB.UseVisualStyleBackColor = True
        '
        'cbxPrzegladanieUB
        '
        Me.cbxPrzegladanieUB.AutoSize = True
        Me.cbxPrzegladanieUB.Checked = True
        Me.cbxPrzegladanieUB.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxPrzegladanieUB.Location = New System.Drawing.Point(123, 26)
        Me.cbxPrzegladanieUB.Name = "cbxPrzegladanieUB"
        Me.cbxPrzegladanieUB.Size = New System.Drawing.Size(87, 17)
        Me.cbxPrzegladanieUB.TabIndex = 18
        Me.cbxPrzegladanieUB.Text = "Przęgladania"
        Me.cbxPrzegladanieUB.UseVisualStyleBackColor = True
        '
        'tpgZasobyIT
        '
        Me.tpgZasobyIT.Controls.Add(Me.cbxKasacjaIT)
        Me.tpgZasobyIT.Controls.Add(Me.cbxEdycjaIT)
        Me.tpgZasobyIT.Controls.Add(Me.cbxPrzegladanieIT)
        Me.tpgZasobyIT.Location = New System.Drawing.Point(4, 22)
        Me.tpgZasobyIT.Name = "tpgZasobyIT"
        Me.tpgZasobyIT.Size = New System.Drawing.Size(566, 74)
        Me.tpgZasobyIT.TabIndex = 3
        Me.tpgZasobyIT.Text = "Zasoby IT"
        Me.tpgZasobyIT.UseVisualStyleBackColor = True
        '
        'cbxKasacjaIT
        '
        Me.cbxKasacjaIT.AutoSize = True
        Me.cbxKasacjaIT.Location = New System.Drawing.Point(447, 26)
        Me.cbxKasacjaIT.Name = "cbxKasacjaIT"
        Me.cbxKasacjaIT.Size = New System.Drawing.Size(78, 17)
        Me.cbxKasacjaIT.TabIndex = 21
        Me.cbxKasacjaIT.Text = "Kasowania"
        Me.cbxKasacjaIT.UseVisualStyleBackColor = True
        '
        'cbxEdycjaIT
        '
        Me.cbxEdycjaIT.AutoSize = True
        Me.cbxEdycjaIT.Checked = True
        Me.cbxEdycjaIT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxEdycjaIT.Location = New System.Drawing.Point(246, 26)
        Me.cbxEdycjaIT.Name = "cbxEdycjaIT"
        Me.cbxEdycjaIT.Size = New System.Drawing.Size(54, 17)
        Me.cbxEdycjaIT.TabIndex = 20
        Me.cbxEdycjaIT.Text = "Edycji"
        Me.cbxEdycjaIT.UseVisualStyleBackColor = True
        '
        'cbxPrzegladanieIT
        '
        Me.cbxPrzegladanieIT.AutoSize = True
        Me.cbxPrzegladanieIT.Checked = True
        Me.cbxPrzegladanieIT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxPrzegladanieIT.Location = New System.Drawing.Point(43, 26)
        Me.cbxPrzegladanieIT.Name = "cbxPrzegladanieIT"
        Me.cbxPrzegladanieIT.Size = New System.Drawing.Size(87, 17)
        Me.cbxPrzegladanieIT.TabIndex = 19
        Me.cbxPrzegladanieIT.Text = "Przęgladania"
        Me.cbxPrzegladanieIT.UseVisualStyleBackColor = True
        '
        'tspGornyLewy
        '
        Me.tspGornyLewy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbZapisz, Me.ToolStripSeparator1, Me.tsbZapiszZamknij, Me.ToolStripSeparator2})
        Me.tspGornyLewy.Location = New System.Drawing.Point(0, 0)
        Me.tspGornyLewy.Name = "tspGornyLewy"
        Me.tspGornyLewy.Size = New System.Drawing.Size(598, 25)
        Me.tspGornyLewy.TabIndex = 18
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
        'frmUprawnienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(598, 213)
        Me.Controls.Add(Me.tspGornyLewy)
        Me.Controls.Add(Me.tbcUprawnienia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbxComputerName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbxUserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbxPIN)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUprawnienia"
        Me.Text = "Uprawnienia"
        Me.TopMost = True
        Me.tbcUprawnienia.ResumeLayout(False)
        Me.tpgKsiegaInwentarzowa.ResumeLayout(False)
        Me.tpgKsiegaInwentarzowa.PerformLayout()
        Me.tpgAmortyzacja.ResumeLayout(False)
        Me.tpgAmortyzacja.PerformLayout()
        Me.tpgUbezpieczenia.ResumeLayout(False)
        Me.tpgUbezpieczenia.PerformLayout()
        Me.tpgZasobyIT.ResumeLayout(False)
        Me.tpgZasobyIT.PerformLayout()
        Me.tspGornyLewy.ResumeLayout(False)
        Me.tspGornyLewy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbxPIN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxComputerName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxPrzegladanieKI As System.Windows.Forms.CheckBox
    Friend WithEvents tbcUprawnienia As System.Windows.Forms.TabControl
    Friend WithEvents tpgKsiegaInwentarzowa As System.Windows.Forms.TabPage
    Friend WithEvents tpgAmortyzacja As System.Windows.Forms.TabPage
    Friend WithEvents cbxKasacjaKI As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEdycjaKI As System.Windows.Forms.CheckBox
    Friend WithEvents tpgUbezpieczenia As System.Windows.Forms.TabPage
    Friend WithEvents tpgZasobyIT As System.Windows.Forms.TabPage
    Friend WithEvents cbxEdycjaAM As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPrzegladanieAM As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEdycjaUB As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPrzegladanieUB As System.Windows.Forms.CheckBox
    Friend WithEvents cbxKasacjaIT As System.Windows.Forms.CheckBox
    Friend WithEvents cbxEdycjaIT As System.Windows.Forms.CheckBox
    Friend WithEvents cbxPrzegladanieIT As System.Windows.Forms.CheckBox
    Friend WithEvents tspGornyLewy As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbZapisz As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbZapiszZamknij As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
End Class
