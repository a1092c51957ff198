''' <summary>
''' A search dialog that records the typed text and the chosen field, which callers read back
''' through the SzukanyTekst and SzukanePole properties.
''' </summary>
Public Class frmSzukajKsiegaInwentarzowa

    Dim SzukanyTekst_, SzukanePole_ As String

    Property SzukanyTekst() As String
        Get
            Return SzukanyTekst_
        End Get
        Set(ByVal Value As String)
            SzukanyTekst_ = Value
        End Set
    End Property

    Property SzukanePole() As String
        Get
            Return SzukanePole_
        End Get
        Set(ByVal Value As String)
            SzukanePole_ = Value
        End Set
    End Property

    Private Sub frmSzukajKsiegaInwentarzowa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cbxPole.Text = "Pozycja KŚTiNT"
        ' The field defaults here too, so SzukanePole already holds it even if OK is never
        ' clicked.
        SzukanePole_ = "Pozycja KŚTiNT"
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only OK captures the inputs; otherwise SzukanyTekst keeps its earlier value.
        SzukanyTekst_ = Me.tbxTekst.Text
        SzukanePole_ = Me.cbxPole.Text
    End Sub
End Class
