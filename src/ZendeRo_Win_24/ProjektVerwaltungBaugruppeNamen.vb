Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>Name der neuen Zeichnung (V_OE/BaugruppeNamen = 2) oder Baugruppe (1); OK gibt Yes und merkt ihn als BGN.</summary>
Public Class ProjektVerwaltungBaugruppeNamen
    Inherits Form

    Friend WithEvents Namen As TextBox
    Friend WithEvents OK As Button
    Friend WithEvents Abbrechen As Button
    Friend Hinweis As Label

    Public Sub New()
        Dim T As New Label With {.Text = Sp.ZPv(62), .Location = New Point(10, 10), .AutoSize = True}
        Namen = New TextBox With {.Location = New Point(10, 35), .Width = 360, .Name = "Namen"}
        Hinweis = New Label With {.Location = New Point(10, 62), .AutoSize = True, .ForeColor = Color.Red}
        OK = New Button With {.Text = "OK", .Location = New Point(214, 85)}
        ' Abbrechen carries DialogResult.Cancel, so a click closes the modal form with Cancel
        ' without any handler; OK has no DialogResult, so the form stays open until OK_Click sets
        ' one.
        Abbrechen = New Button With {.Text = Sp.ZPv(61), .Location = New Point(295, 85), .DialogResult = DialogResult.Cancel}
        Controls.AddRange({T, Namen, Hinweis, OK, Abbrechen})
        AcceptButton = OK
        CancelButton = Abbrechen
        ClientSize = New Size(380, 118)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    Private Sub BaugruppeNamen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A stored BaugruppeNamen of exactly "1" picks the title ZPv(46) "Baugruppe aus Auswahl";
        ' any other value, or none stored, picks ZPv(45) "Zeichnung aus Auswahl".
        Text = Sp.ZPv(If(CStr(Reg.Lesen(ProjektVerwaltung.Key, "BaugruppeNamen")) = "1", 46, 45))
        ' Prefills the last accepted name, which OK_Click saves under BGN.
        Namen.Text = CStr(Reg.Lesen(ProjektVerwaltung.Key, "BGN"))
        Hinweis.Text = ""
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim N As String = Namen.Text.Trim
        ' A typed extension is dropped so it is not doubled in the existence check: "Teil.DWG"
        ' becomes "Teil".
        If N.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase) Then N = N.Substring(0, N.Length - 4)
        ' Der Name steht später in einem LISP-Text: kein " (SonderZeichen...)
        If N = "" OrElse Fu.SonderZeichenEntfernenErsetzen(N, "") <> N OrElse
            File.Exists(ProjektVerwaltung.L0_GewähltesProjektVerzeichnis() & N & ".dwg") Then
            ' The dialog stays open so the name can be corrected; nothing is written to the
            ' registry.
            Hinweis.Text = Sp.ZPv(83)
            Exit Sub
        End If
        ' Saved before the result is set, so BGN holds the checked name, without ".dwg", once the
        ' dialog closes with Yes.
        Reg.Schreiben(ProjektVerwaltung.Key, "BGN", N)
        DialogResult = DialogResult.Yes
    End Sub

End Class
End Namespace
