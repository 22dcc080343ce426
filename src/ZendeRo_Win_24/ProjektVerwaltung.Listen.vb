Imports System.IO

Namespace ZendeRo_Win_24
Partial Public Class ProjektVerwaltung

    ''' <summary>Datendatei eines Zeichnungsordners: Kopf (DateienKopf), dann je Zeichnung die LI-Werte mit TZ.</summary>
    Friend Const DatenDatei As String = "ProjektDaten.txt"

    Protected Overrides Sub Dispose(disposing As Boolean)
        Try
            ' Managed child components are released only on an explicit Dispose call, not during
            ' finalization, and the Finally block makes sure the base form is disposed even if
            ' releasing them throws.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '---------------------------------------------------------------- Anzeige und Optionen

    ''' <summary>Meldung in der Fensterleiste; "" löscht sie.</summary>
    Friend Sub InAnz(Text As String)
        mnuTsFehler.Text = Text
        ' Repainting the strip at once lets the message appear even while a long operation keeps
        ' the UI thread busy.
        mnuTS.Refresh()
    End Sub

    Private Sub OPSuchtextListEinlesen()
        L1_SuchListe.Items.Clear()
        ' The history is stored as one "|"-separated string, and each part becomes one drop-down
        ' entry in the stored order, newest first as written by SuchenStart.
        L1_SuchListe.Items.AddRange(CStr(Reg.Lesen(Key, "SuchTextListe")).Split("|"c))
        L1_SuchListe.Text = CStr(Reg.Lesen(Key, "SuchText"))
    End Sub

    ''' <summary>Optionen (SC1.Panel2, TsErw), Vorschau (SC3.Panel1) und Verzeichnisbaum (SC3.Panel2) ein/aus, Teilerabstände, sichtbare Spalten (SE).</summary>
    Private Sub OP_EinAus()
        ' A missing, non-numeric or out-of-range stored distance is ignored here, so the splitters
        ' keep their current position and the panel settings below still run.
        Try
            SC2.SplitterDistance = CInt(Reg.Lesen(Key, "SC2"))
            SC3.SplitterDistance = CInt(Reg.Lesen(Key, "SC3"))
        Catch ex As Exception
        End Try
        SC1.Panel2Collapsed = Not CBool(Reg.Lesen(Key, "TsErw"))
        ' The left side of SC2 collapses only when both the preview and the folder tree are
        ' switched off; when either one is on, SC3 decides which of its two panels shows.
        SC2.Panel1Collapsed = Not OP_BildEin.Checked And Not OP_VerzeichnissEin.Checked
        If OP_BildEin.Checked Or OP_VerzeichnissEin.Checked Then
            SC3.Panel1Collapsed = Not OP_BildEin.Checked
            SC3.Panel2Collapsed = Not OP_VerzeichnissEin.Checked
        End If
        ' SE holds one flag per LI entry in LI order. "0" hides a column and any other value shows
        ' it. For example, "1|0|1" shows L1_DateiNamen, hides L1_CadBezeichnung1 and shows
        ' L1_CadBezeichnung2, and a shorter string leaves the remaining columns as they are.
        Dim SE() As String = CStr(Reg.Lesen(Key, "SE")).Split("|"c)
        For i = 0 To Math.Min(SE.Length, LI.Length) - 1
            L1.Columns(LI(i)).Visible = SE(i) <> "0"
        Next
    End Sub

    Friend Sub OptionenTabÖffnen()
        ' The flag is set and saved before OP_EinAus runs, so OP_EinAus reads "TsErw" as True and
        ' expands SC1.Panel2 before the window is resized.
        mnuTsErw.Checked = True
        Reg.Schreiben(Key, "TsErw", True)
        OP_EinAus()
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    ''' <summary>Löscht im aktuellen Ordner Vorschaubilder ohne Zeichnung und alte 3D-Druck-Dateien (*.dwg.stl).</summary>
    Private Function LöscheNichtBenötigteDateienImAKVerzeichnis() As Boolean
        Try
            ' The folder ends in "\", so appending a base name and extension gives a sibling path
            ' directly. For example, "D:\P\A\" and "x.wmf" lead to a check for "D:\P\A\x.dwg".
            Dim Ordner As String = L0_GewähltesProjektVerzeichnis()
            ' A missing folder has nothing to clean up, so the function reports success.
            If Not Directory.Exists(Ordner) Then Return True
            For Each D In Directory.GetFiles(Ordner, "*.wmf")
                If Not File.Exists(Ordner & Path.GetFileNameWithoutExtension(D) & ".dwg") Then File.Delete(D)
            Next
            For Each D In Directory.GetFiles(Ordner, "*.dwg.stl")
                File.Delete(D)
            Next
            Return True
        Catch ex As Exception
            InAnz(ex.Message)
            Return False
        End Try
    End Function

    '---------------------------------------------------------------- Projektpfade und Baum (L0)

    ''' <summary>Projektpfad hinzufügen/entfernen/wählen (ProjektListe = "Name|Pfad|Name|Pfad..."), Liste und Baum neu.</summary>
    Friend Sub L0_ProjektVerzeichnisAK(Hinzu As Boolean, Entfernen As Boolean, ListeAK As Boolean, Pfad As String)
        ' The caller's value of aktuall is saved and restored at the end, so the watcher and
        ' option handlers, which check aktuall, ignore the events this rebuild causes, and nested
        ' calls do not switch it back on early.
        Dim a As Boolean = aktuall
        aktuall = False
        ' Paths are normalized to exactly one trailing "\" so they compare equal no matter how
        ' they were typed. For example, "D:\P/" and "D:\P" both become "D:\P\".
        Pfad = Pfad.TrimEnd("\"c, "/"c) & "\"
        Dim T() As String = CStr(Reg.Lesen(Key, "ProjektListe")).Split("|"c)
        Dim Namen As New List(Of String), Pfade As New List(Of String)
        ' The stored list alternates name and path, so entries are read in pairs and a trailing
        ' unpaired entry is dropped. For example, "A|C:\x|B|D:\y" gives names A, B and paths
        ' "C:\x\", "D:\y\".
        For i = 0 To T.Length - 2 Step 2
            Namen.Add(T(i))
            Pfade.Add(T(i + 1).TrimEnd("\"c, "/"c) & "\")
        Next
        Dim n As Integer = Pfade.FindIndex(Function(p) String.Equals(p, Pfad, StringComparison.OrdinalIgnoreCase))
        If Hinzu And n < 0 Then
            ' A new project is named after its last folder, so "D:\Proj\Alpha\" gets the name
            ' "Alpha". An existing path is not added a second time.
            Namen.Add(Path.GetFileName(Pfad.TrimEnd("\"c, "/"c)))
            Pfade.Add(Pfad)
        End If
        ' Removal is refused when only one path is left, so removing can never empty the list.
        ' After a removal the first remaining project becomes the current one and the remembered
        ' sub-folder is reset.
        If Entfernen And n >= 0 And Pfade.Count > 1 Then
            Namen.RemoveAt(n)
            Pfade.RemoveAt(n)
            Pfad = Pfade(0)
            Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", "")
        End If
        ' The index is searched again because removing or adding changed the list. If Pfad is not
        ' in it, the first project is used.
        n = Pfade.FindIndex(Function(p) String.Equals(p, Pfad, StringComparison.OrdinalIgnoreCase))
        If n < 0 Then n = 0
        ' The remembered sub-folder belongs to one project, so it is cleared whenever the current
        ' project path changes.
        If Not String.Equals(CStr(Reg.Lesen(Key, "ProjektPfadAK")), Pfade(n), StringComparison.OrdinalIgnoreCase) Then
            Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", "")
        End If
        Reg.Schreiben(Key, "ProjektPfadAK", Pfade(n))
        Reg.Schreiben(Key, "ProjektNamenAK", Namen(n))
        Dim L As New List(Of String)
        For i = 0 To Pfade.Count - 1
            L.Add(Namen(i) & "|" & Pfade(i))
        Next
        ' Name and path are joined back in pairs, which keeps the stored format that the loop
        ' above reads.
        Reg.Schreiben(Key, "ProjektListe", String.Join("|", L))

        If ListeAK Then
            L0_Ts_Liste.DropDownItems.Clear()
            For i = 0 To Pfade.Count - 1
                ' Each menu entry carries its path in Tag, so choosing an entry can pass that path
                ' back in without looking up the name.
                L0_Ts_Liste.DropDownItems.Add(Namen(i)).Tag = Pfade(i)
            Next
            L0_Ts_Liste.Text = Namen(n)
            L0_Ts_Liste.Tag = Pfade(n)
            L0_Ts_Liste.ToolTipText = Pfade(n)
        End If
        ' The tree, the watchers and the drawing list are always rebuilt, even when ListeAK is
        ' False.
        L0_VerZeichnisAK()
        aktuall = a
    End Sub

    ''' <summary>Baum der Unterordner des Projektpfads neu; der gemerkte Ordner wird wieder gewählt.</summary>
    Friend Sub L0_VerZeichnisAK()
        Dim a As Boolean = aktuall
        aktuall = False
        Dim Wurzel As String = CStr(Reg.Lesen(Key, "ProjektPfadAK"))
        ' BeginUpdate and EndUpdate suppress repainting while the whole tree is rebuilt node by
        ' node.
        L0.BeginUpdate()
        L0.Nodes.Clear()
        If Directory.Exists(Wurzel) Then
            KnotenFüllen(L0.Nodes, Wurzel)
        Else
            InAnz(Sp.Fe(8) & " " & Wurzel)
        End If
        L0.EndUpdate()
        ' The stored sub-folder ends in "\", while TreeNode.FullPath does not, so the trailing
        ' separator is trimmed before the compare. A folder that no longer exists finds no node,
        ' and the stored value is then cleared.
        Dim K As TreeNode = KnotenSuchen(L0.Nodes, CStr(Reg.Lesen(Key, "ProjektUnterVerzeichnisAK")).TrimEnd("\"c))
        If K Is Nothing Then
            Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", "")
        Else
            K.EnsureVisible()
            L0.SelectedNode = K
        End If
        ' The order matters. The watchers and the list both read the selected folder through
        ' L0_GewähltesProjektVerzeichnis, so the node has to be selected first, and the positions
        ' and preview need the rows that L1_DateienAK has just read.
        EventVerzeichnisseSetzen()
        L1_DateienAK()
        L1_ListenPositionenSetzenInListe()
        L1_VorschauZeigen()
        aktuall = a
    End Sub

    ''' <summary>
    ''' Each level is sorted by name ignoring case and filled recursively. Each node's key is the
    ''' absolute folder path with a trailing "\" and its text is the bare folder name, so FullPath
    ''' gives the path relative to the root, such as "A\B".
    ''' </summary>
    Private Sub KnotenFüllen(Knoten As TreeNodeCollection, Ordner As String)
        Dim Namen As New List(Of String)
        For Each D In Directory.GetDirectories(Ordner)
            Namen.Add(Path.GetFileName(D.TrimEnd("\"c, "/"c)))
        Next
        Namen.Sort(StringComparer.OrdinalIgnoreCase)
        For Each N In Namen
            KnotenFüllen(Knoten.Add(Ordner & N & "\", N).Nodes, Ordner & N & "\")
        Next
    End Sub

    ''' <summary>
    ''' This is a depth-first search that returns the first node whose relative FullPath matches
    ''' ignoring case. An empty path returns Nothing at once, which leaves the tree with no selected
    ''' node.
    ''' </summary>
    Private Function KnotenSuchen(Knoten As TreeNodeCollection, Pfad As String) As TreeNode
        If Pfad = "" Then Return Nothing
        For Each K As TreeNode In Knoten
            If String.Equals(K.FullPath, Pfad, StringComparison.OrdinalIgnoreCase) Then Return K
            Dim T As TreeNode = KnotenSuchen(K.Nodes, Pfad)
            If T IsNot Nothing Then Return T
        Next
        Return Nothing
    End Function

    ''' <summary>Ordner des gewählten Knotens (endet mit "\"); merkt ihn als ProjektUnterVerzeichnisAK.</summary>
    Friend Function L0_GewähltesProjektVerzeichnis() As String
        ' The root is stored with a trailing "\", so it can be joined directly with the relative
        ' path. For example, "D:\P\" and node "A\B" give "D:\P\A\B\".
        Dim Wurzel As String = CStr(Reg.Lesen(Key, "ProjektPfadAK"))
        If L0.SelectedNode IsNot Nothing Then
            ' Reading the folder also stores it as a side effect, so the tree selection can be
            ' restored after a rebuild.
            Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", L0.SelectedNode.FullPath & "\")
            Return Wurzel & L0.SelectedNode.FullPath & "\"
        End If
        ' With no selected node, the stored sub-folder is used, and an empty value gives the
        ' project root itself.
        Return Wurzel & CStr(Reg.Lesen(Key, "ProjektUnterVerzeichnisAK"))
    End Function

    ''' <summary>Die Überwachung folgt dem Projektpfad (Ordner) und dem gewählten Ordner (Dateien).</summary>
    Private Sub EventVerzeichnisseSetzen()
        ' Watching stops before the paths change and starts again only afterwards, so no event
        ' fires for a half-changed setup.
        NetzwerkEvents(False)
        Dim Ordner As String = L0_GewähltesProjektVerzeichnis()
        For Each W In {FSW_L0, FSW_DWG, FSW_DWL, FSW_WMF}
            ' FSW_L0 follows the project root, where folders are created or removed, while the
            ' other three follow the folder whose files fill L1. A missing folder gives an empty
            ' Path, which NetzwerkEvents then leaves switched off.
            Dim P As String = If(W Is FSW_L0, CStr(Reg.Lesen(Key, "ProjektPfadAK")), Ordner)
            W.Path = If(Directory.Exists(P), P.Replace("\"c, Path.DirectorySeparatorChar), "")
        Next
        NetzwerkEvents(True)
    End Sub

    Friend Sub NetzwerkEvents(Ein As Boolean)
        For Each W In {FSW_L0, FSW_DWG, FSW_DWL, FSW_WMF}
            Try
                ' A watcher raises events only if Ein is set and its path is non-empty and exists.
                ' An error from an unreachable location just leaves that watcher as it was.
                W.EnableRaisingEvents = Ein AndAlso W.Path <> "" AndAlso Directory.Exists(W.Path)
            Catch ex As Exception
            End Try
        Next
    End Sub

    '---------------------------------------------------------------- Zeichnungsliste (L1)

    ''' <summary>Liest die Zeichnungen (*.dwg) des gewählten Ordners mit den Daten der Datendatei; sortiert wie gemerkt.</summary>
    Friend Sub L1_DateienAK()
        Dim a As Boolean = aktuall
        aktuall = False
        Dim Ordner As String = L0_GewähltesProjektVerzeichnis()
        ' L1.Tag keeps the folder the rows came from. Saving, opening, deleting and the status
        ' marks all build file paths from it, even if the tree selection changes later.
        L1.Tag = Ordner
        L1.Rows.Clear()
        ' Data lines are keyed by file name ignoring case, so a later line for the same name
        ' replaces an earlier one.
        Dim Daten As New Dictionary(Of String, String())(StringComparer.OrdinalIgnoreCase)
        If File.Exists(Ordner & DatenDatei) Then
            Dim Z() As String = File.ReadAllLines(Ordner & DatenDatei, System.Text.Encoding.UTF8)
            ' The file is used only if its first line matches the header. Reading starts at index
            ' 2 because both header lines are skipped.
            If Z.Length > 0 AndAlso Z(0) = DateienKopf(0) Then
                For i = 2 To Z.Length - 1
                    Dim F() As String = Strings.Split(Z(i), TZ)
                    ' Each line is padded or cut to exactly LI.Length fields, so a short line from
                    ' an older file does not cause an index error below. The missing fields stay
                    ' Nothing.
                    ReDim Preserve F(LI.Length - 1)
                    Daten(F(0)) = F
                Next
            End If
        End If
        If Directory.Exists(Ordner) Then
            ' The extension test below drops longer extensions that the Windows "*.dwg" pattern
            ' can also match, such as ".dwgx".
            Dim Dateien As New List(Of String)(Directory.GetFiles(Ordner, "*.dwg"))
            Dateien.Sort(StringComparer.OrdinalIgnoreCase)
            For Each D In Dateien
                If Not Path.GetExtension(D).Equals(".dwg", StringComparison.OrdinalIgnoreCase) Then Continue For
                Dim N As String = Path.GetFileNameWithoutExtension(D)
                Dim R As DataGridViewRow = L1.Rows(L1.Rows.Add())
                ' L1_Index keeps the row's position in name order before any column sort is
                ' applied.
                R.Cells("L1_Index").Value = R.Index
                R.Cells(LI(0)).Value = N
                For k = 1 To LI.Length - 1
                    ' Appending "" turns a missing field (Nothing) into an empty string. A drawing
                    ' with no data line gets empty fields in every column after the name.
                    R.Cells(LI(k)).Value = If(Daten.ContainsKey(N), Daten(N)(k), "") & ""
                Next
            Next
        End If
        Dim S As String = CStr(Reg.Lesen(Key, "L1_Sort_ColumnNamen"))
        ' The image status column L1_S is never used as a sort key, and a stored sort column that
        ' no longer exists is ignored. A stored "1" means descending.
        If L1.Rows.Count > 0 AndAlso L1.Columns.Contains(S) AndAlso S <> "L1_S" Then
            L1.Sort(L1.Columns(S), If(CStr(Reg.Lesen(Key, "L1_Sort")) = "1", ComponentModel.ListSortDirection.Descending, ComponentModel.ListSortDirection.Ascending))
        End If
        L1_MarkierenInListeSetzen()
        aktuall = a
    End Sub

    ''' <summary>Schreibt die Zeilen von L1 in die Datendatei des Ordners, aus dem L1 gelesen wurde.</summary>
    Friend Sub DB_DateiSichern()
        Dim Ordner As String = CStr(L1.Tag)
        ' Saving needs the folder the rows were read from. Without one, nothing is written.
        If Ordner = "" OrElse Not Directory.Exists(Ordner) Then Exit Sub
        Dim Z As New List(Of String)(DateienKopf)
        For Each R As DataGridViewRow In L1.Rows
            Dim W(LI.Length - 1) As String
            For k = 0 To LI.Length - 1
                ' Each value is made to fit the line format. The column separator inside a value
                ' becomes "|" and line breaks become spaces, so "a||b" is saved as "a|b" and each
                ' row stays on one line.
                W(k) = CStr(R.Cells(LI(k)).Value & "").Replace(TZ, "|").Replace(vbCr, " ").Replace(vbLf, " ")
            Next
            Z.Add(String.Join(TZ, W))
        Next
        ' The whole file is rewritten with the two header lines first. A drawing without a row in
        ' L1 therefore loses its data line.
        File.WriteAllLines(Ordner & DatenDatei, Z, System.Text.Encoding.UTF8)
    End Sub

    ''' <summary>Status je Zeile (L1_S Tag): 0 frei, 1 in diesem CAD offen, 2 von anderen gesperrt (.dwl).</summary>
    Friend Sub L1_MarkierenInListeSetzen()
        Dim Offen As New List(Of String)
        ' The list of open documents is read only when the CAD lookup returns 2. In every other
        ' case no drawing counts as open here.
        If CAD.ObjektSuchen(True) = 2 Then
            For i = 0 To BCadObj.Documents.Count - 1
                Offen.Add(BCadObj.Documents.Item(i).FullName.ToUpper)
            Next
        End If
        For Each R As DataGridViewRow In L1.Rows
            Dim N As String = CStr(L1.Tag) & R.Cells("L1_DateiNamen").Value
            ' Being open in this CAD outranks a lock file, and names are compared in upper case so
            ' that case does not matter. The ".dwl" file is looked for next to the drawing, with
            ' the same base name.
            Dim T As Integer = If(Offen.Contains((N & ".dwg").ToUpper), 1, If(File.Exists(N & ".dwl"), 2, 0))
            R.Cells("L1_S").Tag = T
            ' Status 1 rows turn light green and status 2 rows turn light salmon. Status 0 rows
            ' get Color.Empty, which lets the grid's default colour show.
            R.Cells("L1_S").Style.BackColor = If(T = 1, Color.LightGreen, If(T = 2, Color.LightSalmon, Color.Empty))
        Next
    End Sub

    ''' <summary>Die markierten Zeilen (aufsteigend), aus L1_AktuellePosition.</summary>
    Private Function MarkierteZeilen() As List(Of DataGridViewRow)
        Dim Z As New List(Of DataGridViewRow)
        ' The position string holds row indices joined by "-", such as "2-7". Empty or non-numeric
        ' parts are skipped, and indices past the last row are dropped, so a stale value after the
        ' list shrinks selects fewer rows.
        For Each p In (L1_AktuellePosition & "").Split("-"c)
            Dim i As Integer
            If Integer.TryParse(p, i) AndAlso i < L1.Rows.Count Then Z.Add(L1.Rows(i))
        Next
        Return Z
    End Function

    Friend Sub L1_Markieren()
        Dim P As New List(Of Integer)
        For Each R As DataGridViewRow In L1.SelectedRows
            ' The indices are sorted, so the order of the selection does not matter. Selecting
            ' rows 7 and 2 stores "2-7".
            P.Add(R.Index)
        Next
        P.Sort()
        L1_AktuellePosition = String.Join("-", P)
        ' Reopening happens only when a single row is selected, the first column was clicked and
        ' the drawing is already open in the CAD (status 1).
        If ErsteSpalteGewählt AndAlso P.Count = 1 AndAlso L1.Rows(P(0)).Cells("L1_S").Tag = 1 Then
            L1_ZeichnungÖffnen(CStr(L1.Tag) & L1.Rows(P(0)).Cells("L1_DateiNamen").Value & ".dwg")
        End If
        L1_VorschauZeigen()
    End Sub

    ''' <summary>Markiert die Zeilen von L1_AktuellePosition wieder (keine gültige: die erste).</summary>
    Private Sub L1_ListenPositionenSetzenInListe()
        L1.ClearSelection()
        Dim Z As List(Of DataGridViewRow) = MarkierteZeilen()
        ' When no stored row is valid, the first row is selected so the list is never left without
        ' a mark while it has rows.
        If Z.Count = 0 AndAlso L1.Rows.Count > 0 Then Z.Add(L1.Rows(0))
        Dim P As New List(Of Integer)
        For Each R In Z
            R.Selected = True
            P.Add(R.Index)
        Next
        ' The string is rebuilt from the rows actually selected. For example, "2-40" with ten rows
        ' becomes "2".
        L1_AktuellePosition = String.Join("-", P)
        If P.Count > 0 Then
            Try
                ' Setting the first displayed row can throw, for example while the grid cannot
                ' scroll yet, and the scroll is then just skipped.
                L1.FirstDisplayedScrollingRowIndex = P(0)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>Zeigt das Vorschaubild (Name.wmf) der ersten markierten Zeichnung, ohne die Datei zu sperren.</summary>
    Private Sub L1_VorschauZeigen()
        ' With the preview switched off, the current image is left as it is.
        If Not OP_BildEin.Checked Then Exit Sub
        Dim Alt As Image = VorSchauBild.Image
        VorSchauBild.Image = Nothing
        VorSchauBild.Tag = ""
        Dim Z As List(Of DataGridViewRow) = MarkierteZeilen()
        If Z.Count > 0 Then
            Dim Datei As String = CStr(L1.Tag) & Z(0).Cells("L1_DateiNamen").Value & ".wmf"
            If File.Exists(Datei) Then
                Try
                    ' The bytes are loaded into memory first, so the .wmf file is not held open
                    ' and can still be deleted or replaced. A file that cannot be read as an image
                    ' leaves the preview empty.
                    VorSchauBild.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(Datei)))
                    VorSchauBild.Tag = Datei
                Catch ex As Exception
                End Try
            End If
        End If
        ' The old image is disposed only after the PictureBox has let go of it, so the control
        ' never paints a disposed image.
        If Alt IsNot Nothing Then Alt.Dispose()
    End Sub

    ''' <summary>Markiert die aktive Zeichnung des CAD in der Liste; ihr Pfad ohne ".dwg" oder "".</summary>
    Private Function L1_SucheAktiveZeichnung() As String
        ' The match is made on the full path ignoring case, so only a drawing from the folder
        ' shown in L1 is found.
        Dim Voll As String = BCadObj.ActiveDocument.FullName
        For Each R As DataGridViewRow In L1.Rows
            Dim P As String = CStr(L1.Tag) & R.Cells("L1_DateiNamen").Value
            If String.Equals(P & ".dwg", Voll, StringComparison.OrdinalIgnoreCase) Then
                L1.ClearSelection()
                R.Selected = True
                ' L1_Markieren updates the stored position and the preview for the newly selected
                ' row.
                L1_Markieren()
                Return P
            End If
        Next
        Return ""
    End Function

    ''' <summary>Pfad (mit ".dwg") der ersten markierten Zeichnung; keine: Meldung und "".</summary>
    Private Function AktiveZeichnungPfad() As String
        Dim Z As List(Of DataGridViewRow) = MarkierteZeilen()
        If Z.Count = 0 Then
            InAnz(Sp.ZPv(80))
            Return ""
        End If
        ' Only the first of several marked rows is used.
        Return CStr(L1.Tag) & Z(0).Cells("L1_DateiNamen").Value & ".dwg"
    End Function

    ''' <summary>Öffnet die Datei ("" = alle markierten Zeichnungen) im CAD; startet es bei Bedarf.</summary>
    Private Sub L1_ZeichnungÖffnen(Datei As String)
        Dim Liste As New List(Of String)
        If Datei = "" Then
            For Each R In MarkierteZeilen()
                Liste.Add(CStr(L1.Tag) & R.Cells("L1_DateiNamen").Value & ".dwg")
            Next
        Else
            Liste.Add(Datei)
        End If
        ' An empty selection only shows a message and does not start the CAD.
        If Liste.Count = 0 Then
            InAnz(Sp.ZPv(80))
            Exit Sub
        End If
        Try
            ' The CAD is started only when the lookup returns 0. Any failure while starting or
            ' opening shows its message, and the files after the failing one are not opened.
            If CAD.ObjektSuchen(True) = 0 Then CAD.Starten()
            For Each D In Liste
                CAD.DocOpen(D)
            Next
        Catch ex As Exception
            InAnz(ex.Message)
        End Try
        ' The status marks are refreshed in every case, so drawings that opened before a failure
        ' still show as open.
        L1_MarkierenInListeSetzen()
    End Sub

    ''' <summary>NurVorschau: löscht die Vorschaubilder der markierten Zeichnungen; sonst (nach Frage)
    ''' Zeichnung und Vorschaubild - offene und gesperrte bleiben.</summary>
    Private Sub DateienLöschen(NurVorschau As Boolean)
        Dim Z As List(Of DataGridViewRow) = MarkierteZeilen()
        InAnz("")
        If Z.Count = 0 Then
            InAnz(Sp.ZPv(80))
            Exit Sub
        End If
        Dim Ordner As String = CStr(L1.Tag)
        ' The watchers are switched off so that the program's own deletions do not set off list
        ' reloads part-way through the loop.
        NetzwerkEvents(False)
        If NurVorschau Then
            ' The preview may show one of the files about to go, so it is cleared and its image
            ' disposed first.
            If VorSchauBild.Image IsNot Nothing Then VorSchauBild.Image.Dispose()
            VorSchauBild.Image = Nothing
            VorSchauBild.Tag = ""
            For Each R In Z
                If File.Exists(Ordner & R.Cells("L1_DateiNamen").Value & ".wmf") Then File.Delete(Ordner & R.Cells("L1_DateiNamen").Value & ".wmf")
            Next
        Else
            Dim t As String = Sp.ZPv(60) & vbCrLf
            For Each R In Z
                t += vbCrLf & vbTab & R.Cells("L1_DateiNamen").Value
            Next
            ' The dialog grows with the number of names listed. For example, three drawings give a
            ' height of 150 + 14 × 3 = 192.
            If FehlerAnzeige(t, "AJN", "", Me, 410, 150 + 14 * Z.Count) = DialogResult.Yes Then
                Dim Offen As String = ""
                For Each R In Z
                    Dim N As String = Ordner & R.Cells("L1_DateiNamen").Value
                    ' Rows whose status is not 0, meaning open or locked, are kept. Their names
                    ' are collected and reported at the end.
                    If R.Cells("L1_S").Tag <> 0 Then
                        Offen += " " & R.Cells("L1_DateiNamen").Value
                        Continue For
                    End If
                    For Each D In {N & ".dwg", N & ".wmf"}
                        If File.Exists(D) Then File.Delete(D)
                    Next
                    ' Removing the row is safe here because the loop runs over the separate list
                    ' Z, not over L1.Rows.
                    L1.Rows.Remove(R)
                Next
                ' The data file is rewritten from the remaining rows, which drops the lines of the
                ' deleted drawings.
                DB_DateiSichern()
                L1_AktuellePosition = ""
                L1_ListenPositionenSetzenInListe()
                L1_VorschauZeigen()
                If Offen <> "" Then InAnz(Sp.ZPv(82) & Offen)
            End If
        End If
        ' The watchers are switched back on for both branches, including when the question was
        ' answered with no.
        NetzwerkEvents(True)
    End Sub

    ''' <summary>Sucht den Text (ohne Groß/Klein) in den sichtbaren Spalten ab der markierten Zeile abwärts/aufwärts.</summary>
    Private Sub SuchenStart(Abwärts As Boolean)
        Dim T As String = L1_SuchListe.Text.Trim
        InAnz("")
        If T = "" Then Exit Sub
        Dim n As Integer = L1.Rows.Count
        Dim Z As List(Of DataGridViewRow) = MarkierteZeilen()
        Dim Start As Integer = If(Z.Count > 0, Z(0).Index, -1)
        Dim Gefunden As Boolean = False
        For s = 1 To n
            ' The search wraps around the list. With five rows and row 3 marked, searching down
            ' visits rows 4, 0, 1, 2, 3 and searching up visits rows 2, 1, 0, 4, 3. The marked row
            ' itself comes last.
            Dim i As Integer = If(Abwärts, (Start + s) Mod n, (Start - s + 2 * n) Mod n)
            For Each Sp1 As String In LI
                ' Only visible columns are searched, in LI order. The first match in a row selects
                ' it and ends the search, and an empty list (n = 0) searches nothing.
                If L1.Columns(Sp1).Visible AndAlso CStr(L1.Rows(i).Cells(Sp1).Value & "").IndexOf(T, StringComparison.OrdinalIgnoreCase) >= 0 Then
                    L1.ClearSelection()
                    L1.Rows(i).Selected = True
                    L1.FirstDisplayedScrollingRowIndex = i
                    L1_Markieren()
                    Gefunden = True
                    Exit For
                End If
            Next
            If Gefunden Then Exit For
        Next
        If Not Gefunden Then InAnz(Sp.ZPv(81) & T)

        ' Suchverlauf: der Text zuerst, ohne Doppelte, höchstens 15
        Dim Liste As New List(Of String)(CStr(Reg.Lesen(Key, "SuchTextListe")).Split("|"c))
        ' The search text is added even when nothing was found. It moves to the front, empty
        ' entries and case-insensitive duplicates are dropped, and the list is cut to fifteen
        ' entries.
        Liste.RemoveAll(Function(x) String.Equals(x, T, StringComparison.OrdinalIgnoreCase) Or x = "")
        Liste.Insert(0, T)
        If Liste.Count > 15 Then Liste.RemoveRange(15, Liste.Count - 15)
        Reg.Schreiben(Key, "SuchTextListe", String.Join("|", Liste))
        Reg.Schreiben(Key, "SuchText", T)
        Dim a As Boolean = aktuall
        ' While the list is reloaded aktuall is off, so handlers that check it ignore the item and
        ' text changes this causes.
        aktuall = False
        OPSuchtextListEinlesen()
        aktuall = a
    End Sub

    '---------------------------------------------------------------- Überwachung der Ordner

    Private Sub FSW_DWG_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_DWG.Created, FSW_DWG.Deleted
        ' Any added or removed file in the watched folder reloads the whole list, keeping the
        ' stored rows marked.
        If aktuall Then ListeNeu()
    End Sub

    Private Sub FSW_DWG_Renamed(sender As Object, e As RenamedEventArgs) Handles FSW_DWG.Renamed
        If Not aktuall Then Exit Sub
        ' Only a rename from one ".dwg" name to another carries the row's data over, and only the
        ' first matching row is changed. Any other rename just reloads the list.
        If Path.GetExtension(e.OldName).Equals(".dwg", StringComparison.OrdinalIgnoreCase) And Path.GetExtension(e.Name).Equals(".dwg", StringComparison.OrdinalIgnoreCase) Then
            ' Die Daten der Zeile gehen mit auf den neuen Namen
            For Each R As DataGridViewRow In L1.Rows
                If String.Equals(R.Cells("L1_DateiNamen").Value, Path.GetFileNameWithoutExtension(e.OldName), StringComparison.OrdinalIgnoreCase) Then
                    R.Cells("L1_DateiNamen").Value = Path.GetFileNameWithoutExtension(e.Name)
                    ' The data file is saved under the new name before the reload, because
                    ' L1_DateienAK reads it again and would otherwise find no data for the new
                    ' name.
                    DB_DateiSichern()
                    Exit For
                End If
            Next
        End If
        ListeNeu()
    End Sub

    Private Sub ListeNeu()
        L1_DateienAK()
        L1_ListenPositionenSetzenInListe()
        L1_VorschauZeigen()
    End Sub

    Private Sub FSW_DWL_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_DWL.Created, FSW_DWL.Deleted
        ' A lock file appearing or vanishing changes only the status marks, so the rows are not
        ' reloaded.
        If aktuall Then L1_MarkierenInListeSetzen()
    End Sub

    Private Sub FSW_L0_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_L0.Created, FSW_L0.Deleted, FSW_L0.Renamed
        ' A folder change under the root rebuilds the tree, which in turn reloads the list.
        If aktuall Then L0_VerZeichnisAK()
    End Sub

    Private Sub FSW_WMF_Geändert(sender As Object, e As FileSystemEventArgs) Handles FSW_WMF.Created, FSW_WMF.Deleted
        If aktuall Then L1_VorschauZeigen()
    End Sub

    '---------------------------------------------------------------- Optionen

    Private Sub OP_AlleSpaltenEin_Click(sender As Object, e As EventArgs) Handles OP_AlleSpaltenEin.Click
        ' Twelve "1" flags, one per LI entry, make every column visible.
        Reg.Schreiben(Key, "SE", "1|1|1|1|1|1|1|1|1|1|1|1")
        OP_EinAus()
    End Sub

    Private Sub OP_DatenBankNeu_Click(sender As Object, e As EventArgs) Handles OP_DatenBankNeu.Click
        If FehlerAnzeige(Sp.ZPv(19) & "?", "FJN", "", Me, 410, 170) <> DialogResult.Yes Then Exit Sub
        ' The old data file is deleted first, so the reload gives every drawing empty fields.
        ' Saving then writes a new file with the header and one line per drawing.
        If File.Exists(CStr(L1.Tag) & DatenDatei) Then File.Delete(CStr(L1.Tag) & DatenDatei)
        L1_DateienAK()
        DB_DateiSichern()
        L1_ListenPositionenSetzenInListe()
    End Sub

    Private Sub OP_Einstellungen_Click(sender As Object, e As EventArgs) Handles OP_Einstellungen.Click
        Fenster.Starten("O_EI", Key)
    End Sub

    Private Sub OP_Programm_3dDruckerPfad_TextChanged(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerPfad.TextChanged
        ' The path is saved only while aktuall is on, so setting the text while the form loads
        ' does not write it back.
        If aktuall Then Reg.Schreiben(Key, "Pfad3dDruck", OP_Programm_3dDruckerPfad.Text)
    End Sub

    Private Sub OP_Programm_3dDruckerV_Click(sender As Object, e As EventArgs) Handles OP_Programm_3dDruckerV.Click
        OFD.FileName = ""
        OFD.Filter = "*.exe|*.exe"
        If OFD.ShowDialog = DialogResult.OK Then OP_Programm_3dDruckerPfad.Text = OFD.FileName
    End Sub

    Private Sub OP_ProjektPfadÖffnen_Click(sender As Object, e As EventArgs) Handles OP_ProjektPfadÖffnen.Click
        Dim Ordner As String = L0_GewähltesProjektVerzeichnis()
        If Directory.Exists(Ordner) Then Fu.Dateiöffnen(Ordner) Else InAnz(Sp.Fe(8) & " " & Ordner)
    End Sub

    ''' <summary>
    ''' This one handler serves both check boxes and always saves both states together.
    ''' </summary>
    Private Sub OP_BildEin_CheckedChanged(sender As Object, e As EventArgs) Handles OP_BildEin.CheckedChanged, OP_VerzeichnissEin.CheckedChanged
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "OpBild", OP_BildEin.Checked)
        Reg.Schreiben(Key, "OpVerz", OP_VerzeichnissEin.Checked)
        OP_EinAus()
        L1_VorschauZeigen()
    End Sub

    Private Sub XDWGFADECTL_ValueChanged(sender As Object, e As EventArgs) Handles XDWGFADECTL.ValueChanged
        ' The value is sent only when the CAD lookup returns 2.
        If aktuall AndAlso CAD.ObjektSuchen(True) = 2 Then CAD.ParameterSet("XDWGFADECTL", XDWGFADECTL.Value)
    End Sub

    '---------------------------------------------------------------- Fensterleiste

    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text, {Sp.ZPv(0)}, {""}, {""})
    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' While aktuall is off, changes to the checked state are not saved. The window size is
        ' stored after the layout has changed.
        If Not aktuall Then Exit Sub
        Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
        OP_EinAus()
        Fenster.Anpassen(Me, Key, 4)
        Fenster.GrößeSichern(Me, Key)
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 4)
    End Sub

    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("baugruppen-konstruktion.html")
    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' Minimizing fires resize-related events, which are ignored while aktuall is off.
        ' Afterwards aktuall is set to True no matter what it was before.
        aktuall = False
        WindowState = FormWindowState.Minimized
        aktuall = True
    End Sub

    Private Sub mnuTsStartBcad_Click(sender As Object, e As EventArgs) Handles mnuTsStartBcad.Click
        ' The CAD is started only when the lookup returns 0. The status marks are then refreshed
        ' so that drawings it already has open are shown.
        If CAD.ObjektSuchen(True) = 0 Then CAD.Starten()
        InAnz("")
        L1_MarkierenInListeSetzen()
    End Sub

    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuTS.MouseMove, VorSchauBild.MouseMove, L0.MouseMove,
        L0_Ts_Download.MouseMove, L0_Ts_Liste.MouseMove, L0_Ts_Löschen.MouseMove, L0_Ts_NeueProjektEbene.MouseMove, L0_Ts_NeuesProjekt.MouseMove,
        L0_Ts_ProjektPfadHinzu.MouseMove, L0_Ts_Umbenennen.MouseMove, L1_SuchenAb.MouseMove, L1_SuchenAuf.MouseMove, L1_Ts_3dDruck.MouseMove,
        L1_Ts_Anlegen.MouseMove, L1_Ts_BaugruppeAnlegen.MouseMove, L1_Ts_DWT.MouseMove, L1_Ts_Edit.MouseMove, L1_Ts_Einfügen.MouseMove,
        L1_Ts_KonstruktionsElementAktualisieren.MouseMove, L1_Ts_KonstruktionsElementHinzu.MouseMove, L1_Ts_Kopieren.MouseMove,
        L1_Ts_Löschen.MouseMove, L1_Ts_Schließen.MouseMove, L1_Ts_Umbenennen.MouseMove, L1_Ts_Öffnen.MouseMove, TS_VSB_Erstellen.MouseMove,
        TS_VSB_Löschen.MouseMove, mnuStVideo.MouseMove, mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove
        ' Moving the mouse over the form or any of these controls passes the window and whether it
        ' holds the focus to Fenster.InVordergrund.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
