<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTesty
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnAddColumn = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnAddColumnToAmortyzacja = New System.Windows.Forms.Button()
        Me.btnUsunRelacje = New System.Windows.Forms.Button()
        Me.btnModyfikujKontakty = New System.Windows.Forms.Button()
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów = New System.Windows.Forms.Button()
        Me.btnAkualizujSlownikKST = New System.Windows.Forms.Button()
        Me.btnZaznaczZasobyIT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnAddColumn
        '
        Me.btnAddColumn.Enabled = False
        Me.btnAddColumn.Location = New System.Drawing.Point(12, 12)
        Me.btnAddColumn.Name = "btnAddColumn"
        Me.btnAddColumn.Size = New System.Drawing.Size(329, 23)
        Me.btnAddColumn.TabIndex = 0
        Me.btnAddColumn.Text = "Add Column StawkaRocznaAmortyzacji to SlRodzajPrzedmiotu"
        Me.ToolTip1.SetToolTip(Me.btnAddColumn, "Słownik SlRodzajPrzedmiotu")
        Me.btnAddColumn.UseVisualStyleBackColor = True
        '
        'btnAddColumnToAmortyzacja
        '
        Me.btnAddColumnToAmortyzacja.Enabled = False
        Me.btnAddColumnToAmortyzacja.Location = New System.Drawing.Point(12, 41)
        Me.btnAddColumnToAmortyzacja.Name = "btnAddColumnToAmortyzacja"
        Me.btnAddColumnToAmortyzacja.Size = New System.Drawing.Size(329, 23)
        Me.btnAddColumnToAmortyzacja.TabIndex = 1
        Me.btnAddColumnToAmortyzacja.Text = "Amortyzacja zmiany w strukturze bazy"
        Me.btnAddColumnToAmortyzacja.UseVisualStyleBackColor = True
        '
        'btnUsunRelacje
        '
        Me.btnUsunRelacje.Enabled = False
        Me.btnUsunRelacje.Location = New System.Drawing.Point(12, 86)
        Me.btnUsunRelacje.Name = "btnUsunRelacje"
        Me.btnUsunRelacje.Size = New System.Drawing.Size(169, 22)
        Me.btnUsunRelacje.TabIndex = 3
        Me.btnUsunRelacje.Text = "Usuń relacje"
        Me.btnUsunRelacje.UseVisualStyleBackColor = True
        '
        'btnModyfikujKontakty
        '
        Me.btnModyfikujKontakty.Enabled = False
        Me.btnModyfikujKontakty.Location = New System.Drawing.Point(12, 114)
        Me.btnModyfikujKontakty.Name = "btnModyfikujKontakty"
        Me.btnModyfikujKontakty.Size = New System.Drawing.Size(169, 23)
        Me.btnModyfikujKontakty.TabIndex = 4
        Me.btnModyfikujKontakty.Text = "Modyfikuj Kontakty"
        Me.btnModyfikujKontakty.UseVisualStyleBackColor = True
        '
        'btnAddColumnToPrzedmiotAdresyKontrahentów
        '
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.Enabled = False
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.Location = New System.Drawing.Point(12, 143)
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.Name = "btnAddColumnToPrzedmiotAdresyKontrahentów"
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.Size = New System.Drawing.Size(169, 23)
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.TabIndex = 5
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.Text = "Przedmiot zmiany w strukturze bazy a adresy kontrahentów"
        Me.btnAddColumnToPrzedmiotAdresyKontrahentów.UseVisualStyleBackColor = True
        '
        'btnAkualizujSlownikKST
        '
        Me.btnAkualizujSlownikKST.Enabled = False
        Me.btnAkualizujSlownikKST.Location = New System.Drawing.Point(187, 85)
        Me.btnAkualizujSlownikKST.Name = "btnAkualizujSlownikKST"
        Me.btnAkualizujSlownikKST.Size = New System.Drawing.Size(154, 23)
        Me.btnAkualizujSlownikKST.TabIndex = 6
        Me.btnAkualizujSlownikKST.Text = "Akualizuj słownik KST"
        Me.btnAkualizujSlownikKST.UseVisualStyleBackColor = True
        '
        'btnZaznaczZasobyIT
        '
        Me.btnZaznaczZasobyIT.Location = New System.Drawing.Point(187, 114)
        Me.btnZaznaczZasobyIT.Name = "btnZaznaczZasobyIT"
        Me.btnZaznaczZasobyIT.Size = New System.Drawing.Size(154, 23)
        Me.btnZaznaczZasobyIT.TabIndex = 7
        Me.btnZaznaczZasobyIT.Text = "Zaznacz Zasoby IT"
        Me.btnZaznaczZasobyIT.UseVisualStyleBackColor = True
        '
        'frmTesty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 264)
        Me.Controls.Add(Me.btnZaznaczZasobyIT)
        Me.Controls.Add(Me.btnAkualizujSlownikKST)
        Me.Controls.Add(Me.btnAddColumnToPrzedmiotAdresyKontrahentów)
        Me.Controls.Add(Me.btnModyfikujKontakty)
        Me.Controls.Add(Me.btnUsunRelacje)
        Me.Controls.Add(Me.btnAddColumnToAmortyzacja)
        Me.Controls.Add(Me.btnAddColumn)
        Me.Name = "frmTesty"
        Me.Text = "frmTesty"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAddColumn As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAddColumnToAmortyzacja As System.Windows.Forms.Button
    Friend WithEvents btnUsunRelacje As System.Windows.Forms.Button
    Friend WithEvents btnModyfikujKontakty As System.Windows.Forms.Button
    Friend WithEvents btnAddColumnToPrzedmiotAdresyKontrahentów As System.Windows.Forms.Button
    Friend WithEvents btnAkualizujSlownikKST As System.Windows.Forms.Button
    Friend WithEvents btnZaznaczZasobyIT As System.Windows.Forms.Button
End Class
