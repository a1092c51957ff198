<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditSlKST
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvtSlKST = New System.Windows.Forms.DataGridView
        Me.KodEditSlKST = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.OpisEditSlKST = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgvtSlKST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvtSlKST
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Azure
        Me.dgvtSlKST.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvtSlKST.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvtSlKST.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.KodEditSlKST, Me.OpisEditSlKST})
        Me.dgvtSlKST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvtSlKST.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvtSlKST.Location = New System.Drawing.Point(0, 0)
        Me.dgvtSlKST.MultiSelect = False
        Me.dgvtSlKST.Name = "dgvtSlKST"
        Me.dgvtSlKST.Size = New System.Drawing.Size(622, 458)
        Me.dgvtSlKST.TabIndex = 1
        '
        'KodEditSlKST
        '
        Me.KodEditSlKST.DataPropertyName = "Kod"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.KodEditSlKST.DefaultCellStyle = DataGridViewCellStyle2
        Me.KodEditSlKST.HeaderText = "Kod"
        Me.KodEditSlKST.Name = "KodEditSlKST"
        Me.KodEditSlKST.Width = 60
        '
        'OpisEditSlKST
        '
        Me.OpisEditSlKST.DataPropertyName = "Opis"
        Me.OpisEditSlKST.HeaderText = "Opis"
        Me.OpisEditSlKST.Name = "OpisEditSlKST"
        Me.OpisEditSlKST.Width = 500
        '
        'frmEditSlKST
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(622, 458)
        Me.Controls.Add(Me.dgvtSlKST)
        Me.Name = "frmEditSlKST"
        Me.Text = "Słownik Klasyfikacji Środków Trwałych"
        CType(Me.dgvtSlKST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvtSlKST As System.Windows.Forms.DataGridView
    Friend WithEvents KodEditSlKST As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OpisEditSlKST As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
