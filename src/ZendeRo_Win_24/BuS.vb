' Handles the window events of the BuS form and the shared events of its picture boxes PB1 to
' PB64, which show block previews and can be moved between slots by drag and drop. Each box's Tag
' holds a base path, and the .dwg, .info and .wmf files of a block are found by adding those
' suffixes to it. The selected box is kept in DiaSelectObj and the box being dragged in
' DiaMoveObj. The flag aktuall is set only once the form has been shown, and the move, resize and
' option handlers check it before doing anything. The menu handlers act on DiaSelectObj and
' refresh the box list afterwards.
#Region "Imports"

Imports System.IO

#End Region

Namespace ZendeRo_Win_24
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form


    ' in dieser Parts sind die Ereignisprozeduren die mehrere Control betreffen.
    ' Die Ereignisprozeduren die ein Control betreffen stehen in der Parts von dem Entsprechenden Control
#Region "Bilddateien-Verwaltung"

#Region "Fenster BuS"

    ''' <summary>
    ''' Prepares settings, captions, tooltips and the lists before the form appears. The order
    ''' matters: the Reg.Vorgabe calls come before the Reg.Lesen calls further down that read
    ''' InfoEin, TsErw and TsFix. The lists are filled only after the captions are set.
    ''' </summary>
    Public Sub BuS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The value stored under Pfad/Block becomes the starting path for both the SVL and Dia
        ' "hinzu" settings below.
        Dim PfadVorgabe As String = Reg.Lesen("Pfad", "Block")

        Reg.Vorgabe("O_EI", "InfoEin", True)
        Reg.Vorgabe(Key, "L", 100)
        Reg.Vorgabe(Key, "T", 100)
        Reg.Vorgabe(Key, "Wmin", 500)
        Reg.Vorgabe(Key, "Wmax", 900)
        Reg.Vorgabe(Key, "Hmin", 650)
        Reg.Vorgabe(Key, "Hmax", 650)
        Reg.Vorgabe(Key, "SC2", 230) 'Breite des Anzeigebereiches Rechteck 
        Reg.Vorgabe(Key, "Nr", "")
        Reg.Vorgabe(Key, "Maß", "")
        Reg.Vorgabe(Key, "Text", "")
        Reg.Vorgabe(Key, "SVNPfadEin", False)
        Reg.Vorgabe(Key, "SVLhinzuPfad", PfadVorgabe)
        Reg.Vorgabe(Key, "DiahinzuPfad", PfadVorgabe)
        Reg.Vorgabe(Key, "DiahinzuFile", "")
        Reg.Vorgabe(Key, "SVL_Sort", "Ascending")
        Reg.Vorgabe(Key, "SNL_Sort", "Ascending")
        Reg.Vorgabe(Key, "SNLopt", True)
        Reg.Vorgabe(Key, "VerzeichnisListeIndex", 0)
        Reg.Vorgabe(Key, "VerzeichnisListe", "")
        Reg.Vorgabe(Key, "TsErw", True)
        Reg.Vorgabe(Key, "TsFix", False)
        Reg.Vorgabe(Key, "SVLAuf", True)
        Reg.Vorgabe(Key, "EINAuf", True)

        Text = Sp.BuS(0) & Programm.Überschrift

        SVL_Bezeichnung.HeaderText = Sp.BuS(9)
        SVL_Pfad.HeaderText = Sp.BuS(10)
        SVL_SNgewählt.HeaderText = "gewählter Seitennamen"

        SNL_SP1.HeaderText = Sp.BuS(17)
        SNL_SP2.HeaderText = "Einfügen als"
        SNL_SP3.HeaderText = "Spalten"
        SNL_SP4.HeaderText = "Zeilen"
        SNL_SP6.HeaderText = "Hintergrund"

        E_IT.Text = Sp.BuS(39)
        E_URLT.Text = "Link"
        ET_ZeichnungNr.Text = Sp.BuS(40)
        ET_Bezeichnung1.Text = Sp.BuS(41)
        mnuTsFehler.Text = ""

        ' The form stays hidden while it is built; it is shown by the normal Show that follows
        ' Load.
        Visible = False

        ' The mTT option turns on the control box, the tooltip component, the menu tooltips and
        ' the video menu item together. When it is off, all of these are switched off.
        If CBool(Reg.Lesen("O_EI", "mTT")) Then
            ControlBox = True
            TT.Active = True

            mDIA_Einfügen.ToolTipText = Sp.BuS(1)
            mDIA_Erstellen.ToolTipText = Sp.BuS(2)
            mDIA_Öffnen.ToolTipText = Sp.BuS(3)
            mDIA_Löschen.ToolTipText = Sp.BuS(4)
            mDIA_Zoom.ToolTipText = Sp.BuS(5)
            mDIA_TooltipsEin.ToolTipText = Sp.BuS(6)
            mDIA_VerschiebenEin.ToolTipText = Sp.BuS(7)
            mDIA_Hilfe.ToolTipText = Sp.BuS(8)

            mSVL_BibLad.ToolTipText = Sp.OB(0) & ControlChars.CrLf & Sp.OB(17)
            mSVL_Hinzu.ToolTipText = Sp.BuS(11)
            mSVL_Löschen.ToolTipText = Sp.BuS(12)
            mSVL_Öffnen.ToolTipText = Sp.BuS(13)
            mSVL_Aktuell.ToolTipText = Sp.BuS(14)
            mSVL_Hilfe.ToolTipText = Sp.BuS(15)

            mSNL_NeueSeite.ToolTipText = Sp.BuS(29)
            mSNL_Umbenennen.ToolTipText = Sp.BuS(30)
            mSNL_Löschen.ToolTipText = Sp.BuS(31)
            mSNL_Hilfe.ToolTipText = Sp.BuS(34)

            TT.SetToolTip(ET_ZeichnungNrB, "Suche Zeichnungsnummer als TeilNR in der Kunden-Referenz-Liste." &
                          "Wenn Sie vorhanden ist werden die Daten übernommen und die alten Daten überschrieben.")
            TT.SetToolTip(E_I, "Nächte Zeile STRG-Enter")
            TT.SetToolTip(E_URLB, "Teste Link")

            mnuTeHilfe.ToolTipText = "Hilfe zur Eingabe"
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsOK0.ToolTipText = Sp.BuS(54)
            mnuTsSVL.ToolTipText = Sp.BuS(9)
            mnuTsSNL.ToolTipText = Sp.BuS(17)
            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)
            mnuStVideo.Visible = True
        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False
        End If

        mDIA_VerschiebenEin.Checked = BilderVerschieben
        mDIA.Cursor = Cursors.Hand

        ' Drag and drop onto a box only works where AllowDrop is set. PB_DragOver and PB_DragDrop
        ' then decide what is accepted.
        PB1.AllowDrop = True
        PB2.AllowDrop = True
        PB3.AllowDrop = True
        PB4.AllowDrop = True
        PB5.AllowDrop = True
        PB6.AllowDrop = True
        PB7.AllowDrop = True
        PB8.AllowDrop = True
        PB9.AllowDrop = True
        PB10.AllowDrop = True
        PB11.AllowDrop = True
        PB12.AllowDrop = True
        PB13.AllowDrop = True
        PB14.AllowDrop = True
        PB15.AllowDrop = True
        PB16.AllowDrop = True
        PB17.AllowDrop = True
        PB18.AllowDrop = True
        PB19.AllowDrop = True
        PB20.AllowDrop = True
        PB21.AllowDrop = True
        PB22.AllowDrop = True
        PB23.AllowDrop = True
        PB24.AllowDrop = True
        PB25.AllowDrop = True
        PB26.AllowDrop = True
        PB27.AllowDrop = True
        PB28.AllowDrop = True
        PB29.AllowDrop = True
        PB30.AllowDrop = True
        PB31.AllowDrop = True
        PB32.AllowDrop = True
        PB33.AllowDrop = True
        PB34.AllowDrop = True
        PB35.AllowDrop = True
        PB36.AllowDrop = True
        PB37.AllowDrop = True
        PB38.AllowDrop = True
        PB39.AllowDrop = True
        PB40.AllowDrop = True
        PB41.AllowDrop = True
        PB42.AllowDrop = True
        PB43.AllowDrop = True
        PB44.AllowDrop = True
        PB45.AllowDrop = True
        PB46.AllowDrop = True
        PB47.AllowDrop = True
        PB48.AllowDrop = True
        PB49.AllowDrop = True
        PB50.AllowDrop = True
        PB51.AllowDrop = True
        PB52.AllowDrop = True
        PB53.AllowDrop = True
        PB54.AllowDrop = True
        PB55.AllowDrop = True
        PB56.AllowDrop = True
        PB57.AllowDrop = True
        PB58.AllowDrop = True
        PB59.AllowDrop = True
        PB60.AllowDrop = True
        PB61.AllowDrop = True
        PB62.AllowDrop = True
        PB63.AllowDrop = True

        ' These checks are set while aktuall is not yet True, so the Click handlers below do not
        ' write the values back to the registry.
        mDIA_TooltipsEin.Checked = CBool(Reg.Lesen("O_EI", "InfoEin"))
        BilderVerschieben = CBool(Reg.Lesen("O_EI", "BilderVerschieben"))
        mDIA_VerschiebenEin.Checked = BilderVerschieben
        DiaCursorAK()
        mSVL.Cursor = Cursors.Hand
        mSNL.Cursor = Cursors.Hand

        ' The lists depend on each other: the box list is loaded only if both the SVL list and the
        ' SNL list loaded successfully. AnzeigeAK runs in every case.
        If SVL_ListeAK(True) Then
            If SNL_ListeAK() Then
                DIA_ListeAk(-1)
            End If
        End If
        AnzeigeAK()

        snlOptionenEA(False)
        SVL_Auf(False)
        Ein_Auf(False)

        mnuTsErw.Checked = CBool(Reg.Lesen(Key, "TsErw"))
        mnuTsFix.Checked = CBool(Reg.Lesen(Key, "TsFix"))
        mnuTS.Cursor = Cursors.Hand
        mEin.Cursor = Cursors.Hand

        Anpassen(Me, Key, 4)
        Anhalten(1)
    End Sub

    ''' <summary>
    ''' Runs after Load. It sets aktuall, which Move, Resize and the option menu handlers require,
    ''' so layout changes made during loading are neither saved nor moved.
    ''' </summary>
    Private Sub BuS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextInfoAK()
        aktuall = True
        EingabeWechsel()
        Ein_Auf(False)
    End Sub

    Private Sub Form_Closed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESC.Click
        ' When the TsFix menu item is checked, ESC does not close the form.
        If mnuTsFix.Checked Then Exit Sub
        Close()
    End Sub


    ''' <summary>
    ''' Only after the first display does moving the form call Schieben.
    ''' </summary>
    Private Sub BuS_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        If aktuall Then Schieben(Me)
    End Sub

    ''' <summary>
    ''' Every resize after the first display calls GrößeSichern under Key and collapses the input
    ''' area again through Ein_Auf(False).
    ''' </summary>
    Private Sub BuS_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If aktuall Then
            GrößeSichern(Me, Key)
            Ein_Auf(False)
        End If
    End Sub

    Private Sub BuS_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        HilfeDateiStart("b-s_manager.html")
    End Sub

#End Region

#Region "Bilder und Grafiken"

    ''' <summary>
    ''' A single click clears the error text, selects the clicked box and switches the input area to
    ''' it. It also sets DoppelKlickOK, which PB_DoubleClick needs.
    ''' </summary>
    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB1.Click, PB2.Click, PB3.Click, PB4.Click, PB5.Click, PB6.Click, PB7.Click, PB8.Click, PB9.Click, PB10.Click, PB11.Click, PB12.Click, PB13.Click, PB14.Click, PB15.Click, PB16.Click, PB17.Click, PB18.Click, PB19.Click, PB20.Click, PB21.Click, PB22.Click, PB23.Click, PB24.Click, PB25.Click, PB26.Click, PB27.Click, PB28.Click, PB29.Click, PB30.Click, PB31.Click, PB32.Click, PB33.Click, PB34.Click, PB35.Click, PB36.Click, PB37.Click, PB38.Click, PB39.Click, PB40.Click, PB41.Click, PB42.Click, PB43.Click, PB44.Click, PB45.Click, PB46.Click, PB47.Click, PB48.Click, PB49.Click, PB50.Click, PB51.Click, PB52.Click, PB53.Click, PB54.Click, PB55.Click, PB56.Click, PB57.Click, PB58.Click, PB59.Click, PB60.Click, PB61.Click, PB62.Click, PB63.Click, PB64.Click
        mnuTsFehler.Text = ""
        DoppelKlickOK = True ' wenn Click dann kann ein Doppel-Click kommen, sonst nicht
        DiaMarkieren(sender)
        EingabeWechsel()

    End Sub

    ''' <summary>
    ''' Acts only once per preceding click, because DoppelKlickOK is reset here and set again only
    ''' by PB_Click. An empty box gets a new block through DiaAnlegen. A box with an image has its
    ''' block inserted through DiaEinfügen.
    ''' </summary>
    Private Sub PB_DoubleClick(sender As Object, e As EventArgs) Handles PB1.DoubleClick, PB2.DoubleClick, PB3.DoubleClick, PB4.DoubleClick, PB5.DoubleClick, PB6.DoubleClick, PB7.DoubleClick, PB8.DoubleClick, PB9.DoubleClick, PB10.DoubleClick, PB11.DoubleClick, PB12.DoubleClick, PB13.DoubleClick, PB14.DoubleClick, PB15.DoubleClick, PB16.DoubleClick, PB17.DoubleClick, PB18.DoubleClick, PB19.DoubleClick, PB20.DoubleClick, PB21.DoubleClick, PB22.DoubleClick, PB23.DoubleClick, PB24.DoubleClick, PB25.DoubleClick, PB26.DoubleClick, PB27.DoubleClick, PB28.DoubleClick, PB29.DoubleClick, PB30.DoubleClick, PB31.DoubleClick, PB32.DoubleClick, PB33.DoubleClick, PB34.DoubleClick, PB35.DoubleClick, PB36.DoubleClick, PB37.DoubleClick, PB38.DoubleClick, PB39.DoubleClick, PB40.DoubleClick, PB41.DoubleClick, PB42.DoubleClick, PB43.DoubleClick, PB44.DoubleClick, PB45.DoubleClick, PB46.DoubleClick, PB47.DoubleClick, PB48.DoubleClick, PB49.DoubleClick, PB50.DoubleClick, PB51.DoubleClick, PB52.DoubleClick, PB53.DoubleClick, PB54.DoubleClick, PB55.DoubleClick, PB56.DoubleClick, PB57.DoubleClick, PB58.DoubleClick, PB59.DoubleClick, PB60.DoubleClick, PB61.DoubleClick, PB62.DoubleClick, PB63.DoubleClick, PB64.DoubleClick
        mnuTsFehler.Text = ""
        If DoppelKlickOK Then
            Dim PB As PictureBox = sender
            If PB.Image Is Nothing Then
                DiaAnlegen(PB)
            Else
                DiaEinfügen(PB, False)
            End If
            DoppelKlickOK = False
        End If

    End Sub

    ''' <summary>
    ''' DiaSelectObj must already refer to a box here, since its Image and Name are read without a
    ''' check. If the mouse is released over a different box, that box becomes the selection.
    ''' </summary>
    Private Sub PB_MouseUp(sender As Object, e As MouseEventArgs) Handles PB1.MouseUp, PB2.MouseUp, PB3.MouseUp, PB4.MouseUp, PB5.MouseUp, PB6.MouseUp, PB7.MouseUp, PB8.MouseUp, PB9.MouseUp, PB10.MouseUp, PB11.MouseUp, PB12.MouseUp, PB13.MouseUp, PB14.MouseUp, PB15.MouseUp, PB16.MouseUp, PB17.MouseUp, PB18.MouseUp, PB19.MouseUp, PB20.MouseUp, PB21.MouseUp, PB22.MouseUp, PB23.MouseUp, PB24.MouseUp, PB25.MouseUp, PB26.MouseUp, PB27.MouseUp, PB28.MouseUp, PB29.MouseUp, PB30.MouseUp, PB31.MouseUp, PB32.MouseUp, PB33.MouseUp, PB34.MouseUp, PB35.MouseUp, PB36.MouseUp, PB37.MouseUp, PB38.MouseUp, PB39.MouseUp, PB40.MouseUp, PB41.MouseUp, PB42.MouseUp, PB43.MouseUp, PB44.MouseUp, PB45.MouseUp, PB46.MouseUp, PB47.MouseUp, PB48.MouseUp, PB49.MouseUp, PB50.MouseUp, PB51.MouseUp, PB52.MouseUp, PB53.MouseUp, PB54.MouseUp, PB55.MouseUp, PB56.MouseUp, PB57.MouseUp, PB58.MouseUp, PB59.MouseUp, PB60.MouseUp, PB61.MouseUp, PB62.MouseUp, PB63.MouseUp, PB64.MouseUp
        If Not DiaSelectObj.Image Is Nothing Then
            sender.DoDragDrop(DiaSelectObj.Image, DragDropEffects.None)
        End If
        If DiaSelectObj.Name <> sender.Name Then DiaMarkieren(sender)

    End Sub

    ''' <summary>
    ''' With the left button down and moving enabled, an image box starts a move drag and is
    ''' remembered in DiaMoveObj for PB_DragDrop. With no button down, the info text of the block is
    ''' shown next to the cursor.
    ''' </summary>
    Private Sub PB_MouseMove(sender As Object, e As MouseEventArgs) Handles PB1.MouseMove, PB2.MouseMove, PB3.MouseMove, PB4.MouseMove, PB5.MouseMove, PB6.MouseMove, PB7.MouseMove, PB8.MouseMove, PB9.MouseMove, PB10.MouseMove, PB11.MouseMove, PB12.MouseMove, PB13.MouseMove, PB14.MouseMove, PB15.MouseMove, PB16.MouseMove, PB17.MouseMove, PB18.MouseMove, PB19.MouseMove, PB20.MouseMove, PB21.MouseMove, PB22.MouseMove, PB23.MouseMove, PB24.MouseMove, PB25.MouseMove, PB26.MouseMove, PB27.MouseMove, PB28.MouseMove, PB29.MouseMove, PB30.MouseMove, PB31.MouseMove, PB32.MouseMove, PB33.MouseMove, PB34.MouseMove, PB35.MouseMove, PB36.MouseMove, PB37.MouseMove, PB38.MouseMove, PB39.MouseMove, PB40.MouseMove, PB41.MouseMove, PB42.MouseMove, PB43.MouseMove, PB44.MouseMove, PB45.MouseMove, PB46.MouseMove, PB47.MouseMove, PB48.MouseMove, PB49.MouseMove, PB50.MouseMove, PB51.MouseMove, PB52.MouseMove, PB53.MouseMove, PB54.MouseMove, PB55.MouseMove, PB56.MouseMove, PB57.MouseMove, PB58.MouseMove, PB59.MouseMove, PB60.MouseMove, PB61.MouseMove, PB62.MouseMove, PB63.MouseMove, PB64.MouseMove

        With SLD_InfoText
            Select Case e.Button
                Case MouseButtons.Left
                    If BilderVerschieben Then
                        SLD_InfoText.Visible = False
                        If sender.Image Is Nothing Then Exit Sub
                        ' DiaMoveObj has to be set before DoDragDrop, because DoDragDrop does not
                        ' return until the drop has been handled and PB_DragDrop reads the source
                        ' from this field.
                        DiaMoveObj = sender
                        sender.DoDragDrop(sender.Image, DragDropEffects.Move)
                    End If

                Case MouseButtons.None
                    ' M_XY joins X and Y as text, for example X=12 and Y=5 give "125". Repeated
                    ' events at an unchanged position therefore return early and do not read the
                    ' info file again.
                    If M_XY = e.X & e.Y Then Exit Sub
                    M_XY = e.X & e.Y

                    If sender.Image Is Nothing Then
                        .Visible = False
                        Exit Sub
                    End If
                    InVordergrund(Me, ContainsFocus)
                    ' The info file sits next to the block files: the Tag path plus ".info".
                    Dim InfoDatei As String = sender.Tag.ToString & ".info"

                    ' InfoEin is read on every move, so the TooltipsEin menu switch takes effect
                    ' immediately.
                    If CBool(Reg.Lesen("O_EI", "InfoEin")) Then
                        If File.Exists(InfoDatei) Then
                            ' The label is placed 12 pixels right of and below the cursor. For a
                            ' box at (100, 40) with the cursor at (10, 5) inside it, the label
                            ' goes to Left 122, Top 57.
                            .Left = sender.Location.X + e.X + 12
                            .Top = sender.Location.Y + e.Y + 12
                            ' Only the part before the first "|" of the file is shown. If that
                            ' part is empty, the label stays hidden.
                            Dim total() As String = File.ReadAllText(InfoDatei).Split("|")
                            .Text = total(0)
                            If .Text <> "" Then
                                SLD_InfoText.Visible = True
                            Else
                                .Visible = False
                            End If
                        Else
                            .Visible = False
                        End If
                    Else
                        .Visible = False
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Moves a block from DiaMoveObj into an empty target box. The image and background colors are
    ''' swapped first, then the block's files are renamed, and finally the target is selected. A
    ''' drop onto a box that already has an image does nothing.
    ''' </summary>
    Private Sub PB_DragDrop(sender As Object, e As DragEventArgs) Handles PB1.DragDrop, PB2.DragDrop, PB3.DragDrop, PB4.DragDrop, PB5.DragDrop, PB6.DragDrop, PB7.DragDrop, PB8.DragDrop, PB9.DragDrop, PB10.DragDrop, PB11.DragDrop, PB12.DragDrop, PB13.DragDrop, PB14.DragDrop, PB15.DragDrop, PB16.DragDrop, PB17.DragDrop, PB18.DragDrop, PB19.DragDrop, PB20.DragDrop, PB21.DragDrop, PB22.DragDrop, PB23.DragDrop, PB24.DragDrop, PB25.DragDrop, PB26.DragDrop, PB27.DragDrop, PB28.DragDrop, PB29.DragDrop, PB30.DragDrop, PB31.DragDrop, PB32.DragDrop, PB33.DragDrop, PB34.DragDrop, PB35.DragDrop, PB36.DragDrop, PB37.DragDrop, PB38.DragDrop, PB39.DragDrop, PB40.DragDrop, PB41.DragDrop, PB42.DragDrop, PB43.DragDrop, PB44.DragDrop, PB45.DragDrop, PB46.DragDrop, PB47.DragDrop, PB48.DragDrop, PB49.DragDrop, PB50.DragDrop, PB51.DragDrop, PB52.DragDrop, PB53.DragDrop, PB54.DragDrop, PB55.DragDrop, PB56.DragDrop, PB57.DragDrop, PB58.DragDrop, PB59.DragDrop, PB60.DragDrop, PB61.DragDrop, PB62.DragDrop, PB63.DragDrop, PB64.DragDrop
        Dim DiaDateiNameZiel As String
        Dim DiaDateiName As String
        Dim DiaDateiSuffix() As String = {".dwg", ".info", ".wmf"}
        Dim Index As Int16

        If sender.Image Is Nothing Then
            sender.Image = DiaMoveObj.Image
            ' The colors come from the selected SNL row. Its SNL_SP7 cell indexes CoHgB, the color
            ' for a filled box, and CoHgF, the color for an empty box. Index is reused as the loop
            ' counter afterwards.
            Index = SNL.SelectedRows(0).Cells("SNL_SP7").Value
            sender.backcolor = System.Drawing.Color.FromArgb(CoHgB(Index))
            DiaMoveObj.Image = Nothing
            DiaMoveObj.BackColor = System.Drawing.Color.FromArgb(CoHgF(Index))

            ' Each of the three files is handled in the same way: any existing target file is
            ' deleted, then the source file is renamed.
            For Index = 0 To DiaDateiSuffix.Length - 1
                DiaDateiName = DiaMoveObj.Tag.ToString & DiaDateiSuffix(Index)
                DiaDateiNameZiel = sender.Tag.ToString & DiaDateiSuffix(Index)

                If File.Exists(DiaDateiNameZiel) Then File.Delete(DiaDateiNameZiel)
                ' RenameFile takes only a new name and not a path, so the part after the last "\"
                ' is cut from the target Tag. For a Tag of "X\Y\7", InStrRev returns 4 and
                ' Substring(4) gives "7", so the .dwg file becomes "7.dwg" in the folder of the
                ' source file.
                DiaDateiNameZiel = sender.Tag.ToString.Substring(InStrRev(sender.Tag.ToString, "\")) & DiaDateiSuffix(Index)
                If File.Exists(DiaDateiName) Then My.Computer.FileSystem.RenameFile(DiaDateiName, DiaDateiNameZiel)
            Next
            DiaMarkieren(sender)
        End If

    End Sub

    ''' <summary>
    ''' Only empty boxes accept a drop. Over a box that already holds an image the effect is None,
    ''' so PB_DragDrop is not raised there.
    ''' </summary>
    Private Sub PB_DragOver(sender As Object, e As DragEventArgs) Handles PB1.DragOver, PB2.DragOver, PB3.DragOver, PB4.DragOver, PB5.DragOver, PB6.DragOver, PB7.DragOver, PB8.DragOver, PB9.DragOver, PB10.DragOver, PB11.DragOver, PB12.DragOver, PB13.DragOver, PB14.DragOver, PB15.DragOver, PB16.DragOver, PB17.DragOver, PB18.DragOver, PB19.DragOver, PB20.DragOver, PB21.DragOver, PB22.DragOver, PB23.DragOver, PB24.DragOver, PB25.DragOver, PB26.DragOver, PB27.DragOver, PB28.DragOver, PB29.DragOver, PB30.DragOver, PB31.DragOver, PB32.DragOver, PB33.DragOver, PB34.DragOver, PB35.DragOver, PB36.DragOver, PB37.DragOver, PB38.DragOver, PB39.DragOver, PB40.DragOver, PB41.DragOver, PB42.DragOver, PB43.DragOver, PB44.DragOver, PB45.DragOver, PB46.DragOver, PB47.DragOver, PB48.DragOver, PB49.DragOver, PB50.DragOver, PB51.DragOver, PB52.DragOver, PB53.DragOver, PB54.DragOver, PB55.DragOver, PB56.DragOver, PB57.DragOver, PB58.DragOver, PB59.DragOver, PB60.DragOver, PB61.DragOver, PB62.DragOver, PB63.DragOver, PB64.DragOver
        If Not sender.Image Is Nothing Then
            e.Effect = DragDropEffects.None
        Else
            e.Effect = DragDropEffects.Move
        End If
    End Sub

#End Region

#Region "Bilder und Grafiken im Menü"

    ''' <summary>
    ''' Inserts the block of the selected box. The second argument is False, as in PB_DoubleClick.
    ''' </summary>
    Private Sub mDIA_Einfügen_Click(sender As Object, e As EventArgs) Handles mDIA_Einfügen.Click
        DiaEinfügen(DiaSelectObj, False)
    End Sub

    ''' <summary>
    ''' After a new block is created, the box list is reloaded so the new preview appears.
    ''' </summary>
    Private Sub mDIA_Erstellen_Click(sender As Object, e As EventArgs) Handles mDIA_Erstellen.Click
        DiaAnlegen(DiaSelectObj)
        DIA_ListeAk(-1)
    End Sub

    Private Sub mDIA_Öffnen_Click(sender As Object, e As EventArgs) Handles mDIA_Öffnen.Click

        ' The drawing is opened only if CAD.Start reports success. If the .dwg file is missing,
        ' the full path is shown in the error message.
        If CAD.Start(False, False, Nothing) Then
            Dim Datei As String = DiaSelectObj.Tag.ToString & ".dwg"
            If File.Exists(Datei) Then
                CAD.DocOpen(Datei)
                CAD.ZoomGrenzen(False)
            Else
                MsgBox(Sp.Fe(8) & ControlChars.CrLf & Datei, MsgBoxStyle.Critical, Sp.BuS(0))
            End If
        End If

    End Sub

    Private Sub mDIA_Löschen_Click(sender As Object, e As EventArgs) Handles mDIA_Löschen.Click
        Try
            Dim Index As Int16
            ' Every answer other than No goes ahead with deleting.
            If MsgBox(Sp.BuS(75), MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.MsgBoxSetForeground Or MsgBoxStyle.SystemModal, Sp.BuS(0)) <> vbNo Then
                Dim DiaDateiName As String = DiaSelectObj.Tag.ToString
                Dim DiaDateiSuffix() As String = {".dwg", ".info", ".wmf"}

                For Index = 0 To DiaDateiSuffix.Length - 1
                    ' Existing files are sent to the recycle bin. Because of
                    ' UICancelOption.ThrowException, cancelling the system dialog raises an
                    ' exception, which is reported through FehlerMeldung below.
                    If File.Exists(DiaDateiName & DiaDateiSuffix(Index)) Then My.Computer.FileSystem.DeleteFile(DiaDateiName & DiaDateiSuffix(Index), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin, FileIO.UICancelOption.ThrowException)
                Next
                DIA_ListeAk(-1)
            End If
            ' The display is refreshed even when the deletion was declined.
            AnzeigeAK()
        Catch ex As Exception
            FehlerMeldung(Sp.BuS(0) & " " & Sp.BuS(76))
        End Try
    End Sub

    Private Sub mDIA_Zoom_Click(sender As Object, e As EventArgs) Handles mDIA_Zoom.Click
        ZoomWmf.Show()
        ' A copy of the .wmf, so the file stays free for moving and deleting the block.
        ZoomWmf.Bild.Image = Image.FromStream(New MemoryStream(File.ReadAllBytes(DiaSelectObj.Tag & ".wmf")))
        ' The zoom view takes the box's background color, so the preview looks as it does in the
        ' list.
        ZoomWmf.Bild.BackColor = DiaSelectObj.BackColor
    End Sub

    Private Sub mDIA_TooltipsEin_Click(sender As Object, e As EventArgs) Handles mDIA_TooltipsEin.Click
        ' Writes InfoEin only after the form has been shown. PB_MouseMove reads this value on each
        ' mouse move.
        If aktuall Then Reg.Schreiben("O_EI", "InfoEin", mDIA_TooltipsEin.Checked)
    End Sub

    ''' <summary>
    ''' BilderVerschieben decides in PB_MouseMove whether a left-button drag moves the image.
    ''' DiaCursorAK updates the box cursors to the new state.
    ''' </summary>
    Private Sub mDIA_VerschiebenEin_Click(sender As Object, e As EventArgs) Handles mDIA_VerschiebenEin.Click
        If aktuall Then
            BilderVerschieben = mDIA_VerschiebenEin.Checked
            Reg.Schreiben("O_EI", "BilderVerschieben", BilderVerschieben)
            DiaCursorAK()
        End If
    End Sub

    Private Sub mDIA_Hilfe_Click(sender As Object, e As EventArgs) Handles mDIA_Hilfe.Click
        HilfeDateiStart("b-s_bildliste.html")
    End Sub

#End Region

#End Region

End Class
End Namespace
