' Event handlers of a WinForms project browser: a folder tree (L0) lists project directories, and
' a grid (L1) shows the drawing files of the selected folder with a preview image. Load registers
' registry defaults before anything reads them, then applies texts, tooltips and the saved column
' order. Shown configures the file watchers and loads the active project path, and only then sets
' aktuall. Until aktuall is set, the Move, Resize, splitter and tree-selection handlers do
' nothing, so layout changes and node selection during setup are neither saved nor acted on.
' Closing writes the column order back under the same "SS" key that Load reads.
Imports System.ComponentModel
Imports System.IO

Namespace ZendeRo_Win_24
Partial Public Class ProjektVerwaltung
    Inherits Form

    ''' <summary>
    ''' Runs in three phases: registry defaults, captions and tooltips from Sp, then values read
    ''' back with Reg.Lesen. Each key read here or in the other handlers (SS, OpBild, OpVerz, TsErw,
    ''' TsFix, Pfad3dDruck, ProjektPfadAK) gets a Reg.Vorgabe call before its first Reg.Lesen.
    ''' </summary>
    Private Sub Öffnen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Int16
        Dim q As Boolean

        ' ProgArtWahl 1 hides the five assembly, element, release, update and 3D-print buttons.
        ' Any other value shows them.
        If Programm.ProgArtWahl = 1 Then
            q = False
        Else
            q = True
        End If

        L1_Ts_BaugruppeAnlegen.Visible = q
        L1_Ts_KonstruktionsElementHinzu.Visible = q
        L1_Ts_Lösen.Visible = q
        L1_Ts_KonstruktionsElementAktualisieren.Visible = q
        L1_Ts_3dDruck.Visible = q

        Reg.Vorgabe(Key, "ThenL", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Vorgabe(Key, "Wmin", 715)
        Reg.Vorgabe(Key, "Wmax", 1070)
        Reg.Vorgabe(Key, "Hmin", 370)
        Reg.Vorgabe(Key, "Hmax", 530)

        Reg.Vorgabe(Key, "SC2", 160)
        Reg.Vorgabe(Key, "SC3", 110)

        Reg.Vorgabe(Key, "ProjektNamenAK", "Download")
        ' Both defaults reuse the path stored under "Pfad"/"PmDownload". ProjektListe joins a
        ' display name and that path with a pipe.
        Reg.Vorgabe(Key, "ProjektPfadAK", Reg.Lesen("Pfad", "PmDownload").ToString)
        Reg.Vorgabe(Key, "ProjektListe", "Download|" & Reg.Lesen("Pfad", "PmDownload").ToString)
        Reg.Vorgabe(Key, "ProjektUnterVerzeichnisAK", "")
        ' Twelve entries each, one per grid column that gets a header below. SS is later split on
        ' "|" and applied index by index.
        Reg.Vorgabe(Key, "SE", "1|1|1|1|1|1|1|1|1|1|1|1") ' Spalten einblenden
        Reg.Vorgabe(Key, "SS", "1|2|3|4|5|6|7|8|9|10|11|12") ' Reihenfolge der Spalten

        Reg.Vorgabe(Key, "L1_Sort", 0)
        Reg.Vorgabe(Key, "L1_Sort_ColumnNamen", "L1_DateiNamen")

        Reg.Vorgabe(Key, "SuchText", "Welle")
        Reg.Vorgabe(Key, "SuchTextListe", "Welle")

        Reg.Vorgabe(Key, "OpBild", True)
        Reg.Vorgabe(Key, "OpVerz", True)
        Reg.Vorgabe(Key, "DbMitCad", False)

        Reg.Vorgabe(Key, "TsErw", False)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "Pfad3dDruck", "")

        InAnz(Sp.A(38))

        Text = Sp.ZPv(0) & Programm.Überschrift

        L1.Columns("L1_S").HeaderText = ""
        L1.Columns("L1_DateiNamen").HeaderText = Sp.ZPv(1)
        L1.Columns("L1_CadBezeichnung1").HeaderText = Sp.ZPv(2)
        L1.Columns("L1_CadBezeichnung2").HeaderText = Sp.ZPv(3)
        L1.Columns("L1_CadZeichnungsNamen").HeaderText = Sp.ZPv(4)
        L1.Columns("L1_CadErstellerNamen").HeaderText = Sp.ZPv(5)
        L1.Columns("L1_CadErstellDatum").HeaderText = Sp.ZPv(6)
        L1.Columns("L1_CadWaermebehandlung").HeaderText = Sp.ZPv(7)
        L1.Columns("L1_CadOberflaeche").HeaderText = Sp.ZPv(8)
        L1.Columns("L1_CadMassstab").HeaderText = Sp.ZPv(9)
        L1.Columns("L1_CadWerkstoff").HeaderText = Sp.ZPv(10)
        L1.Columns("L1_CadGewicht").HeaderText = Sp.ZPv(11)
        L1.Columns("L1_Bemerkung").HeaderText = Sp.ZPv(12)

        OP_AlleSpaltenEin.Text = Sp.ZPv(13)
        OP_Einstellungen.Text = Sp.ZPv(14)
        OP_BildEin.Text = Sp.ZPv(15)
        OP_VerzeichnissEin.Text = Sp.ZPv(16)
        OP_Programm_3dDruckerT.Text = Sp.ZPv(17)
        XDWGFADECTL_text.Text = Sp.ZPv(18)
        OP_DatenBankNeu.Text = Sp.ZPv(19)
        OP_ProjektPfadÖffnen.Text = Sp.ZPv(20)

        ' The form stays hidden while it is configured. Fenster.Anpassen at the end of this
        ' handler runs after every control has been set up.
        Visible = False
        ' The "mTT" flag under "O_EI" switches tooltips and the control box on or off together.
        ' When it is off, none of the tooltip texts below are assigned.
        If Reg.Lesen("O_EI", "mTT") Then
            ControlBox = True
            TT.Active = True
            TT.SetToolTip(VorSchauBild, Sp.A(67))

            TS_VSB_Erstellen.ToolTipText = Sp.ZPv(21)
            TS_VSB_Löschen.ToolTipText = Sp.ZPv(22)
            L0_Ts_NeuesProjekt.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(24)
            L0_Ts_NeueProjektEbene.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(25)
            L0_Ts_Umbenennen.ToolTipText = Sp.ZPv(26) & vbCrLf & Sp.ZPv(27)
            L0_Ts_Löschen.ToolTipText = Sp.ZPv(28) & vbCrLf & Sp.ZPv(29)

            L0_Ts_ProjektPfadHinzu.ToolTipText = Sp.ZPv(64)

            L0_Ts_ProjektPfadEntfernen.ToolTipText = Sp.ZPv(30)
            L0_Ts_Download.ToolTipText = Sp.OB(0) & vbCrLf & Sp.OB(17)

            L1.Columns("L1_S").ToolTipText = Sp.ZPv(31)
            L1.Columns("L1_DateiNamen").ToolTipText = Sp.ZPv(32) & Sp.ZPv(1)
            L1.Columns("L1_CadBezeichnung1").ToolTipText = Sp.ZPv(32) & Sp.ZPv(2)
            L1.Columns("L1_CadBezeichnung2").ToolTipText = Sp.ZPv(32) & Sp.ZPv(3)
            L1.Columns("L1_CadZeichnungsNamen").ToolTipText = Sp.ZPv(32) & Sp.ZPv(4)
            L1.Columns("L1_CadErstellerNamen").ToolTipText = Sp.ZPv(32) & Sp.ZPv(5)
            L1.Columns("L1_CadErstellDatum").ToolTipText = Sp.ZPv(32) & Sp.ZPv(6)
            L1.Columns("L1_CadWaermebehandlung").ToolTipText = Sp.ZPv(32) & Sp.ZPv(7)
            L1.Columns("L1_CadOberflaeche").ToolTipText = Sp.ZPv(32) & Sp.ZPv(8)
            L1.Columns("L1_CadMassstab").ToolTipText = Sp.ZPv(32) & Sp.ZPv(9)
            L1.Columns("L1_CadWerkstoff").ToolTipText = Sp.ZPv(32) & Sp.ZPv(10)
            L1.Columns("L1_CadGewicht").ToolTipText = Sp.ZPv(32) & Sp.ZPv(11)
            L1.Columns("L1_Bemerkung").ToolTipText = Sp.ZPv(32) & Sp.ZPv(12)

            L1_Ts_Öffnen.ToolTipText = Sp.ZPv(33) & vbCrLf & Sp.ZPv(34)
            L1_Ts_Schließen.ToolTipText = Sp.ZPv(35) & vbCrLf & Sp.ZPv(36)
            L1_Ts_Löschen.ToolTipText = Sp.ZPv(28) & vbCrLf & Sp.ZPv(37)
            L1_Ts_Umbenennen.ToolTipText = Sp.ZPv(26) & vbCrLf & Sp.ZPv(38)
            L1_Ts_Edit.ToolTipText = Sp.ZPv(39) & vbCrLf & Sp.ZPv(40)

            L1_Ts_KonstruktionsElementAktualisieren.ToolTipText = Sp.ZPv(41) & vbCrLf & Sp.ZPv(42)

            L1_Ts_DWT.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(43)
            L1_Ts_Kopieren.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(44)
            L1_Ts_Anlegen.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(45)

            L1_Ts_BaugruppeAnlegen.ToolTipText = Sp.ZPv(23) & vbCrLf & Sp.ZPv(46)
            L1_Ts_Einfügen.ToolTipText = Sp.ZPv(47) & vbCrLf & Sp.ZPv(48)
            L1_Ts_KonstruktionsElementHinzu.ToolTipText = Sp.ZPv(49) & vbCrLf & Sp.ZPv(50)
            L1_Ts_Lösen.ToolTipText = Sp.ZPv(51) & vbCrLf & Sp.ZPv(52)

            L1_SuchenAb.ToolTipText = Sp.ZPv(53)
            L1_SuchenAuf.ToolTipText = Sp.ZPv(54)
            L1_SuchListe.ToolTipText = Sp.ZPv(55)

            L1_Ts_3dDruck.ToolTipText = Sp.ZPv(56) & vbCrLf & Sp.ZPv(57)

            TT.SetToolTip(XDWGFADECTL_text, Sp.ZPv(58))
            TT.SetToolTip(XDWGFADECTL, Sp.ZPv(59))

            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
        Else
            ControlBox = False
            TT.Active = False
        End If

        mnuTS.Cursor = Cursors.Hand
        VSB_TS.Cursor = Cursors.Hand
        L0_Ts1.Cursor = Cursors.Hand
        L0_Ts2.Cursor = Cursors.Hand
        L1_Ts.Cursor = Cursors.Hand

        OPSuchtextListEinlesen()

        OP_Programm_3dDruckerPfad.Text = Reg.Lesen(Key, "Pfad3dDruck")
        OP_BildEin.Checked = Reg.Lesen(Key, "OpBild")
        OP_VerzeichnissEin.Checked = Reg.Lesen(Key, "OpVerz")

        ' Runs after OP_BildEin and OP_VerzeichnissEin have been given their saved checked state.
        Call OP_EinAus()

        ' Entry i becomes the DisplayIndex of the column named LI(i). With the default
        ' "1|2|...|12", LI(0) gets DisplayIndex 1 and LI(11) gets 12. The loop length comes from
        ' the stored string, so the entries must line up with LI.
        Dim SpaltenFolge As Array = Reg.Lesen(Key, "SS").ToString.Split("|"c)

        For i = 0 To SpaltenFolge.Length - 1
            L1.Columns(LI(i)).DisplayIndex = CInt(SpaltenFolge(i))
        Next

        mnuTS.Cursor = Cursors.Hand
        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fenster.Anpassen(Me, Key, 4)
    End Sub
    ''' <summary>
    ''' Runs once the form is visible. Each watcher gets its filter settings inside
    ''' BeginInit/EndInit so they are applied together. None of them watch subfolders. FSW_L0
    ''' reports folder-name changes, and the three file watchers report name and last-write changes
    ''' for one extension each. The active project directory is loaded only when
    ''' LöscheNichtBenötigteDateienImAKVerzeichnis returns True. aktuall is set either way, which
    ''' enables the guarded handlers from this point on.
    ''' </summary>
    Private Sub Öffnen_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        With FSW_L0
            .BeginInit()
            .Filter = "*"
            .IncludeSubdirectories = False
            .NotifyFilter = NotifyFilters.DirectoryName
            .EndInit()
        End With

        With FSW_DWG
            .BeginInit()
            .Filter = "*.dwg"
            .IncludeSubdirectories = False
            .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.LastWrite
            .EndInit()
        End With

        With FSW_DWL
            .BeginInit()
            .Filter = "*.dwl"
            .IncludeSubdirectories = False
            .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.LastWrite
            .EndInit()
        End With

        With FSW_WMF
            .BeginInit()
            .Filter = "*.wmf"
            .IncludeSubdirectories = False
            .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.LastWrite
            .EndInit()
        End With

        InAnz("")
        If LöscheNichtBenötigteDateienImAKVerzeichnis() Then
            L0_ProjektVerzeichnisAK(False, False, True, Reg.Lesen(Key, "ProjektPfadAK"))
        End If
        aktuall = True
    End Sub

    Private Sub Öffnen_HelpButtonClicked(sender As Object, e As CancelEventArgs) Handles Me.HelpButtonClicked
        Call HilfeDateiStart("baugruppen-konstruktion.html")
    End Sub
    ''' <summary>
    ''' Turns off NetzwerkEvents before saving. Then builds the SS string from the current
    ''' DisplayIndex of each LI column and saves the database file. For three columns shown at
    ''' positions 0, 2 and 1, the loop builds "0|2|1|" and the trim stores "0|2|1".
    ''' </summary>
    Private Sub Öffnen_FormClosing(eventSender As Object, eventArgs As FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Int16
        Dim e As String = ""

        Call NetzwerkEvents(False)

        For i = 0 To LI.Length - 1
            e += L1.Columns(LI(i)).DisplayIndex.ToString & "|"
        Next
        e = e.Trim("|"c)
        Reg.Schreiben(Key, "SS", e)

        DB_DateiSichern()

    End Sub
    Private Sub Form_Closed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub
    ''' <summary>
    ''' When the fix option (mnuTsFix) is checked, ESC does not close the form.
    ''' </summary>
    Private Sub ESC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ESC.Click
        If Not mnuTsFix.Checked Then Close()
    End Sub
    Private Sub Form_Move(sender As Object, e As EventArgs) Handles Me.Move
        If aktuall Then Call Fenster.Schieben(Me)
    End Sub
    ''' <summary>
    ''' Keeps the first SC2 panel at least 150 wide. A drag to 120 is reset to 150, and 150 is what
    ''' gets stored under "SC2".
    ''' </summary>
    Private Sub SC2_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC2.SplitterMoved
        If aktuall Then
            If SC2.SplitterDistance < 150 Then SC2.SplitterDistance = 150
            Reg.Schreiben(Key, "SC2", SC2.SplitterDistance)
        End If

    End Sub
    Private Sub SC3_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC3.SplitterMoved
        If aktuall Then Reg.Schreiben(Key, "SC3", SC3.SplitterDistance)
    End Sub

    ''' <summary>
    ''' Keeps at least 200 pixels to the right of the SC1 splitter. With a width of 1000 and a
    ''' distance of 850 only 150 remain, so the distance becomes 800. The window size is saved
    ''' afterwards.
    ''' </summary>
    Private Sub SC1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SC1.SplitterMoved
        If aktuall Then
            If SC1.Width - SC1.SplitterDistance < 200 Then
                SC1.SplitterDistance = SC1.Width - 200
            End If

            Fenster.GrößeSichern(Me, Key)
        End If
    End Sub
    Private Sub Form_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If aktuall Then Call Fenster.GrößeSichern(Me, Key)
    End Sub
    ''' <summary>
    ''' The zoom view receives the preview's Tag and its background colour, so it uses the same
    ''' source and backdrop as the small preview.
    ''' </summary>
    Private Sub VorSchauBild_Click(sender As Object, e As EventArgs) Handles VorSchauBild.Click
        Call InAnz("")
        ZoomBildAnzeigen(VorSchauBild.Tag, VorSchauBild.BackColor, Nothing)
    End Sub

    ''' <summary>
    ''' Needs a running CAD session and an active drawing found in the list. i is the drawing path
    ''' without extension, so any existing "&lt;path&gt;.wmf" is deleted first. NetzwerkEvents is
    ''' off from the delete until the preview has been reloaded. The status line then shows a
    ''' success message, or a different message when no active drawing was found.
    ''' </summary>
    Private Sub TS_VSB_Erstellen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Erstellen.Click
        InAnz("")
        If Not BcadGestartetMitAnzeige() Then Exit Sub

        Dim i As String = L1_SucheAktiveZeichnung()
        Dim o As String

        If i <> "" Then
            Call NetzwerkEvents(False)
            If File.Exists(i & ".wmf") Then File.Delete(i & ".wmf")
            ' Backslashes become forward slashes because the path is embedded in a quoted string
            ' of the command sent to CAD.
            o = i.Replace("\", "/") & ".wmf"

            CAD.BefehlAbbruch(False)
            ' The command is bracketed by setting a marker and returning to it. Before the export
            ' it sets silhouette display and the WMF background, and turns off the UCS icon and
            ' the grid.
            CAD.ZurückMarkierungSetzen()
            CAD.CommandSend("(setvar""DISPSILH""1)(setvar""WMFBKGND""1)(setvar""UCSICON""0)(setvar""GRIDMODE""0)(command ""_pngout"" """ & o & """)", True)
            CAD.ZurückZurMarkierung()

            Call L1_VorschauZeigen()
            Call NetzwerkEvents(True)
            InAnz(Sp.ZPv(65))
        Else
            InAnz(Sp.ZPv(66))
        End If
    End Sub
    Private Sub TS_VSB_Löschen_Click(sender As Object, e As EventArgs) Handles TS_VSB_Löschen.Click
        DateienLöschen(True)
    End Sub
    ''' <summary>
    ''' A cancelled dialog leaves everything unchanged. The chosen folder is passed without a
    ''' trailing backslash, with True as the first flag. The remove button passes True as the second
    ''' flag, and plain reloads pass False, False, True.
    ''' </summary>
    Private Sub L0_Ts_ProjektPfadHinzu_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadHinzu.Click
        Try
            Dim fd As New FolderBrowserDialog

            InAnz("")

            fd.SelectedPath = Reg.Lesen(Key, "ProjektPfadAK")
            fd.Description = Sp.ZPv(64)

            If fd.ShowDialog = DialogResult.Cancel Then Exit Sub

            L0_ProjektVerzeichnisAK(True, False, True, fd.SelectedPath.TrimEnd("\"c))
            aktuall = True

        Catch ex As Exception
            ' Shows Err.Description, the legacy error text set for the caught exception.
            MsgBox(Err.Description, MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.ZPv(0))
        End Try
    End Sub
    Private Sub L0_Ts_ProjektPfadEntfernen_Click(sender As Object, e As EventArgs) Handles L0_Ts_ProjektPfadEntfernen.Click
        L0_ProjektVerzeichnisAK(False, True, True, CStr(L0_Ts_Liste.Tag))
    End Sub
    ''' <summary>
    ''' "PM" is written to OB/Programm before the online library opens modally, with NetzwerkEvents
    ''' off while it is open. The tree is rebuilt afterwards so newly downloaded folders appear.
    ''' </summary>
    Private Sub L0_Ts_Download_Click(sender As Object, e As EventArgs) Handles L0_Ts_Download.Click
        InAnz("")
        Reg.Schreiben("OB", "Programm", "PM")
        Call NetzwerkEvents(False)
        OnlineBibliothek.ShowDialog()
        Call NetzwerkEvents(True)
        L0_VerZeichnisAK()
    End Sub

    ''' <summary>
    ''' Stores the node's FullPath plus a trailing backslash as the active subdirectory. The
    ''' new-project handler relies on that trailing backslash. Then it points the watchers at the
    ''' folder, loads its files, restores list positions and shows the preview, in that order.
    ''' </summary>
    Private Sub L0_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles L0.AfterSelect

        If aktuall Then

            InAnz("")
            Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", e.Node.FullPath & "\")

            EventVerzeichnisseSetzen()
            L1_DateienAK()

            Call L1_ListenPositionenSetzenInListe()
            L1_VorschauZeigen()
        End If
    End Sub

    ''' <summary>
    ''' Serves both buttons; the late-bound sender.name picks the message set m and the base folder
    ''' z. m(0) is the confirmation prompt, m(1) the name prefix and m(2) the error text. The first
    ''' unused name from prefix0 to prefix500 is created. For example, if prefix0 and prefix1 exist,
    ''' prefix2 is made. If all 501 exist, nothing is created.
    ''' </summary>
    Private Sub L0_Ts_NeuesProjekt_Click(sender As Object, e As EventArgs) Handles L0_Ts_NeuesProjekt.Click, L0_Ts_NeueProjektEbene.Click
        Dim i As Int16
        Dim v As String
        Dim z As String
        Dim m() As String

        Dim PG As String = Reg.Lesen(Key, "ProjektUnterVerzeichnisAK")

        InAnz("")

        If sender.name = "L0_Ts_NeuesProjekt" Then
            m = {Sp.ZPv(68), Sp.ZPv(69), Sp.ZPv(70)}
            z = Reg.Lesen(Key, "ProjektPfadAK")

        ElseIf sender.name = "L0_Ts_NeueProjektEbene" Then
            m = {Sp.ZPv(71), Sp.ZPv(72), Sp.ZPv(73)}
            z = L0_GewähltesProjektVerzeichnis()
        End If

        Try

            If FehlerAnzeige(m(0), "FJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then

                For i = 0 To 500

                    v = m(1) & i.ToString

                    ' After creating the folder, the tree is rebuilt and a short pause follows.
                    ' The new node is then located by FullPath and the rename dialog opens on it.
                    If Not Directory.Exists(z & v) Then

                        Call Directory.CreateDirectory(z & v)
                        L0_VerZeichnisAK()
                        Call Anhalten(0.1)

                        Dim objNode As TreeNode

                        Dim KnotenPfad As String

                        If sender.name = "L0_Ts_NeuesProjekt" Then
                            KnotenPfad = v
                        ElseIf sender.name = "L0_Ts_NeueProjektEbene" Then
                            ' PG already ends with "\" (see L0_AfterSelect), so PG & v matches the
                            ' child's FullPath. The parent is expanded because the search below
                            ' only walks NextVisibleNode, which skips children of collapsed nodes.
                            KnotenPfad = PG & v
                            L0.SelectedNode.Expand()
                        End If

                        If L0.Nodes.Count <> 0 Then
                            objNode = L0.Nodes(0)

                            Do
                                If objNode.FullPath = KnotenPfad Then
                                    L0.SelectedNode = objNode
                                    Call L0_Ts_Umbenennen_Click(sender, e)
                                    Call L0_VerZeichnisAK()
                                    Exit Do
                                Else
                                    objNode = objNode.NextVisibleNode
                                End If
                            Loop
                        End If
                        Exit For
                    End If
                Next
            End If

        Catch ex As Exception

            MsgBox(m(2), MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.ZPv(0))
        End Try
    End Sub
    ''' <summary>
    ''' "UM1" tells the rename dialog whether a top-level project (V1) or a sub-level (V2) is being
    ''' renamed, and is written before the dialog opens. The selected directory is re-read
    ''' afterwards, and its return value is not used.
    ''' </summary>
    Private Sub L0_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Umbenennen.Click
        InAnz("")

        Call NetzwerkEvents(False)
        If L0.Nodes.Count > 0 Then
            If L0.SelectedNode.Level = 0 Then
                Reg.Schreiben(Key, "UM1", "V1")
            Else
                Reg.Schreiben(Key, "UM1", "V2")
            End If

            ProjektVerwaltungUmbenennen.ShowDialog()

            Call L0_GewähltesProjektVerzeichnis()
        End If
        Call NetzwerkEvents(True)
    End Sub
    Private Sub L0_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L0_Ts_Löschen.Click
        Dim v As String
        Dim s As String
        Dim t As String

        InAnz("")
        Call NetzwerkEvents(False)
        If L0.Nodes.Count > 0 Then

            Try

                ' s is the parent folder, reloaded after deletion. InStrRev gives the 1-based
                ' position of the last backslash, so Substring(0, pos - 1) keeps what precedes it.
                ' "C:\P\A" gives position 5 and "C:\P".
                v = L0_GewähltesProjektVerzeichnis().TrimEnd("\"c)
                s = v.Substring(0, InStrRev(v, "\") - 1)

                Dim ProjektName As String
                ProjektName = L0.SelectedNode.Name.Trim("\"c)
                ' InStrRev's 1-based result equals the 0-based index just after the backslash, so
                ' this keeps the last segment. "X\Y" gives 2 and "Y". A name without a backslash
                ' gives 0 and stays whole.
                ProjektName = ProjektName.Substring(InStrRev(ProjektName, "\"))
                If L0.SelectedNode.Level = 0 Then
                    t = Sp.ZPv(74)
                Else
                    t = Sp.ZPv(75)
                End If
                t += vbCrLf & vbCrLf & vbTab & ProjektName & "..."

                If FehlerAnzeige(t, "AJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then
                    ' The folder goes to the recycle bin. The node, the grid rows and the stored
                    ' subdirectory are cleared before the parent folder s is reloaded.
                    If Directory.Exists(v) Then
                        InAnz(Sp.A(38))
                        VorSchauBild.Image = Nothing
                        My.Computer.FileSystem.DeleteDirectory(v,
                                                               FileIO.UIOption.OnlyErrorDialogs,
                                                               FileIO.RecycleOption.SendToRecycleBin)
                        L0.SelectedNode.Remove()
                        L1.Rows.Clear()
                        Reg.Schreiben(Key, "ProjektUnterVerzeichnisAK", "")

                        Call L0_ProjektVerzeichnisAK(False, False, True, s)
                        InAnz("Projekt gelöscht")
                    Else
                        InAnz("Verzeichnis nicht vorhanden...")
                    End If
                End If
            Catch ex As Exception
                FehlerAnzeige(Sp.ZPv(76), "I", "", Nothing, 410, 170, ContentAlignment.MiddleCenter)
            End Try
        End If
        Call NetzwerkEvents(True)

    End Sub
    ''' <summary>
    ''' Each list entry shows a project name as its Text and carries its path in Tag. The Tag is
    ''' used as the tooltip and as the folder to load.
    ''' </summary>
    Private Sub L0_Ts_Liste_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles L0_Ts_Liste.DropDownItemClicked
        InAnz("")

        L0_Ts_Liste.Text = e.ClickedItem.Text
        L0_Ts_Liste.ToolTipText = e.ClickedItem.Tag

        Call L0_ProjektVerzeichnisAK(False, False, True, e.ClickedItem.Tag)

    End Sub
    Private Sub L1_KeyUp(sender As Object, e As KeyEventArgs) Handles L1.KeyUp
        Select Case e.KeyValue
            ' Moving through rows by keyboard re-marks the row the same way a mouse click does.
            Case Keys.Up, Keys.Down
                L1_Markieren()
        End Select
    End Sub

    ''' <summary>
    ''' Records whether the press landed in the marker column "L1_S". CellMouseUp then calls
    ''' L1_Markieren, so the flag is already set when that call runs.
    ''' </summary>
    Private Sub L1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles L1.CellMouseDown
        If L1.Columns(e.ColumnIndex).Name = "L1_S" Then
            ErsteSpalteGewählt = True
        Else
            ErsteSpalteGewählt = False
        End If

    End Sub
    Private Sub L1_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles L1.CellMouseUp
        Call L1_Markieren()
    End Sub

    ''' <summary>
    ''' Stores 0 for ascending and 1 for descending. Any other SortOrder leaves "L1_Sort" unchanged.
    ''' The column name is saved in every case, and then the database file.
    ''' </summary>
    Private Sub L1_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles L1.ColumnHeaderMouseClick
        InAnz("")

        Select Case L1.SortOrder.ToString

            Case "Ascending"
                Reg.Schreiben(Key, "L1_Sort", 0)

            Case "Descending"
                Reg.Schreiben(Key, "L1_Sort", 1)
        End Select

        Reg.Schreiben(Key, "L1_Sort_ColumnNamen", L1.Columns(e.ColumnIndex).Name)

        DB_DateiSichern()
        ' The marked rows moved with the sort.
        L1_Markieren()

    End Sub
    Private Sub L1_Ts_Öffnen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Öffnen.Click

        ' Passes an empty string rather than a file name.
        L1_ZeichnungÖffnen("")

    End Sub

End Class
End Namespace
