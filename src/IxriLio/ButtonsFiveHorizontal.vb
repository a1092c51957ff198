''' <summary>
''' Five-button toolbar that runs an edit cycle: Add or Change locks the three action buttons and
''' enables Write and Cancel, and Write or Cancel unlocks them again. Each action multiplies a
''' running product by its own prime, so Write and Cancel can tell which action started the cycle
''' and raise an event whose text names both, such as "AddWrite". Every click stores its event text
''' in MyDialog before raising the event.
''' </summary>
Public Class ButtonsFiveHorizontal

    ''' <summary>
    ''' Product of the primes of the actions taken since the last Write or Cancel: 3 for Add, 5 for
    ''' Change, 7 for Delete, and 1 when there are none.
    ''' </summary>
    Private m_Wylicz As Integer
    Private m_MyDialog As String

    Sub New()
        ' To jest wywołanie wymagane przez projektanta.
        InitializeComponent()
        ' Dodaj wszelkie inicjatory po wywołaniu funkcji InitializeComponent().
        m_Wylicz = 1
    End Sub
    ''' <summary>
    ''' Holds the text of the last raised event; a value set from outside is replaced by the next
    ''' click.
    ''' </summary>
    Public Property MyDialog() As String
        Get
            Return m_MyDialog
        End Get
        Set(ByVal value As String)
            m_MyDialog = value
        End Set
    End Property
    Public Event AddButtonsFiveHorizontal(ByVal text As String)
    Public Event ChangeButtonsFiveHorizontal(ByVal text As String)
    Public Event DeleteButtonsFiveHorizontal(ByVal text As String)
    Public Event WriteButtonsFiveHorizontal(ByVal text As String)
    Public Event CancelButtonsFiveHorizontal(ByVal text As String)

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAdd.Click
        btnAdd.Enabled = False
        btnChange.Enabled = False
        btnDelete.Enabled = False
        btnWrite.Enabled = True
        btnCancel.Enabled = True
        ' Delete can come before Add in the same cycle, so the product here can be 7 times 3,
        ' which is 21.
        m_Wylicz = m_Wylicz * 3
        m_MyDialog = "Add"
        RaiseEvent AddButtonsFiveHorizontal(m_MyDialog)
    End Sub
    Private Sub btnChange_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChange.Click
        btnAdd.Enabled = False
        btnChange.Enabled = False
        btnDelete.Enabled = False
        btnWrite.Enabled = True
        btnCancel.Enabled = True
        m_Wylicz = m_Wylicz * 5
        m_MyDialog = "Change"
        RaiseEvent ChangeButtonsFiveHorizontal(m_MyDialog)
    End Sub
    ''' <summary>
    ''' Delete leaves every button enabled and does not reset the product; further clicks find the
    ''' 7 already there and leave it until Write or Cancel.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        If m_Wylicz Mod 7 <> 0 Then m_Wylicz = m_Wylicz * 7
        m_MyDialog = "Delete"
        RaiseEvent DeleteButtonsFiveHorizontal(m_MyDialog)
    End Sub
    Private Sub btnWrite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWrite.Click
        btnAdd.Enabled = True
        btnChange.Enabled = True
        btnDelete.Enabled = True
        btnWrite.Enabled = False
        btnCancel.Enabled = False
        ' The order of the tests sets priority: 21, from Delete then Add, passes the 3 test first
        ' and gives AddWrite; a product of 1 gives ErrorWrite.
        If m_Wylicz Mod 3 = 0 Then
            m_MyDialog = "AddWrite"
        ElseIf m_Wylicz Mod 5 = 0 Then
            m_MyDialog = "ChangeWrite"
        ElseIf m_Wylicz Mod 7 = 0 Then
            m_MyDialog = "DeleteWrite"
        Else
            m_MyDialog = "ErrorWrite"
        End If
        ' The reset keeps an earlier cycle's primes out of the next cycle's tests.
        m_Wylicz = 1
        RaiseEvent WriteButtonsFiveHorizontal(m_MyDialog)
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        btnAdd.Enabled = True
        btnChange.Enabled = True
        btnDelete.Enabled = True
        btnWrite.Enabled = False
        btnCancel.Enabled = False
        ' Same priority as Write: after Delete then Change, 35 fails the 3 test, passes the 5
        ' test, and gives ChangeCancel.
        If m_Wylicz Mod 3 = 0 Then
            m_MyDialog = "AddCancel"
        ElseIf m_Wylicz Mod 5 = 0 Then
            m_MyDialog = "ChangeCancel"
        ElseIf m_Wylicz Mod 7 = 0 Then
            m_MyDialog = "DeleteCancel"
        Else
            m_MyDialog = "ErrorCancel"
        End If
        m_Wylicz = 1
        RaiseEvent CancelButtonsFiveHorizontal(m_MyDialog)
    End Sub

End Class
