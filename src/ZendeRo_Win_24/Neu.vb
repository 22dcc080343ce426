Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>Neue Zeichnung aus einer Vorlage (*.dwt) im gewählten Projektordner; öffnet sie, wenn das CAD läuft.</summary>
Public Class Neu
    Inherits Form

    Friend WithEvents Vorlage As TextBox
    Friend WithEvents Wählen As Button
    Friend WithEvents Namen As TextBox
    Friend WithEvents OK As Button
    Friend WithEvents Abbrechen As Button
    Friend Hinweis As Label

    Public Sub New()
        Dim T1 As New Label With {.Text = Sp.ZPv(63), .Location = New Point(10, 10), .AutoSize = True}
        Vorlage = New TextBox With {.Location = New Point(10, 30), .Width = 320, .Name = "Vorlage"}
        Wählen = New Button With {.Text = "...", .Location = New Point(335, 29), .Width = 35}
        Dim T2 As New Label With {.Text = Sp.ZPv(62), .Location = New Point(10, 60), .AutoSize = True}
        Namen = New TextBox With {.Location = New Point(10, 80), .Width = 360, .Name = "Namen"}
        Hinweis = New Label With {.Location = New Point(10, 107), .AutoSize = True, .ForeColor = Color.Red}
        OK = New Button With {.Text = "OK", .Location = New Point(214, 130)}
        Abbrechen = New Button With {.Text = Sp.ZPv(61), .Location = New Point(295, 130), .DialogResult = DialogResult.Cancel}
        Controls.AddRange({T1, Vorlage, Wählen, T2, Namen, Hinweis, OK, Abbrechen})
        AcceptButton = OK
        CancelButton = Abbrechen
        ClientSize = New Size(380, 163)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Text = Sp.ZPv(43)
    End Sub

    Private Sub Wählen_Click(sender As Object, e As EventArgs) Handles Wählen.Click
        ' Only .dwt files are offered, and the dialog starts at the path already typed.
        Using D As New OpenFileDialog With {.Filter = "*.dwt|*.dwt", .FileName = Vorlage.Text}
            If D.ShowDialog(Me) = DialogResult.OK Then Vorlage.Text = D.FileName
        End Using
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim N As String = Namen.Text.Trim
        ' The extension is stripped whatever its case, so "Welle.DWG" and "Welle" both give the
        ' target Welle.dwg.
        If N.EndsWith(".dwg", StringComparison.OrdinalIgnoreCase) Then N = N.Substring(0, N.Length - 4)
        Dim Ziel As String = ProjektVerwaltung.L0_GewähltesProjektVerzeichnis() & N & ".dwg"
        ' The template is checked first. On any failed check the message goes to Hinweis and the
        ' dialog stays open.
        If Not File.Exists(Vorlage.Text) Then
            Hinweis.Text = Sp.Fe(8) & " " & Vorlage.Text
            Exit Sub
        End If
        ' A name is refused when it is empty, when it holds a character file names can't take
        ' ("A/B" filters to "AB" and so differs), or when the target already exists, so no drawing
        ' is overwritten.
        If N = "" OrElse Fu.SonderZeichenEntfernenErsetzen(N, "") <> N OrElse File.Exists(Ziel) Then
            Hinweis.Text = Sp.ZPv(83)
            Exit Sub
        End If
        File.Copy(Vorlage.Text, Ziel)
        ' The copy is opened only when CAD.ObjektSuchen(True) returns more than zero; otherwise it
        ' is just created in the project folder.
        If CAD.ObjektSuchen(True) > 0 Then CAD.DocOpen(Ziel)
        ' Setting DialogResult closes the dialog and reports OK; Abbrechen closes it with Cancel
        ' and copies nothing.
        DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
