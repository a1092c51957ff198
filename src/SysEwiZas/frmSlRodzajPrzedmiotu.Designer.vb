<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSlRodzajPrzedmiotu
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxRodzajPrzedmiotu = New System.Windows.Forms.TextBox()
        Me.tbxNrKST = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbxNrKSNT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tbxParagrafKSNT = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tbxParagrafKST = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tbxJm = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnZapisz = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblKSTOpis = New System.Windows.Forms.Label()
        Me.tbxStawkaRocznaAmortyzacji = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Rodzaj przedmiotu"
        '
        'tbxRodzajPrzedmiotu
        '
        Me.tbxRodzajPrzedmiotu.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxRodzajPrzedmiotu.Location = New System.Drawing.Point(112, 6)
        Me.tbxRodzajPrzedmiotu.Name = "tbxRodzajPrzedmiotu"
        Me.tbxRodzajPrzedmiotu.Size = New System.Drawing.Size(300, 20)
        Me.tbxRodzajPrzedmiotu.TabIndex = 0
        '
        'tbxNrKST
        '
        Me.tbxNrKST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrKST.Location = New System.Drawing.Point(112, 32)
        Me.tbxNrKST.MaxLength = 3
        Me.tbxNrKST.Name = "tbxNrKST"
        Me.tbxNrKST.Size = New System.Drawing.Size(65, 20)
        Me.tbxNrKST.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.tbxNrKST, "Nr wg. Klasyfikacji Środków Trwałych")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(58, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nr KŚT"
        Me.ToolTip1.SetToolTip(Me.Label2, "Nr wg. Klasyfikacji Środków Trwałych")
        '
        'tbxNrKSNT
        '
        Me.tbxNrKSNT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxNrKSNT.Location = New System.Drawing.Point(112, 117)
        Me.tbxNrKSNT.MaxLength = 10
        Me.tbxNrKSNT.Name = "tbxNrKSNT"
        Me.tbxNrKSNT.Size = New System.Drawing.Size(65, 20)
        Me.tbxNrKSNT.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.tbxNrKSNT, "Nr dla środków nie trwałych")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(58, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Nr KŚNT"
        Me.ToolTip1.SetToolTip(Me.Label3, "Nr dla środków nie trwałych")
        '
        'tbxParagrafKSNT
        '
        Me.tbxParagrafKSNT.Location = New System.Drawing.Point(351, 117)
        Me.tbxParagrafKSNT.Name = "tbxParagrafKSNT"
        Me.tbxParagrafKSNT.Size = New System.Drawing.Size(61, 20)
        Me.tbxParagrafKSNT.TabIndex = 6
        Me.tbxParagrafKSNT.Text = "4210"
        Me.ToolTip1.SetToolTip(Me.tbxParagrafKSNT, "Paragraf gdy środek nie trwały")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(266, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Paragraf KŚNT"
        Me.ToolTip1.SetToolTip(Me.Label4, "Paragraf gdy środek nie trwały")
        '
        'tbxParagrafKST
        '
        Me.tbxParagrafKST.Location = New System.Drawing.Point(351, 32)
        Me.tbxParagrafKST.Name = "tbxParagrafKST"
        Me.tbxParagrafKST.Size = New System.Drawing.Size(61, 20)
        Me.tbxParagrafKST.TabIndex = 2
        Me.tbxParagrafKST.Text = "6060"
        Me.ToolTip1.SetToolTip(Me.tbxParagrafKST, "Paragraf gdy środek nie trwały")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.Location = New System.Drawing.Point(262, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Paragraf KŚT"
        Me.ToolTip1.SetToolTip(Me.Label5, "Paragraf gdy środek trwały")
        '
        'tbxJm
        '
        Me.tbxJm.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxJm.Location = New System.Drawing.Point(112, 161)
        Me.tbxJm.Name = "tbxJm"
        Me.tbxJm.Size = New System.Drawing.Size(63, 20)
        Me.tbxJm.TabIndex = 7
        Me.tbxJm.Text = "SZT"
        Me.ToolTip1.SetToolTip(Me.tbxJm, "Paragraf gdy środek nie trwały")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label9.Location = New System.Drawing.Point(46, 55)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Opis KŚT"
        Me.ToolTip1.SetToolTip(Me.Label9, "Nr wg. Klasyfikacji Środków Trwałych")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.Location = New System.Drawing.Point(187, 81)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(158, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Stawka roczna amortyzacji"
        Me.ToolTip1.SetToolTip(Me.Label10, "Nr wg. Klasyfikacji Środków Trwałych")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 164)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(98, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Jednostka miary"
        '
        'btnZapisz
        '
        Me.btnZapisz.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnZapisz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnZapisz.Location = New System.Drawing.Point(269, 149)
        Me.btnZapisz.Name = "btnZapisz"
        Me.btnZapisz.Size = New System.Drawing.Size(143, 43)
        Me.btnZapisz.TabIndex = 8
        Me.btnZapisz.Text = "Zapisz"
        Me.btnZapisz.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Firebrick
        Me.Label7.Location = New System.Drawing.Point(183, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "np. 491"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Firebrick
        Me.Label8.Location = New System.Drawing.Point(183, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "np. XVI-50"
        '
        'lblKSTOpis
        '
        Me.lblKSTOpis.BackColor = System.Drawing.Color.Azure
        Me.lblKSTOpis.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblKSTOpis.ForeColor = System.Drawing.Color.Black
        Me.lblKSTOpis.Location = New System.Drawing.Point(112, 55)
        Me.lblKSTOpis.Name = "lblKSTOpis"
        Me.lblKSTOpis.Size = New System.Drawing.Size(300, 20)
        Me.lblKSTOpis.TabIndex = 3
        '
        'tbxStawkaRocznaAmortyzacji
        '
        Me.tbxStawkaRocznaAmortyzacji.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbxStawkaRocznaAmortyzacji.Location = New System.Drawing.Point(351, 78)
        Me.tbxStawkaRocznaAmortyzacji.MaxLength = 6
        Me.tbxStawkaRocznaAmortyzacji.Name = "tbxStawkaRocznaAmortyzacji"
        Me.tbxStawkaRocznaAmortyzacji.Size = New System.Drawing.Size(45, 20)
        Me.tbxStawkaRocznaAmortyzacji.TabIndex = 4
        Me.tbxStawkaRocznaAmortyzacji.Text = "20,00"
        Me.tbxStawkaRocznaAmortyzacji.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(397, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(15, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "%"
        '
        'frmSlRodzajPrzedmiotu
        '
        Me.AcceptButton = Me.btnZapisz
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 204)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.tbxStawkaRocznaAmortyzacji)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblKSTOpis)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btnZapisz)
        Me.Controls.Add(Me.tbxJm)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.tbxParagrafKSNT)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.tbxParagrafKST)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.tbxNrKSNT)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tbxNrKST)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbxRodzajPrzedmiotu)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSlRodzajPrzedmiotu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Słownik [Rodzaj przedmiotu]"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbxRodzajPrzedmiotu As System.Windows.Forms.TextBox
    Friend WithEvents tbxNrKST As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxNrKSNT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tbxParagrafKSNT As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tbxParagrafKST As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents tbxJm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnZapisz As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblKSTOpis As System.Windows.Forms.Label
    Friend WithEvents tbxStawkaRocznaAmortyzacji As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label

End Class
