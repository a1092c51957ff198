<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpisZNaturyParametry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSpisZNaturyParametry))
        Me.cbxWyswietlKwoty = New System.Windows.Forms.CheckBox
        Me.cbxNazwiskoImie = New System.Windows.Forms.ComboBox
        Me.rbnNazwiskoImie = New System.Windows.Forms.RadioButton
        Me.cbxJednostkaOrganizacyjna = New System.Windows.Forms.ComboBox
        Me.rbnJednostkaOrganizacyjna = New System.Windows.Forms.RadioButton
        Me.cbxAdres = New System.Windows.Forms.ComboBox
        Me.rbnAdres = New System.Windows.Forms.RadioButton
        Me.cbxLokalizacja = New System.Windows.Forms.ComboBox
        Me.rbnLokalizacja = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.tpgParametry = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbnSortujWgDatyPrzyjecia = New System.Windows.Forms.RadioButton
        Me.rbnSortujWgKSTiNT = New System.Windows.Forms.RadioButton
        Me.rbnSortujWgNazwy = New System.Windows.Forms.RadioButton
        Me.tpgKomisja = New System.Windows.Forms.TabPage
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbxInneOsoby3 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbxInneOsoby2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbxInneOsoby1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tbxKomisja3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbxKomisja2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.tbxKomisja1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tspGoraLewa = New System.Windows.Forms.ToolStrip
        Me.tsbWykonaj = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TabControl1.SuspendLayout()
        Me.tpgParametry.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tpgKomisja.SuspendLayout()
        Me.tspGoraLewa.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbxWyswietlKwoty
        '
        Me.cbxWyswietlKwoty.AutoSize = True
        Me.cbxWyswietlKwoty.Checked = True
        Me.cbxWyswietlKwoty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxWyswietlKwoty.Location = New System.Drawing.Point(22, 221)
        Me.cbxWyswietlKwoty.Name = "cbxWyswietlKwoty"
        Me.cbxWyswietlKwoty.Size = New System.Drawing.Size(99, 17)
        Me.cbxWyswietlKwoty.TabIndex = 8
        Me.cbxWyswietlKwoty.Text = "Wyświetl kwoty"
        Me.cbxWyswietlKwoty.UseVisualStyleBackColor = True
        '
        'cbxNazwiskoImie
        '
        Me.cbxNazwiskoImie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxNazwiskoImie.FormattingEnabled = True
        Me.cbxNazwiskoImie.Location = New System.Drawing.Point(58, 194)
        Me.cbxNazwiskoImie.Name = "cbxNazwiskoImie"
        Me.cbxNazwiskoImie.Size = New System.Drawing.Size(333, 21)
        Me.cbxNazwiskoImie.TabIndex = 7
        Me.cbxNazwiskoImie.Visible = False
        '
        'rbnNazwiskoImie
        '
        Me.rbnNazwiskoImie.AutoSize = True
        Me.rbnNazwiskoImie.Location = New System.Drawing.Point(22, 171)
        Me.rbnNazwiskoImie.Name = "rbnNazwiskoImie"
        Me.rbnNazwiskoImie.Size = New System.Drawing.Size(97, 17)
        Me.rbnNazwiskoImie.TabIndex = 6
        Me.rbnNazwiskoImie.Text = "Nazwisko i imie"
        Me.rbnNazwiskoImie.UseVisualStyleBackColor = True
        '
        'cbxJednostkaOrganizacyjna
        '
        Me.cbxJednostkaOrganizacyjna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxJednostkaOrganizacyjna.FormattingEnabled = True
        Me.cbxJednostkaOrganizacyjna.Location = New System.Drawing.Point(58, 144)
        Me.cbxJednostkaOrganizacyjna.Name = "cbxJednostkaOrganizacyjna"
        Me.cbxJednostkaOrganizacyjna.Size = New System.Drawing.Size(333, 21)
        Me.cbxJednostkaOrganizacyjna.TabIndex = 5
        Me.cbxJednostkaOrganizacyjna.Visible = False
        '
        'rbnJednostkaOrganizacyjna
        '
        Me.rbnJednostkaOrganizacyjna.AutoSize = True
        Me.rbnJednostkaOrganizacyjna.Location = New System.Drawing.Point(20, 121)
        Me.rbnJednostkaOrganizacyjna.Name = "rbnJednostkaOrganizacyjna"
        Me.rbnJednostkaOrganizacyjna.Size = New System.Drawing.Size(142, 17)
        Me.rbnJednostkaOrganizacyjna.TabIndex = 4
        Me.rbnJednostkaOrganizacyjna.Text = "Jednostka organizacyjna"
        Me.rbnJednostkaOrganizacyjna.UseVisualStyleBackColor = True
        '
        'cbxAdres
        '
        Me.cbxAdres.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxAdres.FormattingEnabled = True
        Me.cbxAdres.Location = New System.Drawing.Point(58, 94)
        Me.cbxAdres.Name = "cbxAdres"
        Me.cbxAdres.Size = New System.Drawing.Size(333, 21)
        Me.cbxAdres.TabIndex = 3
        Me.cbxAdres.Visible = False
        '
        'rbnAdres
        '
        Me.rbnAdres.AutoSize = True
        Me.rbnAdres.Location = New System.Drawing.Point(20, 71)
        Me.rbnAdres.Name = "rbnAdres"
        Me.rbnAdres.Size = New System.Drawing.Size(52, 17)
        Me.rbnAdres.TabIndex = 2
        Me.rbnAdres.Text = "Adres"
        Me.rbnAdres.UseVisualStyleBackColor = True
        '
        'cbxLokalizacja
        '
        Me.cbxLokalizacja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxLokalizacja.FormattingEnabled = True
        Me.cbxLokalizacja.Location = New System.Drawing.Point(58, 43)
        Me.cbxLokalizacja.Name = "cbxLokalizacja"
        Me.cbxLokalizacja.Size = New System.Drawing.Size(333, 21)
        Me.cbxLokalizacja.TabIndex = 1
        Me.cbxLokalizacja.Visible = False
        '
        'rbnLokalizacja
        '
        Me.rbnLokalizacja.AutoSize = True
        Me.rbnLokalizacja.Location = New System.Drawing.Point(22, 20)
        Me.rbnLokalizacja.Name = "rbnLokalizacja"
        Me.rbnLokalizacja.Size = New System.Drawing.Size(78, 17)
        Me.rbnLokalizacja.TabIndex = 0
        Me.rbnLokalizacja.Text = "Lokalizacja"
        Me.rbnLokalizacja.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpgParametry)
        Me.TabControl1.Controls.Add(Me.tpgKomisja)
        Me.TabControl1.Location = New System.Drawing.Point(12, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(421, 344)
        Me.TabControl1.TabIndex = 10
        '
        'tpgParametry
        '
        Me.tpgParametry.Controls.Add(Me.GroupBox1)
        Me.tpgParametry.Controls.Add(Me.cbxLokalizacja)
        Me.tpgParametry.Controls.Add(Me.cbxWyswietlKwoty)
        Me.tpgParametry.Controls.Add(Me.cbxAdres)
        Me.tpgParametry.Controls.Add(Me.rbnAdres)
        Me.tpgParametry.Controls.Add(Me.cbxNazwiskoImie)
        Me.tpgParametry.Controls.Add(Me.rbnJednostkaOrganizacyjna)
        Me.tpgParametry.Controls.Add(Me.rbnNazwiskoImie)
        Me.tpgParametry.Controls.Add(Me.rbnLokalizacja)
        Me.tpgParametry.Controls.Add(Me.cbxJednostkaOrganizacyjna)
        Me.tpgParametry.Location = New System.Drawing.Point(4, 22)
        Me.tpgParametry.Name = "tpgParametry"
        Me.tpgParametry.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgParametry.Size = New System.Drawing.Size(413, 318)
        Me.tpgParametry.TabIndex = 0
        Me.tpgParametry.Text = "Parametry"
        Me.tpgParametry.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbnSortujWgDatyPrzyjecia)
        Me.GroupBox1.Controls.Add(Me.rbnSortujWgKSTiNT)
        Me.GroupBox1.Controls.Add(Me.rbnSortujWgNazwy)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 253)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(369, 49)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sortuj wg:"
        '
        'rbnSortujWgDatyPrzyjecia
        '
        Me.rbnSortujWgDatyPrzyjecia.AutoSize = True
        Me.rbnSortujWgDatyPrzyjecia.Location = New System.Drawing.Point(272, 19)
        Me.rbnSortujWgDatyPrzyjecia.Name = "rbnSortujWgDatyPrzyjecia"
        Me.rbnSortujWgDatyPrzyjecia.Size = New System.Drawing.Size(91, 17)
        Me.rbnSortujWgDatyPrzyjecia.TabIndex = 2
        Me.rbnSortujWgDatyPrzyjecia.TabStop = True
        Me.rbnSortujWgDatyPrzyjecia.Text = "Daty przyjęcia"
        Me.rbnSortujWgDatyPrzyjecia.UseVisualStyleBackColor = True
        '
        'rbnSortujWgKSTiNT
        '
        Me.rbnSortujWgKSTiNT.AutoSize = True
        Me.rbnSortujWgKSTiNT.Location = New System.Drawing.Point(131, 19)
        Me.rbnSortujWgKSTiNT.Name = "rbnSortujWgKSTiNT"
        Me.rbnSortujWgKSTiNT.Size = New System.Drawing.Size(103, 17)
        Me.rbnSortujWgKSTiNT.TabIndex = 1
        Me.rbnSortujWgKSTiNT.TabStop = True
        Me.rbnSortujWgKSTiNT.Text = "Numeru KŚTiNT"
        Me.rbnSortujWgKSTiNT.UseVisualStyleBackColor = True
        '
        'rbnSortujWgNazwy
        '
        Me.rbnSortujWgNazwy.AutoSize = True
        Me.rbnSortujWgNazwy.Location = New System.Drawing.Point(23, 19)
        Me.rbnSortujWgNazwy.Name = "rbnSortujWgNazwy"
        Me.rbnSortujWgNazwy.Size = New System.Drawing.Size(57, 17)
        Me.rbnSortujWgNazwy.TabIndex = 0
        Me.rbnSortujWgNazwy.TabStop = True
        Me.rbnSortujWgNazwy.Text = "Nazwy"
        Me.rbnSortujWgNazwy.UseVisualStyleBackColor = True
        '
        'tpgKomisja
        '
        Me.tpgKomisja.Controls.Add(Me.Label5)
        Me.tpgKomisja.Controls.Add(Me.tbxInneOsoby3)
        Me.tpgKomisja.Controls.Add(Me.Label6)
        Me.tpgKomisja.Controls.Add(Me.tbxInneOsoby2)
        Me.tpgKomisja.Controls.Add(Me.Label7)
        Me.tpgKomisja.Controls.Add(Me.tbxInneOsoby1)
        Me.tpgKomisja.Controls.Add(Me.Label8)
        Me.tpgKomisja.Controls.Add(Me.Label4)
        Me.tpgKomisja.Controls.Add(Me.tbxKomisja3)
        Me.tpgKomisja.Controls.Add(Me.Label3)
        Me.tpgKomisja.Controls.Add(Me.tbxKomisja2)
        Me.tpgKomisja.Controls.Add(Me.Label2)
        Me.tpgKomisja.Controls.Add(Me.tbxKomisja1)
        Me.tpgKomisja.Controls.Add(Me.Label1)
        Me.tpgKomisja.Location = New System.Drawing.Point(4, 22)
        Me.tpgKomisja.Name = "tpgKomisja"
        Me.tpgKomisja.Padding = New System.Windows.Forms.Padding(3)
        Me.tpgKomisja.Size = New System.Drawing.Size(413, 318)
        Me.tpgKomisja.TabIndex = 1
        Me.tpgKomisja.Text = "Komisja"
        Me.tpgKomisja.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Inne osoby:"
        '
        'tbxInneOsoby3
        '
        Me.tbxInneOsoby3.Location = New System.Drawing.Point(90, 215)
        Me.tbxInneOsoby3.Name = "tbxInneOsoby3"
        Me.tbxInneOsoby3.Size = New System.Drawing.Size(317, 20)
        Me.tbxInneOsoby3.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Imię i nazwisko"
        '
        'tbxInneOsoby2
        '
        Me.tbxInneOsoby2.Location = New System.Drawing.Point(90, 189)
        Me.tbxInneOsoby2.Name = "tbxInneOsoby2"
        Me.tbxInneOsoby2.Size = New System.Drawing.Size(317, 20)
        Me.tbxInneOsoby2.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Imię i nazwisko"
        '
        'tbxInneOsoby1
        '
        Me.tbxInneOsoby1.Location = New System.Drawing.Point(90, 163)
        Me.tbxInneOsoby1.Name = "tbxInneOsoby1"
        Me.tbxInneOsoby1.Size = New System.Drawing.Size(317, 20)
        Me.tbxInneOsoby1.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Imię i nazwisko"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.Location = New System.Drawing.Point(30, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Komisja:"
        '
        'tbxKomisja3
        '
        Me.tbxKomisja3.Location = New System.Drawing.Point(90, 89)
        Me.tbxKomisja3.Name = "tbxKomisja3"
        Me.tbxKomisja3.Size = New System.Drawing.Size(317, 20)
        Me.tbxKomisja3.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(78, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Imię i nazwisko"
        '
        'tbxKomisja2
        '
        Me.tbxKomisja2.Location = New System.Drawing.Point(90, 63)
        Me.tbxKomisja2.Name = "tbxKomisja2"
        Me.tbxKomisja2.Size = New System.Drawing.Size(317, 20)
        Me.tbxKomisja2.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Imię i nazwisko"
        '
        'tbxKomisja1
        '
        Me.tbxKomisja1.Location = New System.Drawing.Point(90, 37)
        Me.tbxKomisja1.Name = "tbxKomisja1"
        Me.tbxKomisja1.Size = New System.Drawing.Size(317, 20)
        Me.tbxKomisja1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Imię i nazwisko"
        '
        'tspGoraLewa
        '
        Me.tspGoraLewa.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbWykonaj, Me.ToolStripSeparator1})
        Me.tspGoraLewa.Location = New System.Drawing.Point(0, 0)
        Me.tspGoraLewa.Name = "tspGoraLewa"
        Me.tspGoraLewa.Size = New System.Drawing.Size(448, 25)
        Me.tspGoraLewa.TabIndex = 11
        Me.tspGoraLewa.Text = "ToolStrip1"
        '
        'tsbWykonaj
        '
        Me.tsbWykonaj.Image = CType(resources.GetObject("tsbWykonaj.Image"), System.Drawing.Image)
        Me.tsbWykonaj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWykonaj.Name = "tsbWykonaj"
        Me.tsbWykonaj.Size = New System.Drawing.Size(69, 22)
        Me.tsbWykonaj.Text = "Wykonaj"
        Me.tsbWykonaj.ToolTipText = "Wykonaj"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'frmSpisZNaturyParametry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 386)
        Me.Controls.Add(Me.tspGoraLewa)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpisZNaturyParametry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Spis z natury [Parametry]"
        Me.TabControl1.ResumeLayout(False)
        Me.tpgParametry.ResumeLayout(False)
        Me.tpgParametry.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tpgKomisja.ResumeLayout(False)
        Me.tpgKomisja.PerformLayout()
        Me.tspGoraLewa.ResumeLayout(False)
        Me.tspGoraLewa.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rbnLokalizacja As System.Windows.Forms.RadioButton
    Friend WithEvents cbxLokalizacja As System.Windows.Forms.ComboBox
    Friend WithEvents cbxAdres As System.Windows.Forms.ComboBox
    Friend WithEvents rbnAdres As System.Windows.Forms.RadioButton
    Friend WithEvents cbxJednostkaOrganizacyjna As System.Windows.Forms.ComboBox
    Friend WithEvents rbnJednostkaOrganizacyjna As System.Windows.Forms.RadioButton
    Friend WithEvents cbxNazwiskoImie As System.Windows.Forms.ComboBox
    Friend WithEvents rbnNazwiskoImie As System.Windows.Forms.RadioButton
    Friend WithEvents cbxWyswietlKwoty As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpgParametry As System.Windows.Forms.TabPage
    Friend WithEvents tpgKomisja As System.Windows.Forms.TabPage
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxInneOsoby3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxInneOsoby2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tbxInneOsoby1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxKomisja3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxKomisja2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxKomisja1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tspGoraLewa As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbWykonaj As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbnSortujWgNazwy As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSortujWgKSTiNT As System.Windows.Forms.RadioButton
    Friend WithEvents rbnSortujWgDatyPrzyjecia As System.Windows.Forms.RadioButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
