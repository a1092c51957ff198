''' <summary>
''' Shows one text value (a link, e-mail address or image file path) and lets the user edit and save
''' it. The caller sets Wartosc, CzyWWW, CzyFoto and EdycjaSo before showing the form, then reads
''' Wartosc and Zapisz after it closes. Load copies the value into both a text box and a link label.
''' The edit button switches between those two views. The save buttons copy the text box back into
''' Wartosc and raise Zapisz.
''' </summary>
Public Class frmLink
    Private Wartosc_ As String
    Private CzyWWW_ As Boolean
    Private CzyFoto_ As Boolean
    Private Zapisz_ As Boolean
    Private EdycjaSo_ As Boolean

    Private Sub frmLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbxWartosc.Text = Wartosc_
        llbWartosc.Text = Wartosc_

        ' Reset on every load, so Zapisz reads True only if a save button was pressed during this
        ' showing.
        Zapisz_ = False
        ' Disabling the whole toolbar hides edit and save from the user, making the form view-only
        ' when EdycjaSo is False.
        tspGornyLewy.Enabled = EdycjaSo_

        If CzyFoto Then
            btnPlikFoto.Visible = True
        End If

    End Sub

    Public Property Wartosc() As String
        Get
            Return Wartosc_
        End Get
        Set(ByVal value As String)
            Wartosc_ = value
        End Set
    End Property

    Public Property CzyWWW() As Boolean
        Get
            Return CzyWWW_
        End Get
        Set(ByVal value As Boolean)
            CzyWWW_ = value
        End Set
    End Property


    Public Property CzyFoto() As Boolean
        Get
            Return CzyFoto_
        End Get
        Set(ByVal value As Boolean)
            CzyFoto_ = value
        End Set
    End Property

    Public ReadOnly Property Zapisz() As Boolean
        Get
            Return Zapisz_
        End Get

    End Property

    Public Property EdycjaSo() As Boolean
        Get
            Return EdycjaSo_
        End Get
        Set(ByVal value As Boolean)
            EdycjaSo_ = value
        End Set
    End Property

    Private Sub tsbEdytuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEdytuj.Click
        ' The photo button is enabled only while the editable text box is visible.
        If tbxWartosc.Visible = False Then
            tbxWartosc.Visible = True
            llbWartosc.Visible = False
            btnPlikFoto.Enabled = True
        Else
            tbxWartosc.Visible = False
            llbWartosc.Visible = True
            btnPlikFoto.Enabled = False
        End If
    End Sub

    Private Sub llbWartosc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles llbWartosc.Click
        If llbWartosc.Text.Length > 6 Then
            Try
                If llbWartosc.Text.IndexOf("@") > 1 Then
                    System.Diagnostics.Process.Start("mailto:" + llbWartosc.Text)
                    TopMost = False
                ElseIf CzyWWW_ Then
                    System.Diagnostics.Process.Start("IExplore.exe", llbWartosc.Text)
                    TopMost = False
                Else
                    System.Diagnostics.Process.Start("IExplore.exe", llbWartosc.Text)
                    TopMost = False
                End If
            Catch ex As Exception
                MessageBox.Show("Nie poprawny tekst " + llbWartosc.Text)
            End Try
        End If
    End Sub

    Private Sub ParametryUstaw()
        ' The value is taken from the text box even if the label view is showing.
        Wartosc_ = tbxWartosc.Text
        llbWartosc.Text = Wartosc_
        ' Any "@" at all clears CzyWWW here, a looser test than the click handler's.
        If tbxWartosc.Text.IndexOf("@") > -1 Then CzyWWW = False
        Zapisz_ = True
    End Sub

    Private Sub tsbZapisz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbZapisz.Click
        ParametryUstaw()
    End Sub

    Private Sub tsbZapiszZamknij_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbZapiszZamknij.Click
        ParametryUstaw()
        Me.Close()
    End Sub

    Private Sub btnPlikFoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlikFoto.Click
        ' TopMost is dropped while the dialog is open and set to True afterwards, whatever it was
        ' before.
        Me.TopMost = False
        With ofdPobierzPlik
            .Filter = "Plik graficzny (*.jpg)|*.jpg|Plik graficzny(*.bmp)|*.bmp|All files (*.*)|*.*"
            .Title = "Wskaż plik graficzny"
            .AddExtension = True
            .CheckFileExists = True
            .CheckPathExists = True
            .Multiselect = False
            If tbxWartosc.Text = "" Then
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            Else
                .InitialDirectory = IO.Path.GetDirectoryName(tbxWartosc.Text)
            End If
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The chosen path only fills the text box and becomes Wartosc once a save button
                ' is pressed.
                tbxWartosc.Text = .FileName
            End If
        End With
        Me.TopMost = True
    End Sub

End Class
