' Keeps named string settings in Parametry.xml inside a chosen folder, using a DataSet that the
' constructor loads once and that each add, change or delete writes back to the file in full. The
' constructor first loads or creates the Rijndael key in key.bin, then creates the XML file if it
' is absent and reads it. Rows whose Status is "K" (any case) store their value as Base64 of IV
' plus ciphertext from Szyfruj, and Odczytaj decrypts them with Deszyfruj. Every lookup builds a
' DataView sorted on Nazwa and uses Find.
Imports System.IO
Imports System.Security.Cryptography
Public Class ParametryAplikacji
    Dim Nazwa_ As String
    Dim Wartosc_ As String
    Private DSParametry_ As New Data.DataSet
    ''' <summary>
    ''' This one instance serves both Szyfruj and Deszyfruj. UtworzPobierzKlucz replaces its Key
    ''' with the one from key.bin, and Szyfruj gives it a new IV on each call.
    ''' </summary>
    Dim RijnDael_ As New RijndaelManaged
    Dim m_PathTo As String

    Sub New()
        ' With no argument, the folder is the directory that holds the executing assembly.
        Me.New(System.IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly.Location))
    End Sub

    Sub New(sPathParametryXML As String)
        m_PathTo = sPathParametryXML
        UtworzPobierzKlucz()
        UtworzPlikParametrXML()
    End Sub


    ''' <summary>
    ''' Setting this changes only where later writes go. The dataset and key already loaded are not
    ''' read again.
    ''' </summary>
    Public Property PathTo() As String
        Get
            Return m_PathTo
        End Get
        Set(ByVal strValue As String)
            m_PathTo = strValue
        End Set
    End Property


    Private Sub UtworzPlikParametrXML()
        If Not System.IO.File.Exists(m_PathTo & "\Parametry.xml") Then
            Dim tmpDs As New Data.DataSet
            Dim tmpt As New Data.DataTable

            tmpt.Columns.Add("Nazwa", Type.GetType("System.String"))
            tmpt.Columns.Add("Wartosc", Type.GetType("System.String"))
            tmpt.Columns.Add("Status", Type.GetType("System.String"))
            tmpt.Columns.Add("Data", Type.GetType("System.DateTime"))

            tmpDs.Tables.Add(tmpt)
            tmpDs.Tables(0).TableName = "dtParametry"
            tmpDs.Tables(0).DefaultView.Sort = "Nazwa"
            Dim tmpr As Data.DataRow
            tmpr = tmpt.NewRow
            tmpr("Nazwa") = "Copyright"
            tmpr("Wartosc") = "VelriRel, Studio programów nie typowych."
            tmpr("Status") = "T"
            tmpr("Data") = Now
            tmpt.Rows.Add(tmpr)

            Try
                ' WriteSchema keeps the column types, so the DateTime Data column survives the
                ' ReadSchema load below. If the write fails, only a message box appears and the
                ' read still runs.
                tmpDs.WriteXml(m_PathTo & "\Parametry.xml", Data.XmlWriteMode.WriteSchema)
            Catch ex As Exception
                MsgBox("Utorzenie pliku zakończone niepowodzeniem. " & ex.ToString(), MsgBoxStyle.Critical)
            End Try

        End If
        DSParametry_.ReadXml(m_PathTo & "\Parametry.xml", Data.XmlReadMode.ReadSchema)
    End Sub

    Private Sub UtworzPobierzKlucz()
        RijnDael_ = New RijndaelManaged
        Dim fsKey As FileStream
        ' A key file is written only when none exists. Either way, the key is then read back from
        ' the file, so every run uses the stored key.
        If Not File.Exists(m_PathTo & "\key.bin") Then
            fsKey = New FileStream(m_PathTo & "\key.bin", FileMode.CreateNew)
            fsKey.Write(RijnDael_.Key, 0, RijnDael_.Key.Length)
            fsKey.Close()
        End If
        fsKey = New FileStream(m_PathTo & "\key.bin", FileMode.Open)
        ' The buffer is sized from the default key length, 32 bytes, which matches what the branch
        ' above wrote.
        Dim key(RijnDael_.Key.Length - 1) As Byte
        fsKey.Read(key, 0, key.Length)
        RijnDael_.Key = key
        fsKey.Close()
    End Sub

    Public Function Szyfruj(ByVal sText As String) As String

        Dim msEncrypt As MemoryStream
        Dim csEncrypt As CryptoStream
        Dim bwEncrypt As BinaryWriter
        Dim ciphertext As Byte()
        Dim CT As String = ""

        msEncrypt = New MemoryStream()
        ' The IV is written unencrypted ahead of the ciphertext so Deszyfruj can recover it. For
        ' "ab", the length prefix plus two bytes make 3 bytes, padded to one 16-byte block. With
        ' the 16-byte IV that is 32 bytes, or 44 Base64 characters.
        RijnDael_.GenerateIV()
        msEncrypt.Write(RijnDael_.IV, 0, RijnDael_.IV.Length)
        csEncrypt = New CryptoStream(msEncrypt, RijnDael_.CreateEncryptor, CryptoStreamMode.Write)
        bwEncrypt = New BinaryWriter(csEncrypt)
        ' BinaryWriter puts a length prefix before the UTF-8 bytes. Deszyfruj reads it back.
        bwEncrypt.Write(sText)
        ' This adds the final padded block. Without it, ToArray would miss the last block of
        ' ciphertext.
        csEncrypt.FlushFinalBlock()
        ciphertext = msEncrypt.ToArray()
        msEncrypt.Close()
        bwEncrypt.Close()
        csEncrypt.Close()

        CT = Convert.ToBase64String(ciphertext)
        Return CT
    End Function

    Public Function Deszyfruj(ByVal sText As String) As String
        Dim ByteTekstSzyfr As Byte()
        Dim DT As String = ""
        ' Input that is not Base64 throws here, outside the Try, so the exception reaches the
        ' caller.
        ByteTekstSzyfr = Convert.FromBase64String(sText)
        Dim msDecrypt As New MemoryStream(ByteTekstSzyfr)
        msDecrypt.Position = 0
        Try
            ' The IV length is the 16-byte block size, the same amount Szyfruj put in front. The
            ' read leaves the stream positioned at the ciphertext.
            Dim iv(RijnDael_.IV.Length - 1) As Byte
            msDecrypt.Read(iv, 0, iv.Length)
            Dim csDecrypt As New CryptoStream(msDecrypt, RijnDael_.CreateDecryptor(RijnDael_.Key, iv), CryptoStreamMode.Read)
            DT = New BinaryReader(csDecrypt).ReadString()
            csDecrypt.Close()
        Catch ex As Exception
            ' On any decryption or format error, the message is shown and an empty string is
            ' returned.
            MsgBox("Deszyfrowanie zakończone niepowodzeniem. " & ex.ToString(), MsgBoxStyle.Critical)
        Finally
            msDecrypt.Close()
        End Try
        Return DT
    End Function

    Public Sub Dodaj(ByVal Nazwa As String, ByVal Wartosc As String, Optional ByVal Status As String = "T")
        Dim tw As Data.DataView = New Data.DataView(DSParametry_.Tables("dtParametry"))
        tw.Sort = "Nazwa"
        ' An existing name is passed to Zmien, so Dodaj also updates rows that are already there.
        If tw.Find(Nazwa) <> -1 Then
            Zmien(Nazwa, Wartosc, Status)
        Else
            Dim drv As Data.DataRowView = tw.AddNew
            drv.BeginEdit()
            drv("Nazwa") = Nazwa
            drv("Status") = Status
            If Status.ToUpper = "K" Then
                drv("Wartosc") = Szyfruj(Wartosc)
            Else
                drv("Wartosc") = Wartosc
            End If
            drv("Data") = Now()
            drv.EndEdit()

            Try
                ' AcceptChanges commits the row in memory before the whole dataset is written. The
                ' in-memory change remains even if the write fails.
                DSParametry_.AcceptChanges()
                DSParametry_.WriteXml(m_PathTo & "\Parametry.xml", Data.XmlWriteMode.WriteSchema)
            Catch ex As Exception
                MsgBox("Dodanie nowego parametru zakończone niepowodzeniem. " & ex.ToString(), MsgBoxStyle.Critical)
            End Try
        End If
    End Sub

    Public Sub Zmien(ByVal Nazwa As String, ByVal Wartosc As String, Optional ByVal Status As String = "T")
        Dim tw As Data.DataView = New Data.DataView(DSParametry_.Tables("dtParametry"))
        tw.Sort = "Nazwa"
        Dim i As Int32 = tw.Find(Nazwa)
        If i <> -1 Then
            Dim drv As Data.DataRowView = tw(i)
            drv.BeginEdit()
            ' Find ignores case because DataTable.CaseSensitive is false by default. Writing Nazwa
            ' here can therefore change the stored casing, for example "abc" replacing "ABC".
            drv("Nazwa") = Nazwa
            drv("Status") = Status
            If Status.ToUpper = "K" Then
                drv("Wartosc") = Szyfruj(Wartosc)
            Else
                drv("Wartosc") = Wartosc
            End If
            drv("Data") = Now()
            drv.EndEdit()

            Try
                DSParametry_.AcceptChanges()
                DSParametry_.WriteXml(m_PathTo & "\Parametry.xml", Data.XmlWriteMode.WriteSchema)
            Catch ex As Exception
                MsgBox("Zmiana parametru zakończone niepowodzeniem. " & ex.ToString(), MsgBoxStyle.Critical)
            End Try
        Else
            ' An unknown name only shows a message. No row is added.
            MsgBox("Zmiana, parametr o nazwie [" & Nazwa & " ] nie istnieje.")
        End If
    End Sub

    Public Sub Kasuj(ByVal Nazwa As String)
        Dim tw As Data.DataView = New Data.DataView(DSParametry_.Tables("dtParametry"))
        tw.Sort = "Nazwa"
        Dim i As Int32 = tw.Find(Nazwa)
        If i <> -1 Then
            Dim drv As Data.DataRowView = tw(i)
            ' Delete only marks the row. AcceptChanges below removes it before the file is
            ' written.
            drv.Delete()

            Try
                DSParametry_.AcceptChanges()
                DSParametry_.WriteXml(m_PathTo & "\Parametry.xml", Data.XmlWriteMode.WriteSchema)
            Catch ex As Exception
                MsgBox("Kasacja parametru zakończone niepowodzeniem. " & ex.ToString(), MsgBoxStyle.Critical)
            End Try
        Else
            MsgBox("Parametr do skasowanie o nazwie [" & Nazwa & " ] nie istnieje.")
        End If
    End Sub


    Public Function Odczytaj(ByVal Nazwa As String) As String
        Dim tw As Data.DataView = New Data.DataView(DSParametry_.Tables("dtParametry"))
        Dim tmp As String = ""
        tw.Sort = "Nazwa"
        Dim i As Int32 = tw.Find(Nazwa)
        If i <> -1 Then
            Dim ii As Data.DataRowView = tw(i)
            ' A name that is not found skips this block and returns an empty string.
            If ii("Status").ToString.ToUpper = "K" Then
                tmp = Deszyfruj(ii("Wartosc").ToString)
            Else
                tmp = ii("Wartosc").ToString
            End If
        End If
        Return tmp
    End Function
End Class
