<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKwotaOdpisówAmartyzacja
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
        Me.btnOK = New System.Windows.Forms.Button
        Me.rbtMiesiecznie = New System.Windows.Forms.RadioButton
        Me.rbtRocznie = New System.Windows.Forms.RadioButton
        Me.cbxRok = New System.Windows.Forms.ComboBox
        Me.cbxMiesiac = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMiesiac = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(307, 98)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(97, 37)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'rbtMiesiecznie
        '
        Me.rbtMiesiecznie.AutoSize = True
        Me.rbtMiesiecznie.Location = New System.Drawing.Point(24, 36)
        Me.rbtMiesiecznie.Name = "rbtMiesiecznie"
        Me.rbtMiesiecznie.Size = New System.Drawing.Size(80, 17)
        Me.rbtMiesiecznie.TabIndex = 11
        Me.rbtMiesiecznie.Text = "Miesięcznie"
        Me.rbtMiesiecznie.UseVisualStyleBackColor = True
        '
        'rbtRocznie
        '
        Me.rbtRocznie.AutoSize = True
        Me.rbtRocznie.Checked = True
        Me.rbtRocznie.Location = New System.Drawing.Point(24, 77)
        Me.rbtRocznie.Name = "rbtRocznie"
        Me.rbtRocznie.Size = New System.Drawing.Size(64, 17)
        Me.rbtRocznie.TabIndex = 12
        Me.rbtRocznie.TabStop = True
        Me.rbtRocznie.Text = "Rocznie"
        Me.rbtRocznie.UseVisualStyleBackColor = True
        '
        'cbxRok
        '
        Me.cbxRok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxRok.FormattingEnabled = True
        Me.cbxRok.Items.AddRange(New Object() {"1993", "2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015"})
        Me.cbxRok.Location = New System.Drawing.Point(147, 55)
        Me.cbxRok.Name = "cbxRok"
        Me.cbxRok.Size = New System.Drawing.Size(59, 21)
        Me.cbxRok.TabIndex = 13
        '
        'cbxMiesiac
        '
        Me.cbxMiesiac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxMiesiac.Enabled = False
        Me.cbxMiesiac.FormattingEnabled = True
        Me.cbxMiesiac.Items.AddRange(New Object() {"styczeń", "luty", "marzec", "kwiecień", "maj", "czerwiec", "lipiec", "sierpień", "wrzesień", "pażdziernik", "listopad", "grudzień"})
        Me.cbxMiesiac.Location = New System.Drawing.Point(281, 55)
        Me.cbxMiesiac.Name = "cbxMiesiac"
        Me.cbxMiesiac.Size = New System.Drawing.Size(123, 21)
        Me.cbxMiesiac.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(114, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Rok"
        '
        'lblMiesiac
        '
        Me.lblMiesiac.AutoSize = True
        Me.lblMiesiac.Enabled = False
        Me.lblMiesiac.Location = New System.Drawing.Point(232, 58)
        Me.lblMiesiac.Name = "lblMiesiac"
        Me.lblMiesiac.Size = New System.Drawing.Size(43, 13)
        Me.lblMiesiac.TabIndex = 16
        Me.lblMiesiac.Text = "Miesiąc"
        '
        'frmKwotaOdpisówAmartyzacja
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 147)
        Me.Controls.Add(Me.lblMiesiac)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbxMiesiac)
        Me.Controls.Add(Me.cbxRok)
        Me.Controls.Add(Me.rbtRocznie)
        Me.Controls.Add(Me.rbtMiesiecznie)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKwotaOdpisówAmartyzacja"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parametry zestawienia kwot  odpisów amartyzacja"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents rbtMiesiecznie As System.Windows.Forms.RadioButton
    Friend WithEvents rbtRocznie As System.Windows.Forms.RadioButton
    Friend WithEvents cbxRok As System.Windows.Forms.ComboBox
    Friend WithEvents cbxMiesiac As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMiesiac As System.Windows.Forms.Label
End Class
