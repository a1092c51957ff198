<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKontener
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKontener))
        Me.tlsGorny = New System.Windows.Forms.ToolStrip()
        Me.tsbKsiegaInwentarzowa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAmortyzacjaSrodkowTrwalych = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUbezpieczenia = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbZasobyIT = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tstKomunikat = New System.Windows.Forms.ToolStripTextBox()
        Me.tstPrzegladasz = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tlsLewy = New System.Windows.Forms.ToolStrip()
        Me.tsbParametryAplikacji = New System.Windows.Forms.ToolStripButton()
        Me.tsbUprawnienia = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbWyslijUwagi = New System.Windows.Forms.ToolStripButton()
        Me.tsbTesty = New System.Windows.Forms.ToolStripButton()
        Me.tsbOProgramie = New System.Windows.Forms.ToolStripButton()
        Me.tlsDolny = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tlsGorny.SuspendLayout()
        Me.tlsLewy.SuspendLayout()
        Me.tlsDolny.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlsGorny
        '
        Me.tlsGorny.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbKsiegaInwentarzowa, Me.ToolStripSeparator4, Me.tsbAmortyzacjaSrodkowTrwalych, Me.ToolStripSeparator5, Me.tsbUbezpieczenia, Me.ToolStripSeparator6, Me.tsbZasobyIT, Me.ToolStripSeparator2, Me.tstKomunikat, Me.tstPrzegladasz, Me.ToolStripSeparator3})
        resources.ApplyResources(Me.tlsGorny, "tlsGorny")
        Me.tlsGorny.Name = "tlsGorny"
        '
        'tsbKsiegaInwentarzowa
        '
        Me.tsbKsiegaInwentarzowa.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.tsbKsiegaInwentarzowa, "tsbKsiegaInwentarzowa")
        Me.tsbKsiegaInwentarzowa.Name = "tsbKsiegaInwentarzowa"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'tsbAmortyzacjaSrodkowTrwalych
        '
        resources.ApplyResources(Me.tsbAmortyzacjaSrodkowTrwalych, "tsbAmortyzacjaSrodkowTrwalych")
        Me.tsbAmortyzacjaSrodkowTrwalych.Name = "tsbAmortyzacjaSrodkowTrwalych"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'tsbUbezpieczenia
        '
        resources.ApplyResources(Me.tsbUbezpieczenia, "tsbUbezpieczenia")
        Me.tsbUbezpieczenia.Name = "tsbUbezpieczenia"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'tsbZasobyIT
        '
        resources.ApplyResources(Me.tsbZasobyIT, "tsbZasobyIT")
        Me.tsbZasobyIT.Name = "tsbZasobyIT"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'tstKomunikat
        '
        Me.tstKomunikat.BackColor = System.Drawing.Color.LightCyan
        Me.tstKomunikat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tstKomunikat.Name = "tstKomunikat"
        Me.tstKomunikat.ReadOnly = True
        resources.ApplyResources(Me.tstKomunikat, "tstKomunikat")
        '
        'tstPrzegladasz
        '
        Me.tstPrzegladasz.BackColor = System.Drawing.Color.LightCyan
        Me.tstPrzegladasz.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.tstPrzegladasz, "tstPrzegladasz")
        Me.tstPrzegladasz.Name = "tstPrzegladasz"
        Me.tstPrzegladasz.ReadOnly = True
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'tlsLewy
        '
        resources.ApplyResources(Me.tlsLewy, "tlsLewy")
        Me.tlsLewy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbParametryAplikacji, Me.tsbUprawnienia, Me.ToolStripSeparator1, Me.tsbWyslijUwagi, Me.tsbTesty, Me.tsbOProgramie})
        Me.tlsLewy.Name = "tlsLewy"
        '
        'tsbParametryAplikacji
        '
        Me.tsbParametryAplikacji.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbParametryAplikacji, "tsbParametryAplikacji")
        Me.tsbParametryAplikacji.Name = "tsbParametryAplikacji"
        '
        'tsbUprawnienia
        '
        Me.tsbUprawnienia.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbUprawnienia, "tsbUprawnienia")
        Me.tsbUprawnienia.Name = "tsbUprawnienia"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsbWyslijUwagi
        '
        Me.tsbWyslijUwagi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbWyslijUwagi, "tsbWyslijUwagi")
        Me.tsbWyslijUwagi.Name = "tsbWyslijUwagi"
        '
        'tsbTesty
        '
        Me.tsbTesty.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbTesty, "tsbTesty")
        Me.tsbTesty.Name = "tsbTesty"
        '
        'tsbOProgramie
        '
        Me.tsbOProgramie.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.tsbOProgramie, "tsbOProgramie")
        Me.tsbOProgramie.Name = "tsbOProgramie"
        '
        'tlsDolny
        '
        Me.tlsDolny.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        resources.ApplyResources(Me.tlsDolny, "tlsDolny")
        Me.tlsDolny.Name = "tlsDolny"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.DarkRed
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'frmKontener
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlsDolny)
        Me.Controls.Add(Me.tlsLewy)
        Me.Controls.Add(Me.tlsGorny)
        Me.IsMdiContainer = True
        Me.Name = "frmKontener"
        Me.tlsGorny.ResumeLayout(False)
        Me.tlsGorny.PerformLayout()
        Me.tlsLewy.ResumeLayout(False)
        Me.tlsLewy.PerformLayout()
        Me.tlsDolny.ResumeLayout(False)
        Me.tlsDolny.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tlsGorny As System.Windows.Forms.ToolStrip
    Friend WithEvents tlsLewy As System.Windows.Forms.ToolStrip
    Friend WithEvents tlsDolny As System.Windows.Forms.StatusStrip
    Friend WithEvents tsbKsiegaInwentarzowa As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbParametryAplikacji As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUprawnienia As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbWyslijUwagi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbTesty As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAmortyzacjaSrodkowTrwalych As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbZasobyIT As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbOProgramie As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbUbezpieczenia As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tstPrzegladasz As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tstKomunikat As System.Windows.Forms.ToolStripTextBox
End Class
