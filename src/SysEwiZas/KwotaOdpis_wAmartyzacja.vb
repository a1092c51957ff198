''' <summary>
''' A dialog for choosing a year and, in monthly mode, a month, which callers read back through
''' RokGet and MiesiacGet. On load the year list is extended up to the current year and defaults are
''' set. The radio button handler turns the month controls on or off, and MiesiacGet reads that
''' enabled state to tell monthly from non-monthly mode. The Rok and Miesiac properties only hold
''' values set from outside and are independent of the combo boxes.
''' </summary>
Public Class frmKwotaOdpisówAmartyzacja

    Private Rok_ As Int16
    Private Miesiac_ As Int16

    Public Property Rok() As Int16
        Get
            Rok = Rok_
        End Get
        Set(ByVal value As Int16)
            Rok_ = value
        End Set
    End Property
    Public Property Miesiac() As Int16
        Get
            Miesiac = Miesiac_
        End Get
        Set(ByVal value As Int16)
            Miesiac_ = value

        End Set
    End Property

    Public Function MiesiacGet() As Int16

        ' A disabled month box means monthly mode is off, so 0 is returned. Text matching none of
        ' the twelve names also leaves the default 0.
        If (cbxMiesiac.Enabled = True) Then
            Select Case (cbxMiesiac.Text)
                Case ("styczeń")
                    MiesiacGet = 1
                    Exit Function
                Case ("luty")
                    MiesiacGet = 2
                    Exit Function

                Case ("marzec")
                    MiesiacGet = 3
                    Exit Function
                Case ("kwiecień")
                    MiesiacGet = 4
                    Exit Function
                Case ("maj")
                    MiesiacGet = 5
                    Exit Function

                Case ("czerwiec")
                    MiesiacGet = 6
                    Exit Function

                Case ("lipiec")
                    MiesiacGet = 7
                    Exit Function
                Case ("sierpień")
                    MiesiacGet = 8
                    Exit Function
                Case ("wrzesień")
                    MiesiacGet = 9
                    Exit Function
                Case ("pażdziernik")
                    MiesiacGet = 10
                    Exit Function
                Case ("listopad")
                    MiesiacGet = 11
                    Exit Function
                Case ("grudzień")
                    MiesiacGet = 12
                    Exit Function
            End Select

        Else
            MiesiacGet = 0
        End If

    End Function
    Public Function RokGet() As Int16
        ' CShort throws if the text is empty or not numeric.
        RokGet = CShort(cbxRok.Text)
    End Function

    Private Sub rbtMiesiecznie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtMiesiecznie.CheckedChanged
        ' The month label and box follow the monthly radio button, which makes MiesiacGet return
        ' 1–12 instead of 0.
        If rbtMiesiecznie.Checked = True Then
            lblMiesiac.Enabled = True
            cbxMiesiac.Enabled = True
        Else
            lblMiesiac.Enabled = False
            cbxMiesiac.Enabled = False
        End If

    End Sub

    Private Sub frmKwotaOdpisówAmartyzacja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The designer's list ends in 2015; the years after it up to the current one are added.
        For iRok As Integer = CInt(cbxRok.Items(cbxRok.Items.Count - 1)) + 1 To Now.Year
            cbxRok.Items.Add(iRok.ToString)
        Next
        ' With DropDownList, Text only selects a listed item.
        cbxRok.Text = Now.Year.ToString
        ' January is the default month, but it is reported only while the month box is enabled.
        cbxMiesiac.Text = "styczeń"
    End Sub
End Class
