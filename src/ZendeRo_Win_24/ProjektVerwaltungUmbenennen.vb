Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>Benennt Projekt/Projektebene (V_OE/UM1 = V1/V2) oder die markierte Zeichnung (D) um.</summary>
Public Class ProjektVerwaltungUmbenennen
    Inherits Form

    Friend WithEvents Alt As Label
    Friend WithEvents Namen As TextBox
    Friend WithEvents OK As Button
    Friend WithEvents Abbrechen As Button
    Friend Hinweis As Label

    Public Sub New()
        Alt = New Label With {.Location = New Point(10, 10), .AutoSize = True}
        Namen = New TextBox With {.Location = New Point(10, 35), .Width = 360, .Name = "Namen"}
        Hinweis = New Label With {.Location = New Point(10, 62), .AutoSize = True, .ForeColor = Color.Red}
        OK = New Button With {.Text = "OK", .Location = New Point(214, 85)}
        Abbrechen = New Button With {.Text = Sp.ZPv(61), .Location = New Point(295, 85), .DialogResult = DialogResult.Cancel}
        Controls.AddRange({Alt, Namen, Hinweis, OK, Abbrechen})
        AcceptButton = OK
        CancelButton = Abbrechen
        ClientSize = New Size(380, 118)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    ''' <summary>
    ''' Read from the registry on every call; "D" selects the drawing row in grid L1, any other
    ''' value the selected tree node of L0.
    ''' </summary>
    Private Function Modus() As String
        Return CStr(Reg.Lesen(ProjektVerwaltung.Key, "UM1"))
    End Function

    Private Function AlterName() As String
        ' Needs at least one selected row and takes the first; the cell holds the file name
        ' without ".dwg", which OK_Click appends.
        If Modus() = "D" Then Return CStr(ProjektVerwaltung.L1.SelectedRows(0).Cells("L1_DateiNamen").Value)
        Return ProjektVerwaltung.L0.SelectedNode.Text
    End Function

    Private Sub Umbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Sp.ZPv(If(Modus() = "D", 38, 27))
        Alt.Text = AlterName()
        Namen.Text = Alt.Text
        Hinweis.Text = ""
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        Dim PV As ProjektVerwaltung = ProjektVerwaltung
        Dim N As String = Namen.Text.Trim
        Dim A As String = AlterName()
        ' An unchanged name closes with Cancel without touching any file.
        If N = A Then
            DialogResult = DialogResult.Cancel
            Exit Sub
        End If
        ' Set before the checks so each early Exit Sub below shows it, including a target that
        ' already exists; only an open drawing and an exception replace it.
        Hinweis.Text = Sp.ZPv(83)
        If N = "" OrElse Fu.SonderZeichenEntfernenErsetzen(N, "") <> N Then Exit Sub
        Try
            If Modus() = "D" Then
                Dim Ordner As String = CStr(PV.L1.Tag)
                Dim Zeile As DataGridViewRow = PV.L1.SelectedRows(0)
                ' A nonzero Tag on the L1_S cell blocks the rename with hint 79, the text for a
                ' drawing that is open.
                If Zeile.Cells("L1_S").Tag <> 0 Then
                    Hinweis.Text = Sp.ZPv(79)
                    Exit Sub
                End If
                If File.Exists(Ordner & N & ".dwg") Then Exit Sub
                ' Network events are off from the file moves through DB_DateiSichern and switched
                ' back on after the save.
                PV.NetzwerkEvents(False)
                File.Move(Ordner & A & ".dwg", Ordner & N & ".dwg")
                ' The .wmf preview is renamed only when present, so it stays paired with the
                ' drawing's new name.
                If File.Exists(Ordner & A & ".wmf") Then File.Move(Ordner & A & ".wmf", Ordner & N & ".wmf")
                ' The grid cell is updated before DB_DateiSichern so the saved data carries the
                ' new name.
                Zeile.Cells("L1_DateiNamen").Value = N
                PV.DB_DateiSichern()
                PV.NetzwerkEvents(True)
                PV.InAnz("")
            Else
                ' The trailing backslash is removed so InStrRev finds the parent's separator:
                ' "C:\P\Alt\" becomes "C:\P\Alt", InStrRev gives 5, and Neu is "C:\P\" & N.
                Dim Ordner As String = PV.L0_GewähltesProjektVerzeichnis().TrimEnd("\"c)
                Dim Neu As String = Ordner.Substring(0, InStrRev(Ordner, "\")) & N
                If Directory.Exists(Neu) Then Exit Sub
                Directory.Move(Ordner, Neu)
                PV.L0.SelectedNode.Text = N
                ' Name keeps the full path with a trailing backslash; the node's FullPath is then
                ' stored as ProjektUnterVerzeichnisAK.
                PV.L0.SelectedNode.Name = Neu & "\"
                Reg.Schreiben(ProjektVerwaltung.Key, "ProjektUnterVerzeichnisAK", PV.L0.SelectedNode.FullPath & "\")
                PV.L0_VerZeichnisAK()
            End If
        Catch ex As Exception
            ' Any file or directory error is shown in the hint and the dialog stays open.
            Hinweis.Text = ex.Message
            Exit Sub
        End Try
        ' OK is returned only after a rename has succeeded.
        DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
