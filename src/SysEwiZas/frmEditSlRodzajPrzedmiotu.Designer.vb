<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSlRodzajPrzedmiotu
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvtSlRodzajPrzedmiotu = New System.Windows.Forms.DataGridView()
        Me.RodzajPrzedmiotuSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrKSTSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NrKSNTSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParagrafKSTSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ParagrafKSNTSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.JmSlRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvtSlRodzajPrzedmiotu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvtSlRodzajPrzedmiotu
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.dgvtSlRodzajPrzedmiotu.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvtSlRodzajPrzedmiotu.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvtSlRodzajPrzedmiotu.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RodzajPrzedmiotuSlRP, Me.NrKSTSlRP, Me.NrKSNTSlRP, Me.ParagrafKSTSlRP, Me.ParagrafKSNTSlRP, Me.JmSlRP})
        Me.dgvtSlRodzajPrzedmiotu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvtSlRodzajPrzedmiotu.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvtSlRodzajPrzedmiotu.Location = New System.Drawing.Point(0, 0)
        Me.dgvtSlRodzajPrzedmiotu.MultiSelect = False
        Me.dgvtSlRodzajPrzedmiotu.Name = "dgvtSlRodzajPrzedmiotu"
        Me.dgvtSlRodzajPrzedmiotu.Size = New System.Drawing.Size(858, 389)
        Me.dgvtSlRodzajPrzedmiotu.TabIndex = 0
        '
        'RodzajPrzedmiotuSlRP
        '
        Me.RodzajPrzedmiotuSlRP.DataPropertyName = "RodzajPrzedmiotu"
        Me.RodzajPrzedmiotuSlRP.HeaderText = "Rodzaj przedmiotu"
        Me.RodzajPrzedmiotuSlRP.Name = "RodzajPrzedmiotuSlRP"
        Me.RodzajPrzedmiotuSlRP.Width = 340
        '
        'NrKSTSlRP
        '
        Me.NrKSTSlRP.DataPropertyName = "NrKST"
        Me.NrKSTSlRP.HeaderText = "Nr KST"
        Me.NrKSTSlRP.Name = "NrKSTSlRP"
        '
        'NrKSNTSlRP
        '
        Me.NrKSNTSlRP.DataPropertyName = "NrKSNT"
        Me.NrKSNTSlRP.HeaderText = "Nr KSNT"
        Me.NrKSNTSlRP.Name = "NrKSNTSlRP"
        '
        'ParagrafKSTSlRP
        '
        Me.ParagrafKSTSlRP.DataPropertyName = "ParagrafKST"
        Me.ParagrafKSTSlRP.HeaderText = "Paragraf KST"
        Me.ParagrafKSTSlRP.Name = "ParagrafKSTSlRP"
        '
        'ParagrafKSNTSlRP
        '
        Me.ParagrafKSNTSlRP.DataPropertyName = "ParagrafKSNT"
        Me.ParagrafKSNTSlRP.HeaderText = "Paragraf KSNT"
        Me.ParagrafKSNTSlRP.Name = "ParagrafKSNTSlRP"
        Me.ParagrafKSNTSlRP.Width = 110
        '
        'JmSlRP
        '
        Me.JmSlRP.DataPropertyName = "Jm"
        Me.JmSlRP.HeaderText = "Jm"
        Me.JmSlRP.Name = "JmSlRP"
        Me.JmSlRP.Width = 50
        '
        'tsbEditSlRodzajPrzedmiotu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 389)
        Me.Controls.Add(Me.dgvtSlRodzajPrzedmiotu)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "tsbEditSlRodzajPrzedmiotu"
        Me.Text = "Słownik [Rodzaj przedmiotu]"
        Me.TopMost = True
        CType(Me.dgvtSlRodzajPrzedmiotu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgvtSlRodzajPrzedmiotu As System.Windows.Forms.DataGridView
    Friend WithEvents RodzajPrzedmiotuSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrKSTSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NrKSNTSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParagrafKSTSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParagrafKSNTSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents JmSlRP As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
