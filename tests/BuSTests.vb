Imports System.IO
Imports System.Reflection

''' <summary>
''' The block and symbol window on a library made in a temp folder: folder "Teile" with the page
''' "Schrauben" (3 columns, 2 rows, background white, last block PB2) holding block 2, and the
''' folder "Leer" without pages.
''' </summary>
Public Class BuSTests

    ''' <summary>
    ''' Öffne sets both for each test: Bib is a fresh random folder ending in a slash, and Teile is
    ''' the Teile folder under it ending in a backslash, so paths built from them mix both
    ''' separators.
    ''' </summary>
    Private Bib As String, Teile As String

    Private Function Öffne(Optional Punkte As String = "") As BuS
        Umgebung.Neu(Punkte)
        Bib = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName()) & "/"
        Teile = Bib & "Teile\"
        Directory.CreateDirectory(Bib & "Teile")
        Directory.CreateDirectory(Bib & "Leer")
        ' A page file holds, one per line: name, type, columns, rows, a further number, background
        ' name, background color index and the last selected box.
        File.WriteAllLines(Teile & "Schrauben_.txt", {"Schrauben", "Block", "3", "2", "1", "weiß", "2", "PB2"})
        ' Info fields are pipe-separated: text, drawing number, two designations, part size, then
        ' width 8, height 13 and length 20, the URL and the tag T-9, with a closing pipe.
        File.WriteAllText(Teile & "Schrauben_2.info", "Sechskant M8|Z-1|Schraube|DIN 933|M8x20|8|13|20|https://x.de|T-9|")
        File.WriteAllText(Teile & "Schrauben_2.dwg", "BCAD-STANDIN")
        ' A picture file copied from the program folder gives block 2 an image to show.
        File.Copy(Reg.Lesen("Pfad", "App") & "Schraffur_01.wmf", Teile & "Schrauben_2.wmf")
        ' VerzeichnisListe holds name, path and last page for each folder, all joined by pipes,
        ' with an empty page for Leer; index 1 selects the second folder, Teile.
        Reg.Schreiben("P_BS", "VerzeichnisListe", "Leer|" & Bib & "Leer\||Teile|" & Teile & "|Schrauben")
        Reg.Schreiben("P_BS", "VerzeichnisListeIndex", 1)
        Return Umgebung.Öffnen("P_BS")
    End Function

    ' Raises a control's event as a user action would (OnClick, OnMouseMove, OnDragDrop ...).
    Private Shared Sub Auslösen(Ziel As Object, Methode As String, Args As EventArgs)
        ' The On methods are protected, so they are looked up as non-public; passing the
        ' argument's exact type picks the overload that takes it.
        Ziel.GetType().GetMethod(Methode, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Ziel, {Args})
    End Sub

    ' Runs Aktion and gives the text of the message box or dialog it opens (answered with Antwort).
    Private Shared Function Meldung(Aktion As Action, Optional Antwort As DialogResult = DialogResult.OK, Optional Anzahl As Integer = 1) As String
        ' The WinForms timer ticks on the UI thread, and it keeps ticking while Aktion waits in a
        ' modal loop, so the handler can answer dialogs opened by that call.
        Dim Text As String = Nothing
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               ' The last open modal form without a result is the waiting dialog;
                               ' setting its DialogResult closes it, which drops it from this
                               ' search on the next tick.
                               Dim D = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(M) M.Modal And M.DialogResult = DialogResult.None)
                               If D Is Nothing Then Exit Sub
                               ' Anzahl dialogs are answered before the timer stops, and Text
                               ' keeps the text of the last one, so with Anzahl 2 the second
                               ' dialog's text is returned.
                               Anzahl -= 1
                               If Anzahl = 0 Then T.Stop()
                               ' The field is read by name through reflection; for a form without
                               ' it, the null-conditional call leaves Text as Nothing.
                               Text = D.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(D)
                               D.DialogResult = Antwort
                           End Sub
        T.Start()
        Aktion()
        T.Dispose()
        Return Text
    End Function

    Private Shared Function Anzahl(Text As String, Teil As String) As Integer
        ' Counts non-overlapping occurrences from the length lost when they are removed: in "abab"
        ' with "ab", (4 - 0) \ 2 = 2; Teil must not be empty.
        Return (Text.Length - Text.Replace(Teil, "").Length) \ Teil.Length
    End Function

    <Fact>
    Public Sub B1_ÖffnenZeigtOrdnerSeiteUndBilder()
        Dim F = Öffne()
        Assert.Equal({"Leer", "Teile"}, F.SVL.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("SVL_Bezeichnung").Value)).ToArray)
        Assert.Equal("Teile", F.SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value)
        Assert.Equal("Schrauben", F.SNL.SelectedRows(0).Cells("SNL_SP1").Value)
        Assert.Equal("weiß", F.SNL.SelectedRows(0).Cells("SNL_SP6").Value)
        Assert.Same(F.PB2, F.DiaSelectObj)
        Assert.Equal(Teile & "Schrauben_2", F.PB2.Tag)
        Assert.NotNull(F.PB2.Image)
        Assert.Null(F.PB1.Image)
        ' The color index 2 from the page file picks from CoHgB for a box holding a block and from
        ' CoHgF for an empty box such as PB1.
        Assert.Equal(Color.FromArgb(CInt(F.CoHgB(2))), F.PB2.BackColor)
        Assert.Equal(Color.FromArgb(CInt(F.CoHgF(2))), F.PB1.BackColor)
        ' The expected visibility fits eight boxes per row: three columns by two rows show PB1 to
        ' PB3 and PB9 to PB11, leaving PB4 and PB17 hidden.
        Assert.True(F.PB3.Visible And F.PB11.Visible)
        Assert.False(F.PB4.Visible Or F.PB17.Visible)
        Assert.Equal("Sechskant M8", F.E_I.Text)
        Assert.True(F.PanelT2.Visible And F.PanelT3.Visible)
        Assert.Equal(F.SVL.Rows.Count, F.mnuTsSVL.Items.Count)
    End Sub

    <Fact>
    Public Sub B2_OrdnerHinzuEntfernenSortierenÖffnen()
        Dim F = Öffne()
        Directory.CreateDirectory(Bib & "Zubehör")
        ' The stored SVLhinzuPfad gives the folder to add, and Meldung answers the dialog that the
        ' click opens.
        Reg.Schreiben("P_BS", "SVLhinzuPfad", Bib & "Zubehör")
        Meldung(Sub() F.mSVL_Hinzu.PerformClick())
        Assert.Equal("Zubehör", F.SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value)
        Assert.Contains("Zubehör|" & Bib & "Zubehör\|", CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))
        Assert.Equal("2", Reg.Lesen("P_BS", "VerzeichnisListeIndex"))

        ' A click on the header of column 0 (row -1) sorts descending, and the stored list is
        ' rewritten in the new order, putting Zubehör first.
        Auslösen(F.SVL, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(0, -1, 1, 1, New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)))
        Assert.Equal("Descending", Reg.Lesen("P_BS", "SVL_Sort"))
        Assert.StartsWith("Zubehör|", CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))

        F.mSVL_Löschen.PerformClick()
        Assert.DoesNotContain("Zubehör", CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))
        Assert.True(Directory.Exists(Bib & "Zubehör"))
        Assert.Equal(2, F.SVL.Rows.Count)

        File.WriteAllLines(Teile & "Muttern_.txt", {"Muttern", "frei", "4", "4", "0", "frei", "2", "PB1"})
        F.mSVL_Aktuell.PerformClick()
        Assert.Equal(2, F.SNL.Rows.Count)

        F.mSVL_Öffnen.PerformClick()
        ' The wait gives the open request time to reach the file named by Umgebung.Geöffnet; the
        ' path appears there with forward slashes.
        Fu.Anhalten(0.5)
        Assert.Contains(Teile.Replace("\", "/"), File.ReadAllText(Umgebung.Geöffnet))
        F.mSVL_Auf.PerformClick()
        Assert.Equal("False", Reg.Lesen("P_BS", "SVLAuf"))
        Assert.Equal(F.mSVL.Height, F.PanelSvl.Height)
    End Sub

    <Fact>
    Public Sub B3_SeitenNeuUmbenennenOptionenLöschen()
        Dim F = Öffne()
        Reg.Schreiben("P_BS", "SNLopt", False)
        ' A new page file gets default values and the first free number: Neu-0000, then Neu-0001.
        F.mSNL_NeueSeite.PerformClick()
        Assert.Equal({"Neu-0000", "Elemente", "4", "4", "0", "weiß", "2", "PB1"}, File.ReadAllLines(Teile & "Neu-0000_.txt"))
        Assert.Equal("Neu-0000", F.SNL.SelectedRows(0).Cells("SNL_SP1").Value)
        Assert.True(F.SNL_SP2.Visible)
        F.mSNL_NeueSeite.PerformClick()
        Assert.True(File.Exists(Teile & "Neu-0001_.txt"))

        ' Files of the pages "Schrauben_M8" and "Bolzen_M8" stay through the rename and the delete
        File.WriteAllText(Teile & "Schrauben_M8_1.dwg", "")
        File.WriteAllText(Teile & "Bolzen_M8_1.dwg", "")
        F.SNL.CurrentCell = F.SNL.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(0).Value = "Schrauben").Cells(0)
        F.mSNL_Umbenennen.PerformClick()
        Auslösen(F.mSNL, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
        ' Text typed into the edit control takes effect at EndEdit, which renames the page's files
        ' and the stored page name.
        F.SNL.EditingControl.Text = "Bolzen"
        F.SNL.EndEdit()
        Assert.True(File.Exists(Teile & "Bolzen_2.wmf") And File.Exists(Teile & "Bolzen_2.info") And File.Exists(Teile & "Bolzen_.txt"))
        Assert.False(File.Exists(Teile & "Schrauben_2.dwg"))
        ' Only files of the renamed page change: Schrauben_M8_1.dwg begins with Schrauben_ and
        ' must keep its name.
        Assert.True(File.Exists(Teile & "Schrauben_M8_1.dwg"))
        Assert.EndsWith("|Bolzen", CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))
        Assert.Equal(Teile & "Bolzen_2", F.PB2.Tag)
        Assert.Equal(F.SNL.Rows.Cast(Of DataGridViewRow).Select(Function(R) R.Cells(0).Value), F.mnuTsSNL.Items.Cast(Of Object))

        F.SNL.CurrentCell = F.SNL.SelectedRows(0).Cells("SNL_SP3")
        ' Columns set to 2 and background schwarz are written at once; schwarz also sets the color
        ' index to 0, so PB3 hides and PB2 takes CoHgB(0).
        F.SNL.SelectedRows(0).Cells("SNL_SP3").Value = "2"
        F.SNL.SelectedRows(0).Cells("SNL_SP6").Value = "schwarz"
        Assert.Equal({"Bolzen", "Block", "2", "2", "1", "schwarz", "0", "PB2"}, File.ReadAllLines(Teile & "Bolzen_.txt"))
        Assert.False(F.PB3.Visible)
        Assert.Equal(Color.FromArgb(CInt(F.CoHgB(0))), F.PB2.BackColor)
        F.mSNL_Auf.PerformClick()
        Assert.False(F.SNL_SP2.Visible)

        ' The delete question names the page in parentheses; Yes removes the page's files while
        ' Bolzen_M8_1.dwg stays.
        Assert.Contains("(Bolzen)", Meldung(Sub() F.mSNL_Löschen.PerformClick(), DialogResult.Yes))
        Assert.Equal({"Bolzen_M8_1.dwg"}, Directory.GetFiles(Teile, "Bolzen_*").Select(Function(D) Path.GetFileName(D.Replace("\", "/"))))
        Assert.Equal(2, F.SNL.Rows.Count)

        ' A file that can't be deleted: the message comes, and the window goes on reacting
        Dim Fest = Bib & "Teile/" & F.SNL.SelectedRows(0).Cells(0).Value & "_1.dwg"
        File.WriteAllText(Fest, "")
        ' chattr +i makes the file of the now selected page immutable, so deleting that page
        ' fails.
        Shell("chattr +i " & Fest, AppWinStyle.Hide, True)
        Try
            ' Two dialogs are answered Yes, the question and then the error, and the text of the
            ' second one is checked.
            Assert.StartsWith("Fehler beim Löschen", Meldung(Sub() F.mSNL_Löschen.PerformClick(), DialogResult.Yes, 2))
        Finally
            ' The flag is removed in Finally so that the file does not stay immutable when the
            ' assert fails.
            Shell("chattr -i " & Fest, AppWinStyle.Hide, True)
        End Try
        Assert.True(F.aktuall)
    End Sub

    <Fact>
    Public Sub B3_SeiteInDerLeisteGewählt()
        Dim F = Öffne()
        File.WriteAllLines(Teile & "Muttern_.txt", {"Muttern", "frei", "4", "4", "0", "frei", "2", "PB1"})
        F.mSVL_Aktuell.PerformClick()
        For Each Seite In {"Schrauben", "Muttern", "Schrauben"}
            ' Choosing a page in the toolbar list selects its row and stores it as the last field
            ' of the folder list; the loop returns to Schrauben to check a second change.
            F.mnuTsSNL.SelectedItem = Seite
            Assert.Equal(Seite, F.SNL.SelectedRows(0).Cells("SNL_SP1").Value)
            Assert.EndsWith("|" & Seite, CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))
        Next
    End Sub

    <Fact>
    Public Sub B4_BlockWählenUndInfoZeigen()
        Dim F = Öffne()
        ' PB1 holds no block, so the info stays empty and the designation field is disabled.
        Auslösen(F.PB1, "OnClick", EventArgs.Empty)
        Assert.Same(F.PB1, F.DiaSelectObj)
        Assert.Equal("", F.E_I.Text)
        Assert.False(F.E_Bezeichnung1.Enabled)
        Auslösen(F.PB2, "OnClick", EventArgs.Empty)
        Assert.Equal(BorderStyle.Fixed3D, F.PB2.BorderStyle)
        Assert.Equal(BorderStyle.None, F.PB1.BorderStyle)
        Assert.Equal("PB2", File.ReadAllLines(Teile & "Schrauben_.txt")(7))
        Assert.Equal({"Sechskant M8", "Z-1", "Schraube", "DIN 933", "M8x20", "https://x.de", "T-9"},
                     {F.E_I.Text, F.E_ZeichnungNr.Text, F.E_Bezeichnung1.Text, F.E_Bezeichnung2.Text, F.E_TeileMaß.Text, F.E_URL.Text, CStr(F.E_ZeichnungNr.Tag)})
        ' The numeric fields take info fields 6 to 8 as width, height and length, so 8|13|20 gives
        ' width 8, height 13 and length 20.
        Assert.Equal({13D, 8D, 20D}, {F.E_Höhe.Value, F.E_Breite.Value, F.E_Länge.Value})
        Assert.Equal({Sp.PosListe(8), Sp.PosListe(7), Sp.PosListe(6)}, {F.ET_Höhe.Text, F.ET_Breite.Text, F.ET_Länge.Text})
        Assert.True(F.mDIA_Einfügen.Enabled And Not F.mDIA_Erstellen.Enabled)

        Assert.True(F.mDIA_TooltipsEin.Checked)
        ' A mouse move over a box shows its info text only while tooltips are on.
        Auslösen(F.PB2, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 6, 0))
        Assert.True(F.SLD_InfoText.Visible)
        Assert.Equal("Sechskant M8", F.SLD_InfoText.Text)
        F.mDIA_TooltipsEin.PerformClick()
        Assert.Equal("False", Reg.Lesen("O_EI", "InfoEin"))
        Auslösen(F.PB2, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 7, 6, 0))
        Assert.False(F.SLD_InfoText.Visible)
    End Sub

    <Fact>
    Public Sub B5_BlockAusAuswahlErstellen()
        Dim F = Öffne("10,20,0")
        CAD.Start(True, False)
        CAD.Bereich.AddLine(New Double() {10, 20, 0}, New Double() {30, 20, 0})
        Auslösen(F.PB1, "OnClick", EventArgs.Empty)
        F.mDIA_Erstellen.PerformClick()
        Assert.Contains("LINE", File.ReadAllText(Teile & "Schrauben_1.dwg"))
        ' The block is stored relative to the point 10,20,0: the line from 10,20,0 to 30,20,0
        ' becomes 0,0,0;20,0,0.
        Assert.Contains("0,0,0;20,0,0", File.ReadAllText(Teile & "Schrauben_1.dwg"))
        Assert.True(File.Exists(Teile & "Schrauben_1.wmf"))
        Assert.Contains("WMFOUT", Umgebung.Gesendet())
        Assert.NotNull(F.PB1.Image)
        Assert.Equal(Color.FromArgb(CInt(F.CoHgB(2))), F.PB1.BackColor)
        Assert.Same(F.PB1, F.DiaSelectObj)
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub B6_BlockEinfügenÖffnenZoomVerschiebenLöschen()
        Dim F = Öffne("1,1,0;2,2,0")
        F.mDIA_Einfügen.PerformClick()
        Assert.Contains("BMINSERT", Umgebung.Gesendet())
        ' The inserted file is given with forward slashes, and the tag T-9 from the info file is
        ' sent along with it.
        Assert.Contains(Bib & "Teile/Schrauben_2.dwg", Umgebung.Gesendet())
        Assert.Contains("T-9", Umgebung.Gesendet())
        ' The timer sets LISP_ABBRUCH on another thread after 5 seconds, once, and the Using block
        ' disposes it when the click returns.
        Using New Threading.Timer(Sub(x) Definitionen.LISP_ABBRUCH = True, Nothing, 5000, -1)
            F.mnuTsOK1.PerformClick()
        End Using
        Assert.Equal(2, Anzahl(Umgebung.Gesendet(), "(PM_3D_BMINSERT)"))

        ' With ProgArtWahl 0 the insert is sent as _-insert instead of BMINSERT.
        Programm.ProgArtWahl = 0
        F.mnuTsOK1.PerformClick()
        Assert.Equal(3, Anzahl(Umgebung.Gesendet(), "_-insert"))

        F.mDIA_Öffnen.PerformClick()
        Assert.Equal(Teile & "Schrauben_2.dwg", Definitionen.BCadObj.ActiveDocument.FullName)
        Assert.Contains("ZOOM _E", Umgebung.Gesendet())

        F.mDIA_Zoom.PerformClick()
        Assert.NotNull(Application.OpenForms.OfType(Of ZoomWmf).First.Bild.Image)
        Assert.Equal(F.PB2.BackColor, Application.OpenForms.OfType(Of ZoomWmf).First.Bild.BackColor)

        F.mDIA_VerschiebenEin.PerformClick()
        Assert.Equal(Cursors.SizeAll, F.PB5.Cursor)
        ' No drag start is raised here, so the dragged box is set directly before the drop on PB5.
        F.DiaMoveObj = F.PB2
        Auslösen(F.PB5, "OnDragDrop", New DragEventArgs(Nothing, 0, 0, 0, DragDropEffects.Move, DragDropEffects.Move))
        Assert.True(File.Exists(Teile & "Schrauben_5.dwg") And File.Exists(Teile & "Schrauben_5.info") And File.Exists(Teile & "Schrauben_5.wmf"))
        Assert.Empty(Directory.GetFiles(Teile, "Schrauben_2.*"))
        Assert.Same(F.PB5, F.DiaSelectObj)

        Assert.Equal(Sp.BuS(75), Meldung(Sub() F.mDIA_Löschen.PerformClick(), DialogResult.Yes))
        Assert.Empty(Directory.GetFiles(Teile, "Schrauben_5.*"))
        Assert.Null(F.PB5.Image)
    End Sub

    <Fact>
    Public Sub B7_InfoUndTeiledatenBearbeiten()
        Dim F = Öffne()
        F.E_I.Text = "Neu" & Environment.NewLine
        F.E_I.Select(F.E_I.TextLength, 0)
        ' Enter with the caret at the end stores the info text without the typed line break.
        Auslösen(F.E_I, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        F.E_Länge.Value = 25.5D
        ' Length 25.5 is stored with a decimal comma, in the eighth field.
        Assert.Equal("Neu|Z-1|Schraube|DIN 933|M8x20|8|13|25,5|https://x.de|T-9|", File.ReadAllText(Teile & "Schrauben_2.info"))

        F.E_ZeichnungNr.Text = "K-200"
        ' Looking up drawing number K-200 replaces fields 2 to 8, moves K-200 into the tag field
        ' and adds an eleventh field, while the text and the URL stay.
        F.ET_ZeichnungNrB.PerformClick()
        Assert.Equal("Neu|Z-4712|Lasche|blank|80x20x4|20|4|80|https://x.de|K-200|Kunde Nord 200", File.ReadAllText(Teile & "Schrauben_2.info"))

        F.E_URLB.PerformClick()
        Fu.Anhalten(0.5)
        Assert.StartsWith("https://x.de", File.ReadAllText(Umgebung.Geöffnet))

        F.E_ZeichnungNr.Focus()
        Auslösen(F.E_ZeichnungNr, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.True(F.E_Bezeichnung1.Focused)

        F.E_ZeichnungNr.Text = ""
        Assert.False(F.E_Bezeichnung1.Enabled)
        F.E_URL.Text = "https://y.de"
        Assert.Equal("https://y.de", F.E_URL.Text)

        F.mnuTe_Auf.PerformClick()
        Assert.Equal("False", Reg.Lesen("P_BS", "EINAuf"))
        Assert.Equal(F.mEin.Height, F.PanelEin.Height)
    End Sub

    <Fact>
    Public Sub B8_Fensterleiste()
        Dim F = Öffne()
        F.mnuTsHilf.PerformClick()
        F.mSNL_Hilfe.PerformClick()
        F.mnuTeHilfe.PerformClick()

        F.mnuTsErw.PerformClick()
        Assert.Equal("False", Reg.Lesen("P_BS", "TsErw"))
        Assert.Equal(CInt(Reg.Lesen("P_BS", "Wmin")), F.Width)

        F.mnuTsFix.PerformClick()
        Assert.Equal("True", Reg.Lesen("P_BS", "TsFix"))
        F.ESC.PerformClick()
        Assert.True(F.Visible)

        ' One click opens all four entries, so each must appear in the opened file.
        F.mnuStVideo.PerformClick()
        Dim Geöffnet = File.ReadAllText(Umgebung.Geöffnet)
        For Each Seite In {"b-s_manager.html", "b-s_seitennamen.html", "b-s_text.html", "B&S Blöcke neu anordnen"}
            Assert.Contains(Seite, Geöffnet)
        Next

        F.mnuTsFix.PerformClick()
        F.ESC.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub Regeln_UmbenennenAbgelehntAbbruchOhneAuswahlLeereStellen()
        Dim F = Öffne()
        File.WriteAllLines(Teile & "Muttern_.txt", {"Muttern", "frei", "4", "4", "0", "frei", "2", "PB1"})
        ' A rename to another page's name, and then one to an empty name, is refused.
        F.mSNL_Umbenennen.PerformClick()
        F.SNL.EditingControl.Text = "Muttern"
        F.SNL.EndEdit()
        F.mSNL_Umbenennen.PerformClick()
        F.SNL.EditingControl.Text = ""
        F.SNL.EndEdit()
        ' A file of the new name is there already: every file keeps the old name
        File.WriteAllText(Teile & "Stifte_2.wmf", "")
        F.mSNL_Umbenennen.PerformClick()
        F.SNL.EditingControl.Text = "Stifte"
        Assert.StartsWith("Fehler beim Umbenennen", Meldung(Sub() F.SNL.EndEdit()))
        Assert.True(F.aktuall)
        Assert.Equal({"Schrauben_.txt", "Schrauben_2.dwg", "Schrauben_2.info", "Schrauben_2.wmf", "Stifte_2.wmf"},
                     Directory.GetFiles(Teile, "S*").Select(Function(D) Path.GetFileName(D.Replace("\", "/"))).OrderBy(Function(D) D, StringComparer.Ordinal))
        Assert.Equal("Schrauben", F.SNL.SelectedRows(0).Cells("SNL_SP1").Value)
        Assert.True(File.Exists(Teile & "Schrauben_2.wmf") And File.Exists(Teile & "Schrauben_.txt"))
        Assert.True(F.SNL.SelectedRows(0).Cells("SNL_SP1").ReadOnly)

        ' Double-clicks on the empty box PB1 before and after selecting it, and OK with it
        ' selected, create no block files and send no insert.
        Auslösen(F.PB1, "OnDoubleClick", EventArgs.Empty)
        Auslösen(F.PB1, "OnClick", EventArgs.Empty)
        Auslösen(F.PB1, "OnDoubleClick", EventArgs.Empty)
        F.mnuTsOK1.PerformClick()
        Assert.Empty(Directory.GetFiles(Teile, "Schrauben_1.*"))
        Assert.DoesNotContain("insert", Umgebung.Gesendet(), StringComparison.OrdinalIgnoreCase)
        Assert.True(F.Visible)

        ' The stored list now names only a folder that does not exist; the new form shows no
        ' pages, collapses its first panel and stays open.
        Reg.Schreiben("P_BS", "VerzeichnisListe", "Weg|" & Bib & "Weg\|")
        F.Dispose()
        F = Umgebung.Öffnen("P_BS")
        Assert.True(F.SNL.Rows.Count = 0 And F.SC1.Panel1Collapsed And F.Visible)
    End Sub

End Class
