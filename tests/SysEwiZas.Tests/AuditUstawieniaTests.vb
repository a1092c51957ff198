''' <summary>Audit of the settings jobs and the parts for other code (VelleRix, IxriLio, Kalendarz).</summary>
Public Class AuditUstawieniaTests
    <Fact>
    Public Sub ParametryAplikacji_DlugaWartoscK_OdczytujeBezZmian()
        Dim sFolder As String = NowyFolder()
        Dim sDluga As String = New String("x"c, 200)
        Call New VelleRix.ParametryAplikacji(sFolder).Dodaj("Dluga", sDluga, "K")
        Assert.Equal(sDluga, New VelleRix.ParametryAplikacji(sFolder).Odczytaj("Dluga"))
    End Sub
End Class
