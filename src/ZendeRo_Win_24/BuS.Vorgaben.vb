Namespace ZendeRo_Win_24
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form

    Public Key As String = "P_BS"
    Public M_XY As String = ""

    ''' <summary>
    ''' Holds one opaque ARGB value per SNLwahlCo entry, in the same order, for background,
    ''' foreground and accent; keep all three arrays that length.
    ''' </summary>
    Public CoHgB() As Object = {&HFF000000, &HFF7A7A7A, &HFFFFFFFF}
    Public CoHgF() As Object = {&HFF003800, &HFF517A51, &HFFEFFFEF}
    Public CoHgA() As Object = {&HFFFFFFFF, &HFFE6E6E6, &HFF000000}

    Public SNLwahlListe As String() = {"Elemente", "Block", "Mechanisch", "BIM"}
    Public SNLwahlSZ As String() = {"1", "2", "3", "4", "5", "6", "7", "8"}
    Public SNLwahlCo As String() = {"schwarz", "grau", "weiß"}

    Public Sub New()
        InitializeComponent()
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer
End Class
End Namespace
