Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUbezpieczenia
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mbxDataDo As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataDo As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents mbxDataOd As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWstawDataOd As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tbxWarunki As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents tbxZakres As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents tbxKontakt As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents tbxUbezpieczyciel As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents tbxNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label

    ''' <summary>
    ''' The list starts out filtered to rows whose Ubezpieczony column is true. Any replacement must
    ''' stay a valid filter expression over the data's actual column names, or no rows will match.
    ''' </summary>
    Private FiltrDgvUbezpieczenia As String = "Ubezpieczony = True"

    ''' <summary>
    ''' A new PageSettings is bound to the system default printer. On a machine without a printer,
    ''' reading its page bounds or margins raises InvalidPrinterException.
    ''' </summary>
    Private PrintPageSettings As New PageSettings

    Private StringToPrint As String
    Private sDocToPrint As String

    ''' <summary>
    ''' The printed listing needs a fixed-width font so that text columns line up. Courier New is
    ''' the TrueType Courier: GDI+ cannot use Windows' bitmap Courier and would substitute a
    ''' proportional default font, so the columns would drift apart.
    ''' </summary>
    Private PrintFont As New Font("Courier New", 8)

    ''' <summary>
    ''' The item id starts at 0 and keeps that value until it is assigned.
    ''' </summary>
    Private ID_Przedmiotu As Integer = 0
    ''' <summary>
    ''' This view stays Nothing until it is assigned, so any use before that throws
    ''' NullReferenceException.
    ''' </summary>
    Private oDVUbezpieczenia As DataView

    ''' <summary>
    ''' In VB, field initializers run before the constructor body. That means the filter, page
    ''' settings and font already exist when InitializeComponent builds the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is true only when Dispose is called directly. Managed components must
        ' not be touched when this runs from the finalizer. components stays Nothing when the
        ' designer added no components to the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class is disposed last. It releases the window handle and the child controls,
        ' which the steps above may still refer to.
        MyBase.Dispose(disposing)
    End Sub

End Class
