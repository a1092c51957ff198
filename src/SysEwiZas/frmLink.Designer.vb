<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLink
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLink))
        Me.tspGornyLewy = New System.Windows.Forms.ToolStrip
        Me.tsbZapisz = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbZapiszZamknij = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbEdytuj = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.llbWartosc = New System.Windows.Forms.LinkLabel
        Me.tbxWartosc = New System.Windows.Forms.TextBox
        Me.btnPlikFoto = New System.Windows.Forms.Button
        Me.ofdPobierzPlik = New System.Windows.Forms.OpenFileDialog
        Me.tspGornyLewy.SuspendLayout()
        Me.SuspendLayout()
        '
        'tspGornyLewy
        '
        Me.tspGornyLewy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbZapisz, Me.ToolStripSeparator1, Me.tsbZapiszZamknij, Me.ToolStripSeparator2, Me.tsbEdytuj, Me.ToolStripSeparator3})
        Me.tspGornyLewy.Location = New System.Drawing.Point(0, 0)
        Me.tspGornyLewy.Name = "tspGornyLewy"
        Me.tspGornyLewy.Size = New System.Drawing.Size(619, 25)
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
        Me.tsbZapiszZamknij.Size = New System.Drawing.Size(110, 22)
        Me.tsbZapiszZamknij.Text = "Zapisz i zamknij"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'tsbEdytuj
        '
        Me.tsbEdytuj.Image = CType(resources.GetObject("tsbEdytuj.Image"), System.Drawing.Image)
        Me.tsbEdytuj.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdytuj.Name = "tsbEdytuj"
        Me.tsbEdytuj.Size = New System.Drawing.Size(60, 22)
        Me.tsbEdytuj.Text = "Edytuj"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'llbWartosc
        '
        Me.llbWartosc.Location = New System.Drawing.Point(12, 44)
        Me.llbWartosc.Name = "llbWartosc"
        Me.llbWartosc.Size = New System.Drawing.Size(549, 43)
        Me.llbWartosc.TabIndex = 19
        Me.llbWartosc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbxWartosc
        '
        Me.tbxWartosc.Location = New System.Drawing.Point(15, 44)
        Me.tbxWartosc.Name = "tbxWartosc"
        Me.tbxWartosc.Size = New System.Drawing.Size(542, 20)
        Me.tbxWartosc.TabIndex = 20
        Me.tbxWartosc.Visible = False
        '
        'btnPlikFoto
        '
        Me.btnPlikFoto.Enabled = False
        Me.btnPlikFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnPlikFoto.Location = New System.Drawing.Point(567, 42)
        Me.btnPlikFoto.Name = "btnPlikFoto"
        Me.btnPlikFoto.Size = New System.Drawing.Size(42, 23)
        Me.btnPlikFoto.TabIndex = 21
        Me.btnPlikFoto.Text = ". . ."
        Me.btnPlikFoto.UseVisualStyleBackColor = True
        Me.btnPlikFoto.Visible = False
        '
        'frmLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 96)
        Me.Controls.Add(Me.btnPlikFoto)
        Me.Controls.Add(Me.tbxWartosc)
        Me.Controls.Add(Me.llbWartosc)
        Me.Controls.Add(Me.tspGornyLewy)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLink"
        Me.Text = "Kontakt"
        Me.TopMost = True
        Me.tspGornyLewy.ResumeLayout(False)
        Me.tspGornyLewy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tspGornyLewy As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbZapisz As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbZapiszZamknij As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbEdytuj As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents llbWartosc As System.Windows.Forms.LinkLabel
    Friend WithEvents tbxWartosc As System.Windows.Forms.TextBox
    Friend WithEvents btnPlikFoto As System.Windows.Forms.Button
    Friend WithEvents ofdPobierzPlik As System.Windows.Forms.OpenFileDialog
End Class
