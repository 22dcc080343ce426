Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>
''' The online library: lists the entries (subfolders) of the library folder OB/Adresse and copies
''' the chosen one into its target: OB/Programm "PM" the download root Pfad/PmDownload, "BS" a new
''' block library folder under Pfad/Block, added as a row to the block window's folder list.
''' </summary>
Public Class OnlineBibliothek
    Inherits Form

    Friend WithEvents Liste As ListBox
    Friend WithEvents OK As Button
    Friend WithEvents Abbrechen As Button

    Public Sub New()
        Liste = New ListBox With {.Dock = DockStyle.Fill, .Name = "Liste", .IntegralHeight = False}
        OK = New Button With {.Name = "OK", .Text = "OK"}
        Abbrechen = New Button With {.Name = "Abbrechen", .Text = Sp.OB(19), .DialogResult = DialogResult.Cancel}
        Dim Knöpfe As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 34, .FlowDirection = FlowDirection.RightToLeft}
        Knöpfe.Controls.AddRange({Abbrechen, OK})
        Controls.Add(Liste)
        Controls.Add(Knöpfe)
        AcceptButton = OK
        CancelButton = Abbrechen
        FormBorderStyle = FormBorderStyle.FixedDialog
        MinimizeBox = False
        MaximizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(300, 240)
    End Sub

    ''' <summary>The library folder, ending in a path separator.</summary>
    Private Function Adresse() As String
        Dim S As Char = Path.DirectorySeparatorChar
        Reg.Vorgabe("OB", "Adresse", Reg.Lesen("Pfad", "App") & "Bibliothek" & S)
        Return Reg.Lesen("OB", "Adresse").ToString.TrimEnd(S) & S
    End Function

    Private Sub OnlineBibliothek_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = Sp.OB(0) & " - " & Sp.OB(17)
        Liste.Items.Clear()
        If Not Directory.Exists(Adresse()) Then
            Fu.FehlerAnzeige(Sp.OB(18) & vbCrLf & Adresse(), "A", Sp.OB(0), Nothing, 0, 0)
            BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If
        For Each d In Directory.GetDirectories(Adresse()).OrderBy(Function(x) x)
            Liste.Items.Add(Path.GetFileName(d))
        Next
        If Liste.Items.Count > 0 Then Liste.SelectedIndex = 0
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click, Liste.DoubleClick
        If Liste.SelectedItem Is Nothing Then Exit Sub
        Dim Name As String = Liste.SelectedItem.ToString
        Dim S As Char = Path.DirectorySeparatorChar
        Dim Ziel As String
        If CStr(Reg.Lesen("OB", "Programm")) = "BS" Then
            Ziel = Reg.Lesen("Pfad", "Block") & Name & S
            Kopieren(Adresse() & Name, Ziel)
            SvlZeileHinzu(Name, Ziel.TrimEnd(S) & "\")
        Else
            Ziel = Reg.Lesen("Pfad", "PmDownload") & Name & S
            Kopieren(Adresse() & Name, Ziel)
        End If
        DialogResult = DialogResult.OK
        Close()
    End Sub

    ''' <summary>Copies a folder with all its files and subfolders; existing files are replaced.</summary>
    Private Sub Kopieren(Quelle As String, Ziel As String)
        Directory.CreateDirectory(Ziel)
        For Each f In Directory.GetFiles(Quelle)
            File.Copy(f, Path.Combine(Ziel, Path.GetFileName(f)), True)
        Next
        For Each d In Directory.GetDirectories(Quelle)
            Kopieren(d, Path.Combine(Ziel, Path.GetFileName(d)))
        Next
    End Sub

    ''' <summary>
    ''' Adds the folder as a selected row to the folder list SVL of the block window; a path already
    ''' listed is only selected. BuS saves the list and loads its pages when the dialog is closed.
    ''' </summary>
    Private Sub SvlZeileHinzu(Name As String, Pfad As String)
        BuS.aktuall = False
        With BuS.SVL
            Dim Zeile = .Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(Z) CStr(Z.Cells("SVL_Pfad").Value) = Pfad)
            If Zeile Is Nothing Then Zeile = .Rows(.Rows.Add(Name, Pfad, ""))
            .ClearSelection()
            Zeile.Selected = True
        End With
        BuS.aktuall = True
    End Sub

End Class
End Namespace
