''' <summary>
''' String encoding used for the values the program keeps hidden in its settings file.
''' </summary>
Public Class VelriRelString

    ''' <summary>
    ''' Encodes sText: each character code is moved by iPrzesuniecie and written as two digits of
    ''' base iPodstawa, each digit as the character whose code is 48 plus the digit.
    ''' </summary>
    Public Shared Function Koduj48(ByVal sText As String, ByVal iPrzesuniecie As Integer, ByVal iPodstawa As Integer) As String
        Dim sb As New Text.StringBuilder
        Dim iKod As Integer
        For Each c As Char In sText
            iKod = AscW(c) + iPrzesuniecie
            sb.Append(ChrW(48 + (iKod \ iPodstawa) Mod iPodstawa))
            sb.Append(ChrW(48 + iKod Mod iPodstawa))
        Next
        Return sb.ToString
    End Function
End Class
