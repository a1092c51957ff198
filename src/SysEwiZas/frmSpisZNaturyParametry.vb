''' <summary>
''' Collects the parameters for a physical-count listing: one filter chosen among location, address,
''' organisational unit or person, a flag for showing amounts, a sort order, and the names of up to
''' three commission members and three other persons. Each filter has a radio button and a combo box
''' bound to a dictionary table in dsEwiZas. Only the combo box for the checked radio button is
''' visible. Pressing tsbWykonaj copies the choices into private fields, sets DialogOK_ and closes
''' the form. The caller then reads the read-only properties and should check DialogOK first.
''' </summary>
Public Class frmSpisZNaturyParametry
    ''' <summary>
    ''' Apart from WyswietlKwoty_ and DialogOK_, these fields are written only in tsbWykonaj_Click,
    ''' so the properties carry the user's choices only after that command has run.
    ''' </summary>
    Private Lokalizacja_ As String
    Private Adres_ As String
    Private JednostkaOrganizacyjna_ As String
    Private NazwiskoImie_ As String
    Private WyswietlKwoty_ As Boolean
    Private Sortuj_ As String
    Private DialogOK_ As Boolean
    Private Komisja1_ As String
    Private Komisja2_ As String
    Private Komisja3_ As String
    Private InneOsoby1_ As String
    Private InneOsoby2_ As String
    Private InneOsoby3_ As String

    Public ReadOnly Property Lokalizacja() As String
        Get
            Return Lokalizacja_
        End Get
    End Property

    Public ReadOnly Property Adres() As String
        Get
            Return Adres_
        End Get
    End Property

    Public ReadOnly Property JednostkaOrganizacyjna() As String
        Get
            Return JednostkaOrganizacyjna_
        End Get
    End Property

    Public ReadOnly Property NazwiskoImie() As String
        Get
            Return NazwiskoImie_
        End Get
    End Property

    Public ReadOnly Property WyswietlKwoty() As Boolean
        Get
            Return WyswietlKwoty_
        End Get
    End Property

    Public ReadOnly Property Sortuj() As String
        Get
            Return Sortuj_
        End Get
    End Property
    Public ReadOnly Property DialogOK() As Boolean
        Get
            Return DialogOK_
        End Get
    End Property
    Public ReadOnly Property Komisja1() As String
        Get
            Return Komisja1_
        End Get
    End Property
    Public ReadOnly Property Komisja2() As String
        Get
            Return Komisja2_
        End Get
    End Property
    Public ReadOnly Property Komisja3() As String
        Get
            Return Komisja3_
        End Get
    End Property
    Public ReadOnly Property InneOsoby1() As String
        Get
            Return InneOsoby1_
        End Get
    End Property
    Public ReadOnly Property InneOsoby2() As String
        Get
            Return InneOsoby2_
        End Get
    End Property
    Public ReadOnly Property InneOsoby3() As String
        Get
            Return InneOsoby3_
        End Get
    End Property
    Private Sub frmSpisZNaturyParametry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Checking the radio button in code also raises All_CheckedChanged, which hides every
        ' combo box and shows the organisational unit one, so the explicit Visible line is
        ' redundant but harmless.
        rbnJednostkaOrganizacyjna.Checked = True
        cbxJednostkaOrganizacyjna.Visible = True
        rbnSortujWgNazwy.Checked = True

        ' Each combo box lists the Wartosc column of its dictionary table's DefaultView, and its
        ' Text is what tsbWykonaj_Click reads later.
        cbxLokalizacja.DataSource = dsEwiZas.Tables("dtSlLokalizacja").DefaultView
        cbxLokalizacja.DisplayMember = "Wartosc"
        cbxAdres.DataSource = dsEwiZas.Tables("dtSlAdres").DefaultView
        cbxAdres.DisplayMember = "Wartosc"
        cbxJednostkaOrganizacyjna.DataSource = dsEwiZas.Tables("dtSlJednostkaOrganizacyjna").DefaultView
        cbxJednostkaOrganizacyjna.DisplayMember = "Wartosc"
        cbxNazwiskoImie.DataSource = dsEwiZas.Tables("dtSlNazwiskoImie").DefaultView
        cbxNazwiskoImie.DisplayMember = "Wartosc"

        ' Reset on every load, so closing the form any way other than tsbWykonaj reports that the
        ' dialog was not confirmed.
        DialogOK_ = False
    End Sub

    ''' <summary>
    ''' Shared by all four filter radio buttons, so exactly one combo box stays visible after each
    ''' switch.
    ''' </summary>
    Private Sub All_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) _
    Handles rbnLokalizacja.CheckedChanged, rbnAdres.CheckedChanged, _
    rbnJednostkaOrganizacyjna.CheckedChanged, rbnNazwiskoImie.CheckedChanged

        cbxLokalizacja.Visible = False
        cbxAdres.Visible = False
        cbxJednostkaOrganizacyjna.Visible = False
        cbxNazwiskoImie.Visible = False

        ' Matches the control's Name, so renaming a radio button without updating these strings
        ' would leave every combo box hidden.
        Select Case CType(sender, Control).Name
            Case "rbnLokalizacja"
                cbxLokalizacja.Visible = True
            Case "rbnAdres"
                cbxAdres.Visible = True
            Case "rbnJednostkaOrganizacyjna"
                cbxJednostkaOrganizacyjna.Visible = True
            Case "rbnNazwiskoImie"
                cbxNazwiskoImie.Visible = True
        End Select
    End Sub

    Private Sub cbxWyswietlKwoty_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbxWyswietlKwoty.CheckedChanged
        ' Updated on every toggle rather than when the command runs, so the property follows the
        ' checkbox live.
        WyswietlKwoty_ = cbxWyswietlKwoty.Checked
    End Sub

    Private Sub tsbWykonaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbWykonaj.Click
        ' Only the filter whose radio button is checked receives its combo box text and the other
        ' three become empty strings, e.g. with rbnAdres checked only Adres holds a value.
        If rbnLokalizacja.Checked = True Then Lokalizacja_ = cbxLokalizacja.Text _
        Else Lokalizacja_ = ""

        If rbnAdres.Checked = True Then Adres_ = cbxAdres.Text _
        Else Adres_ = ""

        If rbnJednostkaOrganizacyjna.Checked = True Then JednostkaOrganizacyjna_ = cbxJednostkaOrganizacyjna.Text _
        Else JednostkaOrganizacyjna_ = ""

        If rbnNazwiskoImie.Checked = True Then NazwiskoImie_ = cbxNazwiskoImie.Text _
        Else NazwiskoImie_ = ""

        ' Produces one of three fixed sort strings, and the middle one names two fields separated
        ' by a comma.
        If rbnSortujWgNazwy.Checked = True Then Sortuj_ = "Nazwa" _
        Else If rbnSortujWgKSTiNT.Checked = True Then Sortuj_ = "NrKSTiNT, Pozycja" _
        Else If rbnSortujWgDatyPrzyjecia.Checked = True Then Sortuj_ = "DataNabycja" _
        Else MessageBox.Show("Nie wybrano wartości sortowania.")

        Komisja1_ = tbxKomisja1.Text
        Komisja2_ = tbxKomisja2.Text
        Komisja3_ = tbxKomisja3.Text
        InneOsoby1_ = tbxInneOsoby1.Text
        InneOsoby2_ = tbxInneOsoby2.Text
        InneOsoby3_ = tbxInneOsoby3.Text

        ' Set just before Close so that a caller reading DialogOK after the form closes sees the
        ' confirmed state together with the fields filled above.
        DialogOK_ = True
        Me.Close()
    End Sub

End Class
