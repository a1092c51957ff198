<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSlKontakty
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvSlKontakty = New System.Windows.Forms.DataGridView
        Me.NazwaSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OsobaSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TelefonFaxSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.EmailSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.WwwSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UwagiSlKontakty = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvSlKontakty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvSlKontakty
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Azure
        Me.dgvSlKontakty.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSlKontakty.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSlKontakty.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NazwaSlKontakty, Me.OsobaSlKontakty, Me.TelefonFaxSlKontakty, Me.EmailSlKontakty, Me.WwwSlKontakty, Me.UwagiSlKontakty})
        Me.dgvSlKontakty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSlKontakty.Location = New System.Drawing.Point(0, 0)
        Me.dgvSlKontakty.Name = "dgvSlKontakty"
        Me.dgvSlKontakty.Size = New System.Drawing.Size(898, 337)
        Me.dgvSlKontakty.TabIndex = 0
        '
        'NazwaSlKontakty
        '
        Me.NazwaSlKontakty.DataPropertyName = "Nazwa"
        Me.NazwaSlKontakty.HeaderText = "Nazwa"
        Me.NazwaSlKontakty.Name = "NazwaSlKontakty"
        Me.NazwaSlKontakty.Width = 320
        '
        'OsobaSlKontakty
        '
        Me.OsobaSlKontakty.DataPropertyName = "Osoba"
        Me.OsobaSlKontakty.HeaderText = "Osoba"
        Me.OsobaSlKontakty.Name = "OsobaSlKontakty"
        Me.OsobaSlKontakty.Width = 180
        '
        'TelefonFaxSlKontakty
        '
        Me.TelefonFaxSlKontakty.DataPropertyName = "TelefonFax"
        Me.TelefonFaxSlKontakty.HeaderText = "Telefon/Fax"
        Me.TelefonFaxSlKontakty.Name = "TelefonFaxSlKontakty"
        '
        'EmailSlKontakty
        '
        Me.EmailSlKontakty.DataPropertyName = "Email"
        Me.EmailSlKontakty.HeaderText = "E-mail"
        Me.EmailSlKontakty.Name = "EmailSlKontakty"
        Me.EmailSlKontakty.Width = 160
        '
        'WwwSlKontakty
        '
        Me.WwwSlKontakty.DataPropertyName = "Www"
        Me.WwwSlKontakty.HeaderText = "Strona www"
        Me.WwwSlKontakty.Name = "WwwSlKontakty"
        Me.WwwSlKontakty.Width = 220
        '
        'UwagiSlKontakty
        '
        Me.UwagiSlKontakty.DataPropertyName = "Uwagi"
        Me.UwagiSlKontakty.HeaderText = "Uwagi"
        Me.UwagiSlKontakty.Name = "UwagiSlKontakty"
        Me.UwagiSlKontakty.Width = 200
        '
        'frmEditSlKontakty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(898, 337)
        Me.Controls.Add(Me.dgvSlKontakty)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditSlKontakty"
        Me.Text = "Kontakty"
        Me.TopMost = True
        CType(Me.dgvSlKontakty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSlKontakty As System.Windows.Forms.DataGridView
    Friend WithEvents NazwaSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OsobaSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TelefonFaxSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WwwSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UwagiSlKontakty As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
