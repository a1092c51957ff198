Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ComponentModel


Partial Public Class frmKsiegaInwentarzowa
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim FiltrDgvKsiegaInwentarzowa As String = ""  'utworzenie filtra dla dgvKsiegaInwentarzowa
    Dim PrintPageSettings As New PageSettings
    Dim PrintFont As New Font("Courier New", 8) ' the TrueType Courier: GDI+ cannot use Windows' bitmap Courier
    Dim ControlKeycbxRodzajPrzedmiotu As Boolean = False    ' zmienna pomaga w ustawieniu wartoœci cbxRodzajPrzedmiotu na [Towar]

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit Dispose; the container stays Nothing when the
        ' designer creates none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
