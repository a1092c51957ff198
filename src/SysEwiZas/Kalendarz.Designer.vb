<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kalendarz
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.btnUsun = New System.Windows.Forms.Button
        Me.tbxDataToText = New System.Windows.Forms.TextBox
        Me.btnRozwin = New System.Windows.Forms.Button
        Me.mcaKalendarz = New System.Windows.Forms.MonthCalendar
        Me.SuspendLayout()
        '
        'btnUsun
        '
        Me.btnUsun.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnUsun.Location = New System.Drawing.Point(173, 167)
        Me.btnUsun.Name = "btnUsun"
        Me.btnUsun.Size = New System.Drawing.Size(40, 20)
        Me.btnUsun.TabIndex = 3
        Me.btnUsun.Text = "Usuń"
        Me.btnUsun.UseVisualStyleBackColor = True
        Me.btnUsun.Visible = False
        '
        'tbxDataToText
        '
        Me.tbxDataToText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbxDataToText.Location = New System.Drawing.Point(9, 3)
        Me.tbxDataToText.Name = "tbxDataToText"
        Me.tbxDataToText.Size = New System.Drawing.Size(181, 20)
        Me.tbxDataToText.TabIndex = 0
        '
        'btnRozwin
        '
        Me.btnRozwin.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRozwin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnRozwin.Location = New System.Drawing.Point(196, 3)
        Me.btnRozwin.Name = "btnRozwin"
        Me.btnRozwin.Size = New System.Drawing.Size(17, 20)
        Me.btnRozwin.TabIndex = 1
        Me.btnRozwin.Text = "V"
        Me.btnRozwin.UseVisualStyleBackColor = True
        '
        'mcaKalendarz
        '
        Me.mcaKalendarz.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcaKalendarz.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.mcaKalendarz.Location = New System.Drawing.Point(9, 25)
        Me.mcaKalendarz.MaxSelectionCount = 1
        Me.mcaKalendarz.Name = "mcaKalendarz"
        Me.mcaKalendarz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.mcaKalendarz.TabIndex = 2
        Me.mcaKalendarz.TabStop = False
        Me.mcaKalendarz.Visible = False
        '
        'Kalendarz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.mcaKalendarz)
        Me.Controls.Add(Me.btnRozwin)
        Me.Controls.Add(Me.tbxDataToText)
        Me.Controls.Add(Me.btnUsun)
        Me.Name = "Kalendarz"
        Me.Size = New System.Drawing.Size(221, 196)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnUsun As System.Windows.Forms.Button
    Friend WithEvents tbxDataToText As System.Windows.Forms.TextBox
    Friend WithEvents btnRozwin As System.Windows.Forms.Button
    Friend WithEvents mcaKalendarz As System.Windows.Forms.MonthCalendar

End Class
