<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltrujKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbxPole = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbxTekst = New System.Windows.Forms.ComboBox
        Me.cbxSortujNazwa = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(556, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(62, 48)
        Me.btnOK.TabIndex = 9
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Wartość"
        '
        'cbxPole
        '
        Me.cbxPole.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPole.FormattingEnabled = True
        Me.cbxPole.Items.AddRange(New Object() {"<Brak>", "Adres", "Forma nabycja", "Jednostka organizacyjna", "KŚT", "Nazwa", "Nazwisko imie", "Lokalizacja", "Powód likwidacji", "Producent", "Rodzaj przedmiotu", "Stanowiska", "Sprzedawca"})
        Me.cbxPole.Location = New System.Drawing.Point(65, 12)
        Me.cbxPole.Name = "cbxPole"
        Me.cbxPole.Size = New System.Drawing.Size(485, 21)
        Me.cbxPole.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Filtruj wg"
        '
        'cbxTekst
        '
        Me.cbxTekst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxTekst.FormattingEnabled = True
        Me.cbxTekst.Location = New System.Drawing.Point(65, 39)
        Me.cbxTekst.Name = "cbxTekst"
        Me.cbxTekst.Size = New System.Drawing.Size(485, 21)
        Me.cbxTekst.Sorted = True
        Me.cbxTekst.TabIndex = 11
        '
        'cbxSortujNazwa
        '
        Me.cbxSortujNazwa.AutoSize = True
        Me.cbxSortujNazwa.Checked = True
        Me.cbxSortujNazwa.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxSortujNazwa.Location = New System.Drawing.Point(446, 72)
        Me.cbxSortujNazwa.Name = "cbxSortujNazwa"
        Me.cbxSortujNazwa.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbxSortujNazwa.Size = New System.Drawing.Size(104, 17)
        Me.cbxSortujNazwa.TabIndex = 12
        Me.cbxSortujNazwa.Text = "Sortuj po nazwie"
        Me.cbxSortujNazwa.UseVisualStyleBackColor = True
        '
        'frmFiltrujKsiegaInwentarzowa
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 101)
        Me.Controls.Add(Me.cbxSortujNazwa)
        Me.Controls.Add(Me.cbxTekst)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cbxPole)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltrujKsiegaInwentarzowa"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Filtruj [Ksiega Inwentarzowa]"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbxPole As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbxTekst As System.Windows.Forms.ComboBox
    Friend WithEvents cbxSortujNazwa As System.Windows.Forms.CheckBox
End Class
