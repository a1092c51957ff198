''' <summary>
''' Collects a field name and a search text for filtering. Picking a field in cbxPole refills
''' cbxTekst with values from the matching lookup table in dsEwiZas, and btnOK_Click copies both
''' choices into the backing fields. The SzukanePole and SzukanyTekst properties expose those
''' fields, so they hold the user's choices only after OK is clicked. Before that, SzukanePole reads
''' "&lt;Brak&gt;" once the form has loaded. For the KŚT field both values are cut to three
''' characters, so the text holds only the padded code.
''' </summary>
Public Class frmFiltrujKsiegaInwentarzowa

    ''' <summary>
    ''' Stays Nothing until btnOK_Click runs; for KŚT it holds the first three characters of the
    ''' chosen item, trailing spaces included.
    ''' </summary>
    Private SzukanyTekst_ As String
    ''' <summary>
    ''' Set to "&lt;Brak&gt;" on load, so a caller reading it before OK gets that value rather than
    ''' Nothing.
    ''' </summary>
    Private SzukanePole_ As String

    Public Property SzukanyTekst() As String
        Get
            Return SzukanyTekst_
        End Get
        Set(ByVal value As String)
            SzukanyTekst_ = value
        End Set
    End Property

    Public Property SzukanePole() As String
        Get
            Return SzukanePole_
        End Get
        Set(ByVal value As String)
            SzukanePole_ = value
        End Set
    End Property

    Private Sub frmFiltrujKsiegaInwentarzowa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbxPole.Text = "<Brak>"
        SzukanePole_ = "<Brak>"

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' For KŚT only the leading three characters of each text are kept; a shorter text, such as
        ' "" with an empty KŚT list, is kept whole.
        If cbxPole.Text.IndexOf("KŚT") > -1 Then
            ' The IndexOf test ensures the text is at least three characters long, so Substring(0,
            ' 3) cannot run past its end.
            SzukanePole_ = cbxPole.Text.Substring(0, 3)
            ' With Kod "5" the list item is "5   Opis" (the code padded to three, then a space),
            ' so Left keeps "5  ", which is the padded code with its trailing spaces.
            SzukanyTekst_ = Strings.Left(cbxTekst.Text, 3)
        Else
            SzukanePole_ = cbxPole.Text
            SzukanyTekst_ = cbxTekst.Text
        End If

    End Sub

    Private Sub cbxPole_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbxPole.SelectedIndexChanged

        Dim drAdres, drFormaNabycja, drJednostkaOrganizacyjna, drKST As DataRow
        Dim drNazwa, drNazwiskoImie, drLokalizacja, drPowodLikwidacji, drProducent, drRodzajPrzed, drStanowiska, drSprzedawca As DataRow

        ' Clearing first means that "<Brak>", a table with no rows, or any text not matched by a
        ' Case leaves the suggestion list empty.
        cbxTekst.Items.Clear()

        Select Case cbxPole.Text

            Case "<Brak>"

            Case "Adres"

                If dsEwiZas.Tables("dtSlAdres").Rows.Count > 0 Then
                    For Each drAdres In dsEwiZas.Tables("dtSlAdres").Rows
                        cbxTekst.Items.Add(drAdres("Wartosc").ToString)
                    Next
                    ' Selecting index 0 shows the first value in cbxTekst, so clicking OK without
                    ' a further pick filters on it. It is set only when rows exist, because index
                    ' 0 on an empty list would throw.
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Forma nabycja"

                If dsEwiZas.Tables("dtSlFormaNabycja").Rows.Count > 0 Then
                    For Each drFormaNabycja In dsEwiZas.Tables("dtSlFormaNabycja").Rows
                        cbxTekst.Items.Add(drFormaNabycja("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Jednostka organizacyjna"

                If dsEwiZas.Tables("dtSlJednostkaOrganizacyjna").Rows.Count > 0 Then
                    For Each drJednostkaOrganizacyjna In dsEwiZas.Tables("dtSlJednostkaOrganizacyjna").Rows
                        cbxTekst.Items.Add(drJednostkaOrganizacyjna("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "KŚT"

                If dsEwiZas.Tables("dtSlKST").Rows.Count > 0 Then
                    For Each drKST In dsEwiZas.Tables("dtSlKST").Rows
                        ' PadRight(3) makes every code at least three characters wide, so
                        ' btnOK_Click's three-character cut keeps exactly a code of up to three
                        ' characters and none of the description.
                        cbxTekst.Items.Add(drKST("Kod").ToString.PadRight(3) & " " & drKST("Opis").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Nazwa"

                If dsEwiZas.Tables("dtSlNazwa").Rows.Count > 0 Then
                    For Each drNazwa In dsEwiZas.Tables("dtSlNazwa").Rows
                        cbxTekst.Items.Add(drNazwa("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Nazwisko imie"

                If dsEwiZas.Tables("dtSlNazwiskoImie").Rows.Count > 0 Then
                    For Each drNazwiskoImie In dsEwiZas.Tables("dtSlNazwiskoImie").Rows
                        cbxTekst.Items.Add(drNazwiskoImie("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Lokalizacja"

                If dsEwiZas.Tables("dtSlLokalizacja").Rows.Count > 0 Then
                    For Each drLokalizacja In dsEwiZas.Tables("dtSlLokalizacja").Rows
                        cbxTekst.Items.Add(drLokalizacja("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Powód likwidacji"

                If dsEwiZas.Tables("dtSlPowodLikwidacji").Rows.Count > 0 Then
                    For Each drPowodLikwidacji In dsEwiZas.Tables("dtSlPowodLikwidacji").Rows
                        cbxTekst.Items.Add(drPowodLikwidacji("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Producent"

                ' Producent and Sprzedawca both list the Nazwa column of dtSlKontakty, so the two
                ' fields offer the same values.
                If dsEwiZas.Tables("dtSlKontakty").Rows.Count > 0 Then
                    For Each drProducent In dsEwiZas.Tables("dtSlKontakty").Rows
                        cbxTekst.Items.Add(drProducent("Nazwa").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Rodzaj przedmiotu"

                If dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Rows.Count > 0 Then
                    For Each drRodzajPrzed In dsEwiZas.Tables("dtSlRodzajuPrzedmiotu").Rows
                        ' This table's values are read from the RodzajPrzedmiotu column rather
                        ' than Wartosc, unlike the other lookup tables.
                        cbxTekst.Items.Add(drRodzajPrzed("RodzajPrzedmiotu").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Stanowiska"

                If dsEwiZas.Tables("dtSlStanowisko").Rows.Count > 0 Then
                    For Each drStanowiska In dsEwiZas.Tables("dtSlStanowisko").Rows
                        cbxTekst.Items.Add(drStanowiska("Wartosc").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

            Case "Sprzedawca"

                If dsEwiZas.Tables("dtSlKontakty").Rows.Count > 0 Then
                    For Each drSprzedawca In dsEwiZas.Tables("dtSlKontakty").Rows
                        cbxTekst.Items.Add(drSprzedawca("Nazwa").ToString)
                    Next
                    cbxTekst.SelectedIndex = 0
                End If

        End Select
    End Sub
End Class
