Imports System.ComponentModel
Imports System.IO

Namespace ZendeRo_Win_24
Partial Class BuS

    'SVL: Verzeichnisliste, gespeichert als "Bezeichnung|Pfad|SNgewählt|..." (Pfad endet auf "\")
    '---
    Private Function SVL_ListeAK(Neu As Boolean) As Boolean
        Dim AktuallAlt As Boolean = aktuall
        aktuall = False
        ' Z holds the row selected before the refresh. When Neu is set, the rows are rebuilt, so
        ' the old reference is dropped and a row is chosen again from the stored index further
        ' down.
        Dim Z As DataGridViewRow = If(SVL.SelectedRows.Count > 0, SVL.SelectedRows(0), Nothing)
        If Neu Then
            SVL.Rows.Clear()
            ' & "" turns a missing registry value into an empty string before Split. The list is a
            ' flat run of triples, and the loop reads only whole triples: seven items give rows
            ' from n = 0 and n = 3, and the single leftover item is ignored. An empty value splits
            ' into one item, so no rows are added.
            Dim T() As String = (Reg.Lesen(Key, "VerzeichnisListe") & "").Split("|"c)
            For n = 0 To T.Length - 3 Step 3
                ' Trimming and then appending leaves exactly one trailing backslash, e.g. "C:\A\\"
                ' becomes "C:\A\". SNL_ZeileSichern and DIA_ListeAk append file names straight
                ' onto this path.
                SVL.Rows.Add(T(n), T(n + 1).TrimEnd("\"c, "/"c) & "\", T(n + 2))
            Next
            Z = Nothing
        End If
        ' Any stored value other than "Descending" sorts ascending. This includes "None" and an
        ' empty value.
        SVL.Sort(SVL_Bezeichnung, If(Reg.Lesen(Key, "SVL_Sort") = "Descending", ListSortDirection.Descending, ListSortDirection.Ascending))
        SVL_Pfad.Visible = CBool(Reg.Lesen(Key, "SVNPfadEin"))
        ' The stored index is capped at the last row, e.g. index 9 with 4 rows selects row 3.
        If Z Is Nothing AndAlso SVL.Rows.Count > 0 Then Z = SVL.Rows(Math.Min(CInt(Reg.Lesen(Key, "VerzeichnisListeIndex")), SVL.Rows.Count - 1))
        ' The combo items are added in the grid's sorted order, so a row's Index equals its combo
        ' index as used below.
        mnuTsSVL.Items.Clear()
        For Each R As DataGridViewRow In SVL.Rows
            mnuTsSVL.Items.Add(R.Cells("SVL_Bezeichnung").Value)
        Next
        If Z IsNot Nothing Then
            SVL.CurrentCell = Z.Cells("SVL_Bezeichnung")
            mnuTsSVL.SelectedIndex = Z.Index
        End If
        aktuall = AktuallAlt
        ' The result is True only when a row is selected and its folder exists. Callers load pages
        ' only then.
        Return Z IsNot Nothing AndAlso Directory.Exists(Z.Cells("SVL_Pfad").Value)
    End Function

    ''' <summary>
    ''' This writes the same flat triple format that SVL_ListeAK reads. A "|" inside a name or path
    ''' would shift every later field.
    ''' </summary>
    Private Sub SVL_EinträgeSichern()
        Dim T As New List(Of String)
        For Each R As DataGridViewRow In SVL.Rows
            T.Add(R.Cells("SVL_Bezeichnung").Value & "|" & R.Cells("SVL_Pfad").Value & "|" & R.Cells("SVL_SNgewählt").Value)
        Next
        Reg.Schreiben(Key, "VerzeichnisListe", String.Join("|", T))
        If SVL.SelectedRows.Count > 0 Then Reg.Schreiben(Key, "VerzeichnisListeIndex", SVL.SelectedRows(0).Index)
    End Sub

    ''' <summary>
    ''' The list is refreshed without reloading, the selection is stored, and the pages are loaded.
    ''' Images are shown only if SNL_ListeAK found a page.
    ''' </summary>
    Private Sub SVL_SelectionChanged(sender As Object, e As EventArgs) Handles SVL.SelectionChanged
        If aktuall AndAlso SVL.SelectedRows.Count > 0 Then
            SVL_ListeAK(False)
            SVL_EinträgeSichern()
            If SNL_ListeAK() Then DIA_ListeAk(-1)
            AnzeigeAK()
        End If
    End Sub

    Private Sub SVL_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles SVL.ColumnHeaderMouseClick
        ' SortOrder.ToString gives "Ascending", "Descending" or "None". Only "Descending" is read
        ' back as descending.
        Reg.Schreiben(Key, "SVL_Sort", SVL.SortOrder.ToString)
        SVL_EinträgeSichern()
    End Sub

    Private Sub mSVL_Aktuell_Click(sender As Object, e As EventArgs) Handles mSVL_Aktuell.Click
        ' Pages load only if the folder exists, and images only if a page was found. AnzeigeAK
        ' runs in every case.
        If SVL_ListeAK(True) Then If SNL_ListeAK() Then DIA_ListeAk(-1)
        AnzeigeAK()
    End Sub

    Private Sub mSVL_BibLad_Click(sender As Object, e As EventArgs) Handles mSVL_BibLad.Click
        StartOnlineBibliothek()
    End Sub

    Private Sub mSVL_Hilfe_Click(sender As Object, e As EventArgs) Handles mSVL_Hilfe.Click
        Fu.HilfeDateiStart("b-s_manager.html")
    End Sub

    Private Sub mSVL_Hinzu_Click(sender As Object, e As EventArgs) Handles mSVL_Hinzu.Click
        ' The dialog opens at the last folder added. That folder is stored again after OK.
        Using D As New FolderBrowserDialog With {.SelectedPath = Reg.Lesen(Key, "SVLhinzuPfad"), .Description = Sp.BuS(11)}
            If D.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Reg.Schreiben(Key, "SVLhinzuPfad", D.SelectedPath)
            Dim Pfad As String = D.SelectedPath.TrimEnd("\"c, "/"c)
            aktuall = False
            ' The name is the last path segment, e.g. "D:\Blöcke\Schrauben" gives "Schrauben".
            ' Rows.Add returns the new index, which is used to make the new row current. aktuall
            ' is off meanwhile, and the handler is then called directly to store the list and load
            ' its pages.
            SVL.CurrentCell = SVL.Rows(SVL.Rows.Add(Path.GetFileName(Pfad.Replace("\", "/")), Pfad & "\", "")).Cells("SVL_Bezeichnung")
            aktuall = True
            SVL_SelectionChanged(Nothing, Nothing)
        End Using
    End Sub

    Private Sub mSVL_Löschen_Click(sender As Object, e As EventArgs) Handles mSVL_Löschen.Click
        ' Nur aus der Liste, die Dateien bleiben
        aktuall = False
        ' This needs a selected row. The list is saved before mSVL_Aktuell_Click reloads it from
        ' the registry, so the removed entry does not come back.
        SVL.Rows.Remove(SVL.SelectedRows(0))
        aktuall = True
        SVL_EinträgeSichern()
        mSVL_Aktuell_Click(Nothing, Nothing)
    End Sub

    Private Sub mSVL_Öffnen_Click(sender As Object, e As EventArgs) Handles mSVL_Öffnen.Click
        Fu.Dateiöffnen(SVL.SelectedRows(0).Cells("SVL_Pfad").Value)
    End Sub

    'SNL: Seitenliste, eine Datei Name_.txt je Seite mit den Zeilen SP1 bis SP8
    '---
    Private Function SNL_ListeAK() As Boolean
        Dim AktuallAlt As Boolean = aktuall
        aktuall = False
        SNL.Rows.Clear()
        mnuTsSNL.Items.Clear()
        Dim S As DataGridViewRow = SVL.SelectedRows(0)
        For Each Datei In Directory.GetFiles(S.Cells("SVL_Pfad").Value, "*_.txt")
            Dim Name As String = Path.GetFileName(Datei.Replace("\", "/"))
            Dim Z() As String = File.ReadAllLines(Datei)
            ' Nur der Name ist gesperrt (Umbenennen gibt ihn frei)
            SNL.Rows(SNL.Rows.Add(Name.Substring(0, Name.Length - 5), SNLwahlListe(CInt(Z(4))), Z(2), Z(3), Z(4), SNLwahlCo(CInt(Z(6))), Z(6), Z(7))).Cells(0).ReadOnly = True
        Next
        SNL.Sort(SNL_SP1, If(Reg.Lesen(Key, "SNL_Sort") = "Descending", ListSortDirection.Descending, ListSortDirection.Ascending))
        Dim Gewählt As DataGridViewRow = Nothing
        For Each R As DataGridViewRow In SNL.Rows
            mnuTsSNL.Items.Add(R.Cells("SNL_SP1").Value)
            If R.Cells("SNL_SP1").Value = S.Cells("SVL_SNgewählt").Value Then Gewählt = R
        Next
        If Gewählt Is Nothing AndAlso SNL.Rows.Count > 0 Then Gewählt = SNL.Rows(0)
        If Gewählt IsNot Nothing Then
            SNL.CurrentCell = Gewählt.Cells("SNL_SP1")
            S.Cells("SVL_SNgewählt").Value = Gewählt.Cells("SNL_SP1").Value
            mnuTsSNL.SelectedIndex = Gewählt.Index
        End If
        aktuall = AktuallAlt
        Return Gewählt IsNot Nothing
    End Function

    Private Sub SNL_ZeileSichern(Z As DataGridViewRow)
        Dim Zeilen(7) As String
        For n = 0 To 7
            Zeilen(n) = Convert.ToString(Z.Cells(n).Value)
        Next
        File.WriteAllLines(SVL.SelectedRows(0).Cells("SVL_Pfad").Value & Zeilen(0) & "_.txt", Zeilen)
    End Sub

    Private Sub SNL_SelectionChanged(sender As Object, e As EventArgs) Handles SNL.SelectionChanged
        If aktuall AndAlso SNL.SelectedRows.Count > 0 Then
            ' The chosen page is kept in the folder row and in the registry, so it is selected
            ' again at the next load.
            SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value = SNL.SelectedRows(0).Cells("SNL_SP1").Value
            SVL_EinträgeSichern()
            mnuTsSNL.SelectedIndex = SNL.SelectedRows(0).Index
            DIA_ListeAk(-1)
        End If
    End Sub

    Private Sub mSNL_Umbenennen_Click(sender As Object, e As EventArgs) Handles mSNL_Umbenennen.Click
        ' These rows are kept for SNL_CellEndEdit, which renames the page files once the edit
        ' ends.
        SNLRowEdit = SNL.SelectedRows(0)
        SVLRowEdit = SVL.SelectedRows(0)
        SNLRowEdit.Cells("SNL_SP1").ReadOnly = False
        SNL.CurrentCell = SNLRowEdit.Cells("SNL_SP1")
        SNL.BeginEdit(True)
    End Sub

    ' Seitenoptionen: die Auswahl gilt sofort, SP5/SP7 halten den Index von SP2/SP6
    Private Sub SNL_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles SNL.CurrentCellDirtyStateChanged
        ' A combo cell otherwise commits only when the cell is left. Committing here raises
        ' CellValueChanged at once.
        If TypeOf SNL.CurrentCell Is DataGridViewComboBoxCell Then SNL.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub SNL_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles SNL.CellValueChanged
        ' Columns 1, 2, 3 and 5 are the combo columns SP2, SP3, SP4 and SP6. SP5 and SP7 get the
        ' index of the chosen text, or -1 if it is not in the list.
        If aktuall AndAlso e.RowIndex >= 0 AndAlso {1, 2, 3, 5}.Contains(e.ColumnIndex) Then
            Dim Z As DataGridViewRow = SNL.Rows(e.RowIndex)
            Z.Cells("SNL_SP5").Value = Array.IndexOf(SNLwahlListe, Z.Cells("SNL_SP2").Value)
            Z.Cells("SNL_SP7").Value = Array.IndexOf(SNLwahlCo, Z.Cells("SNL_SP6").Value)
            SNL_ZeileSichern(Z)
            DIA_ListeAk(-1)
        End If
    End Sub

    Private Sub SNL_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles SNL.DataError
        ' An invalid cell value, such as a value that is not among a combo's items, no longer
        ' raises an exception.
        e.ThrowException = False
    End Sub

    'DIA: die Bilder PB1 bis PB64 der gewählten Seite (Nr -1 = alle)
    '---
    Private Sub DIA_ListeAk(Nr As Integer)
        Dim Z As DataGridViewRow = SNL.SelectedRows(0)
        ' The prefix plus a box number names the page files, e.g. "C:\B\Teile_" and 12 give
        ' "C:\B\Teile_12" with .wmf, .dwg and .info.
        Dim Pfad As String = SVL.SelectedRows(0).Cells("SVL_Pfad").Value & Z.Cells("SNL_SP1").Value & "_"
        Dim Spalten As Integer = CInt(Z.Cells("SNL_SP3").Value)
        Dim Zeilen As Integer = CInt(Z.Cells("SNL_SP4").Value)
        Dim Co As Integer = CInt(Z.Cells("SNL_SP7").Value)
        For n = 0 To 7
            ' Shown columns and rows share 100 evenly; the rest get 0. For example, 4 columns get
            ' 25 each.
            SLD.ColumnStyles(n).Width = If(n < Spalten, 100 / Spalten, 0)
            SLD.RowStyles(n).Height = If(n < Zeilen, 100 / Zeilen, 0)
        Next
        For n = 1 To 64
            If Nr = -1 Or Nr = n Then
                Dim PB As PictureBox = SLD.Controls("PB" & n)
                ' Boxes count row by row, eight to a row: PB10 is column (9 Mod 8) = 1, row 9 \ 8
                ' = 1.
                PB.Visible = (n - 1) Mod 8 < Spalten And (n - 1) \ 8 < Zeilen
                PB.Tag = Pfad & n
                ' Als Kopie geladen, damit die Datei frei bleibt (verschieben, löschen)
                PB.Image = If(File.Exists(PB.Tag & ".wmf"), Image.FromStream(New MemoryStream(File.ReadAllBytes(PB.Tag & ".wmf"))), Nothing)
                ' Co, from SP7, picks the background: CoHgF when the box is empty, CoHgB when it
                ' holds an image.
                PB.BackColor = Color.FromArgb(CInt(If(PB.Image Is Nothing, CoHgF(Co), CoHgB(Co))))
            End If
        Next
        ' For a full reload, the box named in SP8 is marked. If that name finds no control, PB1 is
        ' marked instead.
        Dim Gewählt As PictureBox = SLD.Controls(If(Nr = -1, Z.Cells("SNL_SP8").Value & "", "PB" & Nr))
        DiaMarkieren(If(Gewählt, PB1))
        TextInfoAK()
    End Sub

    ''' <summary>
    ''' The box is marked and its name is stored in SP8 and saved to the page file. Its info text is
    ''' then loaded, and the buttons are set from whether an image exists.
    ''' </summary>
    Private Sub DiaMarkieren(PB As PictureBox)
        If DiaSelectObj IsNot Nothing Then DiaSelectObj.BorderStyle = BorderStyle.None
        DiaSelectObj = PB
        PB.BorderStyle = BorderStyle.Fixed3D
        SNL.SelectedRows(0).Cells("SNL_SP8").Value = PB.Name
        SNL_ZeileSichern(SNL.SelectedRows(0))
        TextLesen()
        Dim Voll As Boolean = PB.Image IsNot Nothing
        mDIA_Einfügen.Enabled = Voll : mDIA_Öffnen.Enabled = Voll : mDIA_Löschen.Enabled = Voll : mDIA_Zoom.Enabled = Voll : mnuTsOK1.Enabled = Voll
        mDIA_Erstellen.Enabled = Not Voll
    End Sub

    Private Sub DiaCursorAK()
        For n = 1 To 64
            SLD.Controls("PB" & n).Cursor = If(BilderVerschieben, Cursors.SizeAll, Cursors.Hand)
        Next
    End Sub

    ' Basispunkt und Objekte im CAD wählen: Tag.dwg und die Vorschau Tag.wmf
    Private Sub DiaAnlegen(PB As PictureBox)
        ' The form is hidden while the user picks in the CAD. Exceptions are swallowed, so the
        ' form is always shown again. A block and its preview are written only when a point was
        ' given and the selection is not empty.
        If Not CAD.Start(True, True, Nothing) Then Exit Sub
        Fenster.EinAus(Me, False, True)
        Try
            Dim Punkt As Object = CAD.GetPoint(Nothing, Sp.A(113))
            If Punkt IsNot Nothing Then
                Dim Satz As BricscadApp.AcadSelectionSet = CAD.AuswahlsatzFenster()
                If Satz.Count <> 0 Then
                    CAD.AddWBlock(Satz, 0, 0, PB.Tag, "", Punkt)
                    CAD.CommandSend("(command ""_.WMFOUT"" """ & PB.Tag.ToString.Replace("\", "/") & ".wmf"" ""_P"" """")", True)
                End If
            End If
        Catch ex As Exception
        End Try
        Fenster.EinAus(Me, True, True)
        ' The box number comes from the name, e.g. "PB12" gives 12, so only that box reloads.
        DIA_ListeAk(CInt(PB.Name.Substring(2)))
    End Sub

    ' TeileNr = .info Feld 9 (leer: Feld 1), TeileMaß = Feld 4
    Private Sub DiaEinfügen(PB As PictureBox, Mehrfach As Boolean)
        If PB.Image Is Nothing OrElse Not CAD.Start(True, True, Nothing) Then Exit Sub
        ' Ten "|" are appended so the split always yields at least eleven fields. An empty or
        ' missing file then gives empty Info(9) and Info(4) instead of an index error.
        Dim Info() As String = ((If(File.Exists(PB.Tag & ".info"), File.ReadAllText(PB.Tag & ".info"), "")) & "||||||||||").Split("|"c)
        Fenster.EinAus(Me, False, True)
        Block.Einfügen(PB.Tag.ToString.Replace("\", "/") & ".dwg", Nothing, -1, -1, If(Info(9) = "", Info(1), Info(9)), Info(4), -1, 1, Mehrfach)
        Fenster.EinAus(Me, True, True)
    End Sub

End Class
End Namespace
