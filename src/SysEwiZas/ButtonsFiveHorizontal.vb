''' <summary>
''' Five-button strip (Add, Change, Delete, Write, Cancel) that switches which buttons are enabled
''' and reports each click through its own event, carrying a text code. Add and Change disable
''' themselves and Delete, and enable Write and Cancel. Write or Cancel then reads m_Wylicz to find
''' which action was started, builds a code such as "AddWrite", resets the marker, and re-enables
''' buttons according to m_AddDelActive.
''' </summary>
Public Class ButtonsFiveHorizontal
    ''' <summary>
    ''' Product of primes marking the actions started since the last Write or Cancel: 3 for Add, 5
    ''' for Change, 7 for Delete. A value of 1 means no action was started.
    ''' </summary>
    Private m_Wylicz As Integer
    ''' <summary>
    ''' When False, Write and Cancel leave Add and Delete disabled instead of re-enabling them.
    ''' </summary>
    Private m_AddDelActive As Boolean

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        m_Wylicz = 1
        m_AddDelActive = True
    End Sub

    'zmienna przekazyjąca nazwę kontroli wywołującej dialog
    Private m_MyDialog As String
    Public Property MyDialog() As String
        Get
            Return (m_MyDialog)
        End Get
        Set(ByVal Value As String)
            m_MyDialog = Value
        End Set
    End Property

    'Add button
    Public Event AddButtonsFiveHorizontal(ByVal text As String)
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        btnAdd.Enabled = False
        btnChange.Enabled = False
        btnDelete.Enabled = False
        btnWrite.Enabled = True
        btnCancel.Enabled = True
        ' Add followed by Delete gives 1*3*7 = 21, and Write still reports "AddWrite" because the
        ' test for 3 runs first.
        m_Wylicz *= 3
        m_MyDialog = "Add"
        RaiseEvent AddButtonsFiveHorizontal(m_MyDialog)
    End Sub

    'Change button
    Public Event ChangeButtonsFiveHorizontal(ByVal text As String)
    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        btnAdd.Enabled = False
        btnChange.Enabled = False
        btnDelete.Enabled = False
        btnWrite.Enabled = True
        btnCancel.Enabled = True
        m_Wylicz *= 5
        m_MyDialog = "Change"
        RaiseEvent ChangeButtonsFiveHorizontal(m_MyDialog)
    End Sub

    'Delete button
    Public Event DeleteButtonsFiveHorizontal(ByVal text As String)
    ''' <summary>
    ''' Leaves every button unchanged, so Write and Cancel stay disabled unless Add or Change is
    ''' pressed too. A further click finds the 7 already there and leaves it.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If m_Wylicz Mod 7 <> 0 Then m_Wylicz *= 7
        m_MyDialog = "Delete"
        RaiseEvent DeleteButtonsFiveHorizontal(m_MyDialog)
    End Sub

    'Write button
    Public Event WriteButtonsFiveHorizontal(ByVal text As String)
    Private Sub btnWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        If m_AddDelActive = True Then
            btnAdd.Enabled = True
            btnDelete.Enabled = True
        Else
            btnAdd.Enabled = False
            btnDelete.Enabled = False
        End If

        btnChange.Enabled = True
        btnWrite.Enabled = False
        btnCancel.Enabled = False

        ' Divisibility is tested for 3, then 5, then 7, so Add takes precedence over Change and
        ' both take precedence over Delete. A value of 1 (no action since the last reset) yields
        ' "ErrorWrite".
        If m_Wylicz Mod 3 = 0 Then
            m_MyDialog = "AddWrite"
        ElseIf m_Wylicz Mod 5 = 0 Then
            m_MyDialog = "ChangeWrite"
        ElseIf m_Wylicz Mod 7 = 0 Then
            m_MyDialog = "DeleteWrite"
        Else
            m_MyDialog = "ErrorWrite"
        End If
        ' Resetting to 1 makes the next action start from a clean marker; otherwise factors left
        ' from an earlier cycle would select the wrong code.
        m_Wylicz = 1
        RaiseEvent WriteButtonsFiveHorizontal(m_MyDialog)
    End Sub

    'Cancel button
    Public Event CancelButtonsFiveHorizontal(ByVal text As String)
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If m_AddDelActive = True Then
            btnAdd.Enabled = True
            btnDelete.Enabled = True
        Else
            btnAdd.Enabled = False
            btnDelete.Enabled = False
        End If

        btnChange.Enabled = True
        btnWrite.Enabled = False
        btnCancel.Enabled = False

        ' Uses the same order of tests as Write and produces the Cancel variant of the code.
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

    ''' <summary>
    ''' Setting True does not re-enable Add or Delete at once; they come back only on the next Write
    ''' or Cancel click.
    ''' </summary>
    Public Sub initAddDelActive(ByVal AddDelActive As Boolean)
        m_AddDelActive = AddDelActive
        If AddDelActive = False Then
            btnAdd.Enabled = False
            btnDelete.Enabled = False
        End If
    End Sub
End Class
