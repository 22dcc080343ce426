' Declares the controls of a settings form with a fixed border: window-option check boxes and
' radio groups, fields for an update check, a three-column grid with its buttons, and several
' panels. The constructor sets up these fields through InitializeComponent. Dispose releases the
' components container before handing cleanup to the base form.
Namespace ZendeRo_Win_24
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Einstellungen
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Public TT As ToolTip
    Friend WithEvents tabFen As Panel
    Friend WithEvents FensterMagnet As CheckBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents FensterIO As CheckBox
    Friend WithEvents tabUpdate As TabPage
    Friend WithEvents UpdatePrüfenEinmal As Button
    Friend WithEvents UpdateBeschreibung As TextBox
    Friend WithEvents UpdateVV As TextBox
    Friend WithEvents UpdateIV As TextBox
    Friend WithEvents UpdateVVT As Label
    Friend WithEvents UpdateIVT As Label
    Friend WithEvents Hinweis As ToolStripLabel
    Friend WithEvents FensterVorgabe_0 As RadioButton
    Friend WithEvents FensterVorgabe_2 As RadioButton
    Friend WithEvents FensterVorgabe_1 As RadioButton
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents FensterP_0 As RadioButton
    Friend WithEvents FensterP_10 As RadioButton
    Friend WithEvents FensterP_9 As RadioButton
    Friend WithEvents FensterP_8 As RadioButton
    Friend WithEvents FensterP_7 As RadioButton
    Friend WithEvents FensterP_6 As RadioButton
    Friend WithEvents FensterP_5 As RadioButton
    Friend WithEvents FensterP_4 As RadioButton
    Friend WithEvents FensterP_3 As RadioButton
    Friend WithEvents FensterP_2 As RadioButton
    Friend WithEvents FensterP_1 As RadioButton
    Friend WithEvents Panel4 As Panel
    Friend WithEvents ESC As Button
    Friend WithEvents Panel2 As Panel
    Friend WithEvents VaDwgInfoListe As DataGridView
    Friend WithEvents SP1 As DataGridViewTextBoxColumn
    Friend WithEvents SP2 As DataGridViewTextBoxColumn
    Friend WithEvents SP3 As DataGridViewTextBoxColumn
    Friend WithEvents VaDwgInfo As Button
    Friend WithEvents CAD_StandardEinstellungenSetzen As Button

    ''' <summary>
    ''' A Const member is implicitly Shared, so this string can be read through the class name
    ''' without creating a form.
    ''' </summary>
    Public Const Key As String = "O_EI"
    Public aktuall As Boolean
    ''' <summary>
    ''' FixedSingle gives the window a single-line border that the user cannot drag to resize.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is disposed only on an explicit Dispose, not on the finalizer path, where
        ' the objects it holds may already be collected.
        If Disposing Then
            If components IsNot Nothing Then components.Dispose()
        End If
        ' This base call runs whether or not the flag is set, so the form's own handle and child
        ' controls are always released.
        MyBase.Dispose(Disposing)
    End Sub
End Class
End Namespace
