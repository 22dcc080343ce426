Imports System.IO
Imports System.Linq
Imports System.Reflection

Public Class ProjektVerwaltungTests
    Implements IDisposable

    ''' <summary>
    ''' Set by Öffnen; Zeichnung and Datei combine with it, so they only work after Öffnen has run.
    ''' </summary>
    Private Wurzel As String

    ''' <summary>Nach jedem Test endet die Ordnerüberwachung (der Benutzer hat nur 128 inotify-Instanzen).</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Monitoring is switched off on every open ProjektVerwaltung, not only on the window the
        ' test used.
        For Each F In Application.OpenForms.OfType(Of ProjektVerwaltung)
            F.NetzwerkEvents(False)
        Next
    End Sub

    ''' <summary>Projektpfad mit Alpha (Welle, Achse; Datendatei; Vorschau von Welle), Alpha\Ebene1 und Beta; das Fenster auf Alpha.</summary>
    Private Function Öffnen(Optional Punkte As String = "") As ProjektVerwaltung
        Umgebung.Neu(Punkte)
        Wurzel = Path.Combine(Path.GetTempPath(), "pv" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(Wurzel, "Alpha", "Ebene1"))
        Directory.CreateDirectory(Path.Combine(Wurzel, "Beta"))
        Zeichnung("Alpha/Welle.dwg")
        Zeichnung("Alpha/Achse.dwg")
        ' The file begins with two header lines; the last test shows that a file with any other
        ' header is ignored, so these lines must stay exactly as they are.
        File.WriteAllLines(Path.Combine(Wurzel, "Alpha", ProjektVerwaltung.DatenDatei),
                           {"Do not change it!", "Example Engineering", Zeile("Welle", "C45", "alt")})
        ' The preview is an 8×8 bitmap saved as PNG under the .wmf name that the window looks up
        ' for Welle.
        Using B As New Bitmap(8, 8)
            B.Save(Path.Combine(Wurzel, "Alpha", "Welle.wmf"), Imaging.ImageFormat.Png)
        End Using
        ' The stored project path ends in a backslash, ProjektListe holds name|path pairs, and
        ' ProjektUnterVerzeichnisAK makes the window open on Alpha.
        Reg.Schreiben("V_OE", "ProjektPfadAK", Wurzel & "\")
        Reg.Schreiben("V_OE", "ProjektNamenAK", "Projekte")
        Reg.Schreiben("V_OE", "ProjektListe", "Projekte|" & Wurzel & "\")
        Reg.Schreiben("V_OE", "ProjektUnterVerzeichnisAK", "Alpha\")
        Return Umgebung.Öffnen("V_OE")
    End Function

    ''' <summary>Eine Zeile der Datendatei: Name, Bezeichnung 1, Zeichnungsname, Werkstoff, Bemerkung.</summary>
    Private Shared Function Zeile(Name As String, Werkstoff As String, Bemerkung As String) As String
        ' Twelve fields joined by "||": Zeile("Welle", "C45", "alt") gives
        ' "Welle||Antriebswelle||||Z-100||||||||||||C45||||alt", so Werkstoff is field 10 and
        ' Bemerkung field 12.
        Return String.Join("||", {Name, "Antriebswelle", "", "Z-100", "", "", "", "", "", Werkstoff, "", Bemerkung})
    End Function

    Private Sub Zeichnung(Name As String, Optional Inhalt As String = "BCAD-STANDIN")
        ' Writes the content followed by a single line feed and overwrites any file of that name.
        File.WriteAllText(Path.Combine(Wurzel, Name), Inhalt & vbLf)
    End Sub

    Private Function Datei(Name As String) As String
        Return Path.Combine(Wurzel, Name)
    End Function

    Private Shared Function Namen(F As ProjektVerwaltung) As String
        ' Joins the L1_DateiNamen cells in current row order, so one string checks both the
        ' contents and the sort order, e.g. "Achse,Welle".
        Return String.Join(",", F.L1.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("L1_DateiNamen").Value)))
    End Function

    ''' <summary>Beantwortet die nächsten modalen Fenster der Reihe nach (je eines ein Schritt).</summary>
    Private Shared Sub Dialoge(ParamArray Schritte() As Action(Of Form))
        ' Nr and Letztes are captured by the tick handler and persist across ticks.
        Dim Nr As Integer = 0
        Dim Letztes As Form = Nothing
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim D = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               ' Skipping the form answered last stops a form that is still
                               ' closing from taking a second step.
                               If D Is Nothing OrElse Not D.Modal OrElse D Is Letztes Then Exit Sub
                               Letztes = D
                               ' Steps run strictly in order, one for each newly seen modal form;
                               ' the timer stops once the last step has run.
                               Schritte(Nr)(D)
                               Nr += 1
                               If Nr = Schritte.Length Then T.Stop()
                           End Sub
        ' Dialoge only arms the timer and returns at once, so it must be called before the click
        ' that opens the first dialog.
        T.Start()
    End Sub

    Private Shared Function Antwort(A As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(D) D.DialogResult = A
    End Function

    ''' <summary>Schreibt in die Felder des Dialogs (Name = Text) und klickt OK.</summary>
    Private Shared Function Eingabe(ParamArray Felder() As String) As Action(Of Form)
        Return Sub(D)
                   ' Felder alternates control name and text, so it needs an even count, and each
                   ' name must be a direct child control of the dialog, since an unknown name
                   ' yields Nothing.
                   For i = 0 To Felder.Length - 1 Step 2
                       D.Controls(Felder(i)).Text = Felder(i + 1)
                   Next
                   ' The dialog must have an AcceptButton that is a Button.
                   CType(D.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Private Shared Sub Warten(Bis As Func(Of Boolean))
        ' Polls for at most five seconds; on timeout it returns without error, and the next
        ' assertion then fails.
        Dim Ende = Now.AddSeconds(5)
        Do Until Bis() OrElse Now > Ende
            Fu.Anhalten(0.05)
        Loop
    End Sub

    Private Shared Sub Ereignis(Ziel As Object, Name As String, Arg As Object)
        ' The protected On… method is found by reflection and invoked, so the grid's own handlers
        ' run as they would for real input; virtual dispatch still reaches any override.
        GetType(DataGridView).GetMethod(Name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ziel, {Arg})
    End Sub

    Private Shared Sub Klick(F As ProjektVerwaltung, Zeile As Integer)
        F.L1.ClearSelection()
        ' The row is selected before the event is raised, so handlers that read the selection see
        ' only this row.
        F.L1.Rows(Zeile).Selected = True
        ' Left button, one click, on column 2 of the given row.
        Ereignis(F.L1, "OnCellMouseUp", New DataGridViewCellMouseEventArgs(2, Zeile, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
    End Sub

    '---------------------------------------------------------------- Jobs

    <Fact>
    Public Sub P1_ÖffnenZeigtBaumListeDatenVorschau()
        Dim F = Öffnen()
        Assert.True(F.Visible)
        Assert.Equal({"Alpha", "Beta"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(K) K.Text).ToArray)
        Assert.Equal("Ebene1", F.L0.Nodes(0).Nodes(0).Text)
        Assert.Equal("Alpha", F.L0.SelectedNode.FullPath)
        ' Rows come sorted by file name ascending by default, so Achse precedes Welle.
        Assert.Equal("Achse,Welle", Namen(F))
        Dim Welle = F.L1.Rows(1)
        Assert.Equal("Antriebswelle", Welle.Cells("L1_CadBezeichnung1").Value)
        Assert.Equal("C45", Welle.Cells("L1_CadWerkstoff").Value)
        ' L1_AktuellePosition is text: a single index here, "0-2" once rows 0 and 2 are both
        ' marked.
        Assert.Equal("0", F.L1_AktuellePosition)
        Assert.Null(F.VorSchauBild.Image)
        Klick(F, 1)
        Assert.NotNull(F.VorSchauBild.Image)
        Assert.EndsWith("Welle.wmf", CStr(F.VorSchauBild.Tag))
    End Sub

    <Fact>
    Public Sub P1_SortierungKommtWieder()
        Dim F = Öffnen()
        F.Close()
        ' With L1_Sort set to 1 before the window reopens, the order turns around to Welle,Achse.
        Reg.Schreiben("V_OE", "L1_Sort", 1)
        F = Umgebung.Öffnen("V_OE")
        Assert.Equal("Welle,Achse", Namen(F))
    End Sub

    <Fact>
    Public Sub P2_ProjektpfadeHinzuWechselnEntfernen()
        Dim F = Öffnen()
        Dim Neu = Path.Combine(Wurzel, "Beta")
        ' Beta becomes the second project path and the current one; it has no subfolders, so L0
        ' gets no nodes.
        F.L0_ProjektVerzeichnisAK(True, False, True, Neu)
        Assert.Equal(2, F.L0_Ts_Liste.DropDownItems.Count)
        Assert.Equal("Beta", F.L0_Ts_Liste.Text)
        Assert.Equal(Neu & "\", Reg.Lesen("V_OE", "ProjektPfadAK"))
        Assert.Equal(0, F.L0.Nodes.Count)
        F.L0_Ts_Liste.DropDownItems(0).PerformClick()
        Assert.Equal("Projekte", F.L0_Ts_Liste.Text)
        Assert.Equal(2, F.L0.Nodes.Count)
        ' Item 1 is Beta; removing it leaves only the Projekte pair in ProjektListe, and the
        ' folder stays on disk.
        F.L0_Ts_Liste.DropDownItems(1).PerformClick()
        F.L0_Ts_ProjektPfadEntfernen.PerformClick()
        Assert.Equal("Projekte|" & Wurzel & "\", Reg.Lesen("V_OE", "ProjektListe"))
        Assert.Equal("Projekte", F.L0_Ts_Liste.Text)
        Assert.True(Directory.Exists(Neu))
        ' der letzte Pfad bleibt
        F.L0_Ts_ProjektPfadEntfernen.PerformClick()
        Assert.Equal(1, F.L0_Ts_Liste.DropDownItems.Count)
    End Sub

    <Fact>
    Public Sub P3_ProjektUndEbeneAnlegenUmbenennenLöschen()
        Dim F = Öffnen()
        ' Yes to the first question, then Gamma in the name dialog; the check below shows that the
        ' default name Projekt_0 is not used.
        Dialoge(Antwort(DialogResult.Yes), Eingabe("Namen", "Gamma"))
        F.L0_Ts_NeuesProjekt.PerformClick()
        Assert.True(Directory.Exists(Datei("Gamma")))
        Assert.False(Directory.Exists(Datei("Projekt_0")))
        Assert.Equal("Gamma", F.L0.SelectedNode.FullPath)
        ' Cancel in the name dialog still creates the level under the default name Ebene_0, as the
        ' next assertion requires.
        Dialoge(Antwort(DialogResult.Yes), Antwort(DialogResult.Cancel))
        F.L0_Ts_NeueProjektEbene.PerformClick()
        Assert.True(Directory.Exists(Datei("Gamma/Ebene_0")))
        Assert.Equal("Gamma\Ebene_0", F.L0.SelectedNode.FullPath)
        F.L0.SelectedNode = F.L0.Nodes(1)
        Assert.Equal("Beta", F.L0.SelectedNode.Text)
        Dialoge(Antwort(DialogResult.Yes))
        F.L0_Ts_Löschen.PerformClick()
        Assert.False(Directory.Exists(Datei("Beta")))
        Assert.Equal({"Alpha", "Gamma"}, F.L0.Nodes.Cast(Of TreeNode).Select(Function(K) K.Text).ToArray)
    End Sub

    <Fact>
    Public Sub P4_MarkierenSortierenSuchen()
        Dim F = Öffnen()
        Zeichnung("Alpha/Zahnrad.dwg")
        ' The file is written after the window opened, and the list refreshes on its own, so the
        ' test waits for the third row.
        Warten(Function() F.L1.Rows.Count = 3)
        Assert.Equal("Achse,Welle,Zahnrad", Namen(F))
        F.L1.ClearSelection()
        F.L1.Rows(0).Selected = True
        F.L1.Rows(2).Selected = True
        ' The key event makes the window recompute the position from the marked rows; rows 0 and 2
        ' give "0-2".
        Ereignis(F.L1, "OnKeyUp", New KeyEventArgs(Keys.Down))
        Assert.Equal("0-2", F.L1_AktuellePosition)
        Klick(F, 1)
        Assert.Equal("1", F.L1_AktuellePosition)
        ' Sortieren nach Bezeichnung 1 (abwärts): Welle bleibt markiert
        F.L1.Sort(F.L1.Columns("L1_CadBezeichnung1"), ComponentModel.ListSortDirection.Descending)
        ' The grid is sorted directly, and the header click then has the window store the sort
        ' column and rewrite the data file in the new order.
        Ereignis(F.L1, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(3, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.Equal("L1_CadBezeichnung1", Reg.Lesen("V_OE", "L1_Sort_ColumnNamen"))
        Assert.Equal("Welle", F.L1.Rows(CInt(F.L1_AktuellePosition)).Cells("L1_DateiNamen").Value)
        ' Index 2 is the first line after the two header lines, so Welle's row is written first in
        ' the new order.
        Assert.StartsWith("Welle||", File.ReadAllLines(Datei("Alpha/" & ProjektVerwaltung.DatenDatei))(2))
        ' Suchen ab/auf mit Verlauf
        F.L1_SuchListe.Text = "ZAHN"
        ' "ZAHN" finds Zahnrad, so the search ignores case.
        F.L1_SuchenAb.PerformClick()
        Assert.Equal("Zahnrad", F.L1.Rows(CInt(F.L1_AktuellePosition)).Cells("L1_DateiNamen").Value)
        F.L1_SuchListe.Text = "e"
        F.L1_SuchenAuf.PerformClick()
        Assert.Equal("Welle", F.L1.Rows(CInt(F.L1_AktuellePosition)).Cells("L1_DateiNamen").Value)
        ' The history is stored newest first, separated by "|".
        Assert.Equal("e|ZAHN|Welle", Reg.Lesen("V_OE", "SuchTextListe"))
        Assert.Equal(3, F.L1_SuchListe.Items.Count)
    End Sub

    <Fact>
    Public Sub P5_ÖffnenSchließenCadStarten()
        Dim F = Öffnen()
        F.mnuTsStartBcad.PerformClick()
        Assert.NotNull(Definitionen.BCadObj)
        Assert.True(Definitionen.BCadObj.Visible)
        F.L1.SelectAll()
        ' The key event registers the full selection, so both drawings open; together with the one
        ' already open, three documents result.
        Ereignis(F.L1, "OnKeyUp", New KeyEventArgs(Keys.Down))
        F.L1_Ts_Öffnen.PerformClick()
        Dim Docs = Definitionen.BCadObj.Documents
        Assert.Equal(3, Docs.Count) ' Drawing1 + 2
        ' An L1_S tag of 1 marks a drawing that is open; it goes back to 0 once the drawing is
        ' closed.
        Assert.Equal(1, F.L1.Rows(0).Cells("L1_S").Tag)
        Assert.Equal(1, F.L1.Rows(1).Cells("L1_S").Tag)
        ' Welle geändert, Achse nicht: eine Frage, Ja sichert
        Docs.Item("Welle.dwg").ModelSpace.AddLine(New Double() {0, 0, 0}, New Double() {1, 1, 0})
        ' Only one answer is queued, because only the changed drawing may ask before closing.
        Dialoge(Antwort(DialogResult.Yes))
        F.L1_Ts_Schließen.PerformClick()
        Assert.Equal(1, Docs.Count)
        Assert.Contains("LINE", File.ReadAllText(Datei("Alpha/Welle.dwg")))
        Assert.Equal(0, F.L1.Rows(1).Cells("L1_S").Tag)
        Assert.Contains("_BMMECH", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub P6_LöschenUmbenennenBearbeitenNeuKopieren()
        Dim F = Öffnen()
        ' Umbenennen: Datei, Vorschau und Daten gehen mit
        Klick(F, 1)
        ' Renaming moves the drawing, its preview and its data row together, and leaves the error
        ' text empty.
        Dialoge(Eingabe("Namen", "Welle2"))
        F.L1_Ts_Umbenennen.PerformClick()
        Assert.True(File.Exists(Datei("Alpha/Welle2.dwg")))
        Assert.True(File.Exists(Datei("Alpha/Welle2.wmf")))
        Assert.False(File.Exists(Datei("Alpha/Welle.dwg")))
        Assert.Contains("Welle2||Antriebswelle", File.ReadAllText(Datei("Alpha/" & ProjektVerwaltung.DatenDatei)))
        Assert.Equal("", F.mnuTsFehler.Text)
        ' Bearbeiten
        Klick(F, 1)
        Dialoge(Eingabe("L1_CadWerkstoff", "42CrMo4", "L1_Bemerkung", "neu"))
        F.L1_Ts_Edit.PerformClick()
        Assert.Equal("42CrMo4", F.L1.Rows(1).Cells("L1_CadWerkstoff").Value)
        Assert.Contains(Zeile("Welle2", "42CrMo4", "neu"), File.ReadAllText(Datei("Alpha/" & ProjektVerwaltung.DatenDatei)))
        ' Neu aus Vorlage
        Zeichnung("vorlage.dwt")
        ' The list only picks up the new file through its own refresh, so the test waits for the
        ' third row.
        Dialoge(Eingabe("Vorlage", Datei("vorlage.dwt"), "Namen", "Deckel"))
        F.L1_Ts_DWT.PerformClick()
        Assert.True(File.Exists(Datei("Alpha/Deckel.dwg")))
        Warten(Function() F.L1.Rows.Count = 3)
        Assert.Equal("Achse,Deckel,Welle2", Namen(F))
        ' Kopie der aktiven Zeichnung
        CAD.Starten()
        CAD.DocOpen(Datei("Alpha/Achse.dwg"))
        F.L1_Ts_Kopieren.PerformClick()
        ' The second copy is named Achse_000_000, which shows that the first copy became the
        ' active drawing and was copied again.
        F.L1_Ts_Kopieren.PerformClick()
        Assert.True(File.Exists(Datei("Alpha/Achse_000.dwg")))
        Assert.True(File.Exists(Datei("Alpha/Achse_000_000.dwg")))
        ' Löschen (Frage Ja)
        Warten(Function() F.L1.Rows.Count = 5)
        Klick(F, 1)
        Dialoge(Antwort(DialogResult.Yes))
        F.L1_Ts_Löschen.PerformClick()
        Assert.False(File.Exists(Datei("Alpha/Achse_000.dwg")))
        Assert.DoesNotContain("Achse_000||", File.ReadAllText(Datei("Alpha/" & ProjektVerwaltung.DatenDatei)))
        Assert.Equal(4, F.L1.Rows.Count)
        ' Kopie einer Zeichnung mit großgeschriebener Endung
        Zeichnung("Alpha/LAGER.DWG")
        CAD.DocOpen(Datei("Alpha/LAGER.DWG"))
        F.L1_Ts_Kopieren.PerformClick()
        ' The copy of LAGER.DWG is named with _000 and a lower-case .dwg extension.
        Assert.True(File.Exists(Datei("Alpha/LAGER_000.dwg")))
    End Sub

    <Fact>
    Public Sub P7_ZeichnungAusAuswahlUndBaugruppe()
        Dim F = Öffnen("10,5,0")
        CAD.Starten()
        Definitionen.BCadObj.ActiveDocument.ModelSpace.AddLine(New Double() {10, 5, 0}, New Double() {20, 5, 0})
        Dialoge(Eingabe("Namen", "Lasche"))
        F.L1_Ts_Anlegen.PerformClick()
        ' The line from (10,5,0) to (20,5,0) is stored relative to the given point "10,5,0", as
        ' 0,0,0;10,0,0.
        Assert.Contains("ENT" & vbTab & "M" & vbTab & "LINE" & vbTab & "0" & vbTab & vbTab & "0,0,0;10,0,0", File.ReadAllText(Datei("Alpha/Lasche.dwg")))
        Assert.Contains("Lasche||Lasche||", File.ReadAllText(Datei("Alpha/" & ProjektVerwaltung.DatenDatei)))
        Assert.Contains("Lasche", Namen(F))
        Assert.True(F.Visible)
        Dialoge(Eingabe("Namen", "BG1.dwg"))
        F.L1_Ts_BaugruppeAnlegen.PerformClick()
        ' The name "BG1.dwg" is stored as BGN without its extension.
        Assert.Equal("BG1", Reg.Lesen("V_OE", "BGN"))
        Assert.Contains("_BMFORM", Umgebung.Gesendet())
        Assert.Contains("/Alpha/BG1", Umgebung.Gesendet().Replace("\", "/"))
    End Sub

    <Fact>
    Public Sub P8_MarkierteAlsBlockEinfügen()
        Dim F = Öffnen("1,2,0")
        CAD.Starten()
        Klick(F, 1)
        F.L1_Ts_Einfügen.PerformClick()
        Dim Log = Umgebung.Gesendet().Replace("\", "/")
        ' Programmart 2 (3D mit Bauteilen): BMINSERT mit Pfad und Bezeichnung 1 ¦ Zeichnungsname der Zeile
        Assert.Contains("_BMINSERT", Log)
        ' The path is quoted with (chr 34) and written with forward slashes.
        Assert.Contains("(chr 34)""" & Wurzel.Replace("\", "/") & "/Alpha/Welle.dwg""(chr 34)", Log)
        Assert.Contains("Antriebswelle ¦ Z-100 ¦", Log)
        Assert.Contains("SetVariable ATTREQ 1", Log)
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub P9_KonstruktionselementHinzuLösenAktualisieren()
        ' Welle mit einer Positionsnummer 1 (ohne Daten) und ihrer Stückliste Welle.csv
        Dim F = Öffnen()
        ' Builds the tag "1001=ASK_POSNR", then "1000=1", then 18 more "1000=0" entries, all
        ' joined by "|".
        Dim Leer = "1001=ASK_POSNR|1000=1" & String.Concat(Enumerable.Repeat("|1000=0", 18))
        Zeichnung("Alpha/Welle.dwg", String.Join(vbTab, {"ENT", "M", "MULTILEADER", "0", "", "0,0,0", "0", "0", Leer}))
        ' Fields are separated by ";", the three names inside the second field by "¦", and
        ' decimals use a comma: 10,5 is read as 10.5, as the last assertion checks.
        File.WriteAllText(Datei("Alpha/Welle.csv"), """1"";Antriebswelle¦Z-100¦Rohteil;2;10,5;7,85;82,4;C45;;geprüft")
        CAD.Starten()
        CAD.DocOpen(Datei("Alpha/Welle.dwg"))
        F.L1_Ts_KonstruktionsElementHinzu.PerformClick()
        F.L1_Ts_Lösen.PerformClick()
        F.L1_Ts_KonstruktionsElementAktualisieren.PerformClick()
        Dim Log = Umgebung.Gesendet()
        For Each Befehl In {"(PM_PV_KonstruktionsHinzu)", "_bmopen", "_bmDissolve", "_bmMech"" ""Welle", "_bmupdate"}
            Assert.Contains(Befehl, Log)
        Next
        Assert.True(F.Visible)
        Dim P = CAD.ASK_PosNrLesen(Definitionen.BCadObj.ActiveDocument.ModelSpace.Item(0))
        Assert.Equal({"Antriebswelle", "Z-100", "Rohteil", "C45", "geprüft"}, {P.Bezeichnung1, P.ZeichnungNr, P.Bezeichnung2, P.Material, P.Bemerkung})
        Assert.Equal({2, 10.5, 7.85, 82.4}, {P.Stückzahl, P.Volumen, P.Dichte, P.Gewicht})
    End Sub

    <Fact>
    Public Sub P10_DreiDDruckOhneUndMitDruckerprogramm()
        Dim F = Öffnen()
        CAD.Starten()
        Klick(F, 1)
        ' ohne Programm: Optionen öffnen mit Meldung, nichts exportiert
        Dialoge(Antwort(DialogResult.OK))
        ' With no printer program stored, the button opens the options with a message, which is
        ' answered OK, and nothing is exported.
        F.L1_Ts_3dDruck.PerformClick()
        Assert.True(F.mnuTsErw.Checked)
        Assert.False(F.SC1.Panel2Collapsed)
        Assert.DoesNotContain("_STLOUT", Umgebung.Gesendet())
        ' "..." liegt frei neben dem Text und setzt das Programm (hier ein Skript, das seinen Aufruf schreibt)
        Assert.False(F.OP_Programm_3dDruckerT.Bounds.IntersectsWith(F.OP_Programm_3dDruckerV.Bounds))
        Dim Programm = Datei("drucker.sh")
        ' The script writes its first argument to drucker.sh.txt, so the test can read which file
        ' was passed.
        File.WriteAllText(Programm, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Programm & ".txt" & vbLf)
        ' The True argument makes Shell wait until chmod has finished.
        Shell("chmod +x " & Programm, AppWinStyle.Hide, True)
        Dialoge(Sub(D)
                    ' The program path goes into the first ComboBox whose text is empty.
                    D.Controls.OfType(Of ComboBox).First(Function(C) C.Text = "").Text = Programm
                    CType(D.AcceptButton, Button).PerformClick()
                End Sub)
        Umgebung.Klick(F.OP_Programm_3dDruckerV)
        Assert.Equal(Programm, Reg.Lesen("V_OE", "Pfad3dDruck"))
        F.L1_Ts_3dDruck.PerformClick()
        Assert.Contains("_STLOUT", Umgebung.Gesendet())
        ' The exported file is named after the drawing path plus ".stl".
        Assert.Equal(Datei("Alpha/Welle.dwg.stl"), File.ReadAllText(Programm & ".txt").Trim)
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub P11_VorschauErstellenZoomenLöschen()
        Dim F = Öffnen()
        Klick(F, 0)
        F.L1_Ts_Öffnen.PerformClick()
        Klick(F, 1)
        F.TS_VSB_Erstellen.PerformClick()
        ' Although Welle was clicked, the preview is made for the open drawing Achse, and the
        ' position moves to row 0.
        Assert.Contains("(command ""_pngout"" """ & Datei("Alpha/Achse.wmf") & """)", Umgebung.Gesendet())
        Assert.Equal("0", F.L1_AktuellePosition)
        Assert.NotNull(F.VorSchauBild.Image)
        Umgebung.Klick(F.VorSchauBild)
        Assert.NotNull(Application.OpenForms.OfType(Of ZoomWmf).Single(Function(Z) Z.Visible).Bild.Image)
        F.TS_VSB_Löschen.PerformClick()
        Assert.False(File.Exists(Datei("Alpha/Achse.wmf")))
        Assert.Null(F.VorSchauBild.Image)
    End Sub

    <Fact>
    Public Sub P12_Optionen()
        Dim F = Öffnen()
        CAD.Starten()
        F.L1.Columns("L1_CadWerkstoff").Visible = False
        Umgebung.Klick(F.OP_AlleSpaltenEin)
        Assert.True(F.L1.Columns("L1_CadWerkstoff").Visible)
        Dialoge(Antwort(DialogResult.Yes))
        ' Answering Yes rebuilds the data file without the old values such as C45.
        Umgebung.Klick(F.OP_DatenBankNeu)
        Assert.DoesNotContain("C45", File.ReadAllText(Datei("Alpha/" & ProjektVerwaltung.DatenDatei)))
        Umgebung.Klick(F.OP_Einstellungen)
        Assert.True(Application.OpenForms.OfType(Of Einstellungen).Single.Visible)
        Umgebung.Klick(F.OP_ProjektPfadÖffnen)
        Fu.Anhalten(0.5)
        Assert.StartsWith(Datei("Alpha/"), File.ReadAllText(Umgebung.Geöffnet))
        ' Vorschau aus: Baum bleibt; auch Baum aus: die ganze linke Seite zu
        F.OP_BildEin.Checked = False
        ' The option is stored as the text "False".
        Assert.Equal("False", Reg.Lesen("V_OE", "OpBild"))
        Assert.True(F.SC3.Panel1Collapsed)
        Assert.False(F.SC2.Panel1Collapsed)
        F.OP_VerzeichnissEin.Checked = False
        Assert.True(F.SC2.Panel1Collapsed)
        F.XDWGFADECTL.Value = 50
        Assert.Contains("SetVariable XDWGFADECTL 50", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub P13_ListeBaumVorschauFolgenDenOrdnern()
        Dim F = Öffnen()
        Klick(F, 1)
        File.Delete(Datei("Alpha/Welle.wmf"))
        ' Deleting the preview file clears the image without any call from the test, so it waits.
        Warten(Function() F.VorSchauBild.Image Is Nothing)
        Assert.Null(F.VorSchauBild.Image)
        Directory.CreateDirectory(Datei("Gamma"))
        Warten(Function() F.L0.Nodes.Count = 3)
        Assert.Equal("Gamma", F.L0.Nodes(2).Text)
        File.Delete(Datei("Alpha/Achse.dwg"))
        Warten(Function() F.L1.Rows.Count = 1)
        Assert.Equal("Welle", Namen(F))
        Zeichnung("Alpha/Welle.dwl")
        ' A .dwl file next to Welle changes its L1_S tag to 2.
        Warten(Function() F.L1.Rows(0).Cells("L1_S").Tag = 2)
        Assert.Equal(2, F.L1.Rows(0).Cells("L1_S").Tag)
    End Sub

    <Fact>
    Public Sub P14_Fensterleiste()
        Dim F = Öffnen()
        F.mnuTsErw.PerformClick()
        Assert.Equal("True", Reg.Lesen("V_OE", "TsErw"))
        Assert.Equal(New Size(1070, 530), F.Size)                   ' Wmax, Hmax
        F.mnuTsHilf.PerformClick()
        F.mnuStVideo.PerformClick()
        Dim Geöffnet = File.ReadAllText(Umgebung.Geöffnet)
        Assert.Contains("baugruppen-konstruktion.html", Geöffnet)
        Assert.Contains("Video.html", Geöffnet)
        ' With the first toggle on, ESC leaves the window open; after the second toggle, ESC
        ' closes and disposes it.
        F.mnuTsFix.PerformClick()
        F.ESC.PerformClick()
        Assert.True(F.Visible)
        F.mnuTsFix.PerformClick()
        F.ESC.PerformClick()
        Assert.True(F.IsDisposed)
        F = Umgebung.Öffnen("V_OE")
        ' The extended view comes back from the stored TsErw value.
        Assert.True(F.mnuTsErw.Checked)
        F.mnuTsAus.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    '---------------------------------------------------------------- Regeln und Fehlerwege

    <Fact>
    Public Sub Datendatei_TrennzeichenZeilenumbruchUndFremderKopf()
        Dim F = Öffnen()
        Klick(F, 1)
        ' The note holds "||" and a CRLF; it is stored as "a|b  c", where "||" becomes "|" and
        ' each line-break character becomes a space, so the file keeps four lines.
        Dialoge(Eingabe("L1_Bemerkung", "a||b" & vbCrLf & "c"))
        F.L1_Ts_Edit.PerformClick()
        Dim Z = File.ReadAllLines(Datei("Alpha/" & ProjektVerwaltung.DatenDatei))
        Assert.Equal(4, Z.Length)
        Assert.EndsWith("||a|b  c", Z(3))
        F.L1_DateienAK()
        Assert.Equal("a|b  c", F.L1.Rows(1).Cells("L1_Bemerkung").Value)
        ' eine Datei mit fremdem Kopf wird nicht gelesen
        File.WriteAllLines(Datei("Alpha/" & ProjektVerwaltung.DatenDatei), {"x", "y", Zeile("Welle", "C45", "alt")})
        F.L1_DateienAK()
        Assert.Equal("", F.L1.Rows(1).Cells("L1_CadWerkstoff").Value)
    End Sub

    <Fact>
    Public Sub Dialoge_VerweigernOffeneVorhandeneUndUngültigeNamen()
        Dim F = Öffnen()
        Klick(F, 1)
        ' Welle is open, so renaming it must be refused with Sp.ZPv(79), and the file stays.
        F.L1_Ts_Öffnen.PerformClick()
        Dim Hinweis As String = ""
        Dim Prüfen = Sub(D As Form)
                         Eingabe("Namen", "Neu")(D)
                         Hinweis = CType(D, ProjektVerwaltungUmbenennen).Hinweis.Text
                         D.DialogResult = DialogResult.Cancel
                     End Sub
        Dialoge(Prüfen)
        F.L1_Ts_Umbenennen.PerformClick()
        Assert.Equal(Sp.ZPv(79), Hinweis)
        Assert.True(File.Exists(Datei("Alpha/Welle.dwg")))
        Klick(F, 0)
        Dialoge(Sub(D)
                    Eingabe("Namen", "Welle")(D)
                    Hinweis = CType(D, ProjektVerwaltungUmbenennen).Hinweis.Text
                    D.DialogResult = DialogResult.Cancel
                End Sub)
        F.L1_Ts_Umbenennen.PerformClick()
        ' Renaming Achse to the existing name Welle is refused with Sp.ZPv(83).
        Assert.Equal(Sp.ZPv(83), Hinweis)
        Assert.True(File.Exists(Datei("Alpha/Achse.dwg")))
        For Each N In {"Welle", "a""b", ""}
            Dialoge(Sub(D)
                        Eingabe("Namen", N)(D)
                        ' "Yes" would record an accepted name; every name tried here must instead
                        ' produce the Sp.ZPv(83) hint.
                        Hinweis = If(D.DialogResult = DialogResult.Yes, "Yes", CType(D, ProjektVerwaltungBaugruppeNamen).Hinweis.Text)
                        D.DialogResult = DialogResult.Cancel
                    End Sub)
            F.L1_Ts_BaugruppeAnlegen.PerformClick()
            Assert.Equal(Sp.ZPv(83), Hinweis)
        Next
        Assert.DoesNotContain("_BMFORM", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub Suchen_NichtGefundenUndVerlaufHöchstens15()
        Dim F = Öffnen()
        ' Seventeen searches that find nothing; the error text reports the last one after the
        ' Sp.ZPv(81) prefix.
        For i = 1 To 17
            F.L1_SuchListe.Text = "x" & i
            F.L1_SuchenAb.PerformClick()
        Next
        Assert.Equal(Sp.ZPv(81) & "x17", F.mnuTsFehler.Text)
        F.L1_SuchListe.Text = "x5"
        F.L1_SuchenAb.PerformClick()
        ' The history holds at most 15 entries, and searching x5 again moves it to the front
        ' without keeping a second copy, whatever its case.
        Dim V = CStr(Reg.Lesen("V_OE", "SuchTextListe")).Split("|"c)
        Assert.Equal(15, V.Length)
        Assert.Equal("x5", V(0))
        Assert.Equal(1, V.Count(Function(x) x.ToUpper = "X5"))
        ' A search that finds nothing leaves the position at row 0.
        Assert.Equal("0", F.L1_AktuellePosition)
    End Sub

End Class
