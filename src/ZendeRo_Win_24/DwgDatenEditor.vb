Namespace ZendeRo_Win_24
''' <summary>Bearbeitet die Daten der markierten Zeichnung (V_DE/StartVon = V_OE) und sichert sie in der Datendatei.</summary>
Public Class DwgDatenEditor
    Inherits Form

    ' Die Spalten von L1 nach dem Dateinamen, Überschriften Sp.ZPv(2..12)
    ReadOnly Spalten() As String = {"L1_CadBezeichnung1", "L1_CadBezeichnung2", "L1_CadZeichnungsNamen", "L1_CadErstellerNamen",
        "L1_CadErstellDatum", "L1_CadWaermebehandlung", "L1_CadOberflaeche", "L1_CadMassstab", "L1_CadWerkstoff", "L1_CadGewicht", "L1_Bemerkung"}
    ''' <summary>
    ''' Shows the file name of the edited row in bold. Load fills it, and it has no editable
    ''' counterpart.
    ''' </summary>
    Friend Datei As Label
    Friend WithEvents OK As Button
    Friend WithEvents Abbrechen As Button
    ''' <summary>
    ''' The L1 row being edited. Load sets it only when the window was opened from the project
    ''' manager and the current position names an existing row. Otherwise it stays Nothing, and
    ''' Shown then closes the window.
    ''' </summary>
    Private Zeile As DataGridViewRow

    Public Sub New()
        Datei = New Label With {.Location = New Point(10, 10), .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)}
        Controls.Add(Datei)
        ' Adds one label and one text box per entry of Spalten, each pair 26 pixels lower than the
        ' last. The box is named after its column, so Load and OK_Click find it with
        ' Controls(column name). For k = 0 the label reads Sp.ZPv(2).
        For k = 0 To Spalten.Length - 1
            Controls.Add(New Label With {.Text = Sp.ZPv(k + 2), .Location = New Point(10, 40 + k * 26), .AutoSize = True})
            Controls.Add(New TextBox With {.Name = Spalten(k), .Location = New Point(140, 37 + k * 26), .Width = 300})
        Next
        ' OK has no DialogResult of its own, so OK_Click writes the boxes back and saves before it
        ' sets DialogResult.OK, which closes the dialog.
        OK = New Button With {.Text = "OK", .Location = New Point(284, 330)}
        Abbrechen = New Button With {.Text = Sp.ZPv(61), .Location = New Point(365, 330), .DialogResult = DialogResult.Cancel}
        Controls.AddRange({OK, Abbrechen})
        AcceptButton = OK
        CancelButton = Abbrechen
        ClientSize = New Size(450, 363)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
        Text = Sp.ZPv(40)
    End Sub

    Private Sub DwgDatenEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Zeile = Nothing
        If CStr(Reg.Lesen("V_DE", "StartVon")) = ProjektVerwaltung.Key Then
            ' Only the text before the first "-" is parsed as a row index, so "3-7" selects row 3.
            ' Appending "" turns Nothing into empty text, and a leading minus leaves an empty part
            ' that fails TryParse.
            Dim P As String = (ProjektVerwaltung.L1_AktuellePosition & "").Split("-"c)(0)
            Dim i As Integer
            If Integer.TryParse(P, i) AndAlso i < ProjektVerwaltung.L1.Rows.Count Then Zeile = ProjektVerwaltung.L1.Rows(i)
        End If
        If Zeile Is Nothing Then Exit Sub
        Datei.Text = CStr(Zeile.Cells("L1_DateiNamen").Value)
        For Each S In Spalten
            ' The "" appended to the cell value makes a cell without a value show as empty text.
            Controls(S).Text = CStr(Zeile.Cells(S).Value & "")
        Next
    End Sub

    Private Sub DwgDatenEditor_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The missing-row message and the close happen only once the window is shown.
        If Zeile Is Nothing Then
            ProjektVerwaltung.InAnz(Sp.ZPv(80))
            Close()
        End If
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        For Each S In Spalten
            ' Zeile is set here, because Shown closes the window when it is Nothing. Every column
            ' is written back before the data file is saved.
            Zeile.Cells(S).Value = Controls(S).Text
        Next
        ProjektVerwaltung.DB_DateiSichern()
        DialogResult = DialogResult.OK
    End Sub

End Class
End Namespace
