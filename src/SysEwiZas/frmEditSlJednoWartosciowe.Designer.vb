<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSlJednoWartosciowe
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvSlownikiJednowartosciowe = New System.Windows.Forms.DataGridView
        Me.WartoscSlownikiJednowartosciowe = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvSlownikiJednowartosciowe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvSlownikiJednowartosciowe
        '
        Me.dgvSlownikiJednowartosciowe.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.dgvSlownikiJednowartosciowe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSlownikiJednowartosciowe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSlownikiJednowartosciowe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.WartoscSlownikiJednowartosciowe})
        Me.dgvSlownikiJednowartosciowe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSlownikiJednowartosciowe.Location = New System.Drawing.Point(0, 0)
        Me.dgvSlownikiJednowartosciowe.MultiSelect = False
        Me.dgvSlownikiJednowartosciowe.Name = "dgvSlownikiJednowartosciowe"
        Me.dgvSlownikiJednowartosciowe.RowHeadersWidth = 31
        Me.dgvSlownikiJednowartosciowe.Size = New System.Drawing.Size(494, 360)
        Me.dgvSlownikiJednowartosciowe.TabIndex = 0
        '
        'WartoscSlownikiJednowartosciowe
        '
        Me.WartoscSlownikiJednowartosciowe.DataPropertyName = "Wartosc"
        Me.WartoscSlownikiJednowartosciowe.HeaderText = "Wartość"
        Me.WartoscSlownikiJednowartosciowe.Name = "WartoscSlownikiJednowartosciowe"
        Me.WartoscSlownikiJednowartosciowe.Width = 440
        '
        'frmEditSlJednoWartosciowe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 360)
        Me.Controls.Add(Me.dgvSlownikiJednowartosciowe)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEditSlJednoWartosciowe"
        Me.Text = "Słownik"
        Me.TopMost = True
        CType(Me.dgvSlownikiJednowartosciowe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvSlownikiJednowartosciowe As System.Windows.Forms.DataGridView
    Friend WithEvents WartoscSlownikiJednowartosciowe As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
