Namespace ZendeRo_Win_24
''' <summary>
''' The scale window (key O_MA): the drawing scale is chosen from the list O_MA/Liste and stored
''' as O_MA/Massstab; the calling window shows it on its scale button.
''' </summary>
Public Class Massstab
    Inherits Form

    Public Const Key As String = "O_MA"

    ''' <summary>
    ''' Stays False until Load has placed the window, so Move events during setup don't overwrite
    ''' the stored position.
    ''' </summary>
    Public aktuall As Boolean

    Friend WithEvents Liste As ListBox
    Friend WithEvents OK As Button

    Public Sub New()
        Liste = New ListBox With {.Dock = DockStyle.Fill, .Name = "Liste"}
        OK = New Button With {.Dock = DockStyle.Bottom, .Name = "OK", .Text = "OK"}
        Controls.Add(Liste)
        Controls.Add(OK)
        AcceptButton = OK
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        ShowInTaskbar = False
    End Sub

    Private Sub Massstab_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' The position is only defaulted, but the four sizes are written on every load, so the
        ' window always opens at 180 by 260 in both plain and extended mode.
        Reg.Schreiben(Key, "Wmin", 180)
        Reg.Schreiben(Key, "Wmax", 180)
        Reg.Schreiben(Key, "Hmin", 260)
        Reg.Schreiben(Key, "Hmax", 260)

        Text = Sp.Mass(7)
        ' O_MA/Liste holds the scales separated by "|", so "1:1|1:2|1:5" gives three items. A
        ' stored scale that is not in the list leaves nothing selected.
        Liste.Items.AddRange(Reg.Lesen(Key, "Liste").ToString.Split("|"c))
        Liste.SelectedItem = Reg.Lesen(Key, "Massstab")

        Fenster.Anpassen(Me, Key, 1)
        aktuall = True
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click, Liste.DoubleClick
        If Liste.SelectedItem Is Nothing Then Exit Sub
        Reg.Schreiben(Key, "Massstab", Liste.SelectedItem)
        ' Every open Schraffur window gets the new factor and button text; "1:2" gives SC = 2.
        For Each F As Form In Application.OpenForms
            If TypeOf F Is Schraffur Then CType(F, Schraffur).SC = Fu.MassStab(CType(F, Schraffur).mnuTMassStab)
        Next
        ' Closing runs FormClosed, which ends the program if no other window is visible.
        Close()
    End Sub

    Private Sub Massstab_Move(sender As Object, e As EventArgs) Handles MyBase.Move
        If aktuall Then Fenster.Schieben(Me)
    End Sub

    Private Sub Massstab_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

End Class
End Namespace
