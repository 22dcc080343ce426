' Sets the form's layout from the state of its two grids and from settings read and written
' through Reg under Key. AnzeigeAK picks the panels and toolbar buttons to show from the SVL and
' SNL row counts. The open or closed state of the list and input panels, and the SNL option
' columns, are saved, so the toggles persist and can be reapplied. EingabeWechsel links the
' drawing fields to the drawing number. Mouse movement over the form brings it forward.
Namespace ZendeRo_Win_24
Partial Class BuS
    Inherits System.Windows.Forms.Form

    Public WithEvents TT As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' SVL and SNL row counts decide the layout in AnzeigeAK; StartOnlineBibliothek reloads both.
    ''' </summary>
    Public WithEvents SVL As System.Windows.Forms.DataGridView
    Public WithEvents mSVL As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mEin As System.Windows.Forms.ToolStrip
    Public WithEvents SNL As System.Windows.Forms.DataGridView
    Public WithEvents mnuTsOK1 As System.Windows.Forms.ToolStripButton

    'ZEICHNUNGSMASSE
    '---------------
    Private Sub EingabeWechsel()
        'WECHSELWIRKUNG E_ZEICHNUNGNR
        If aktuall Then
            ' aktuall is cleared while the fields change so that a nested call made meanwhile
            ' returns at once; it is set back at the end.
            aktuall = False
            Dim b As Boolean
            ' An empty drawing number disables the dependent fields and resets them, the Tag, the
            ' customer reference data and the tooltip.
            If E_ZeichnungNr.Text = "" Then b = False Else b = True
            E_Bezeichnung1.Enabled = b
            E_Bezeichnung2.Enabled = b
            E_TeileMaß.Enabled = b
            E_Breite.Enabled = b
            E_Höhe.Enabled = b
            E_Länge.Enabled = b
            If Not b Then
                E_ZeichnungNr.Text = ""
                E_ZeichnungNr.Tag = ""
                E_Bezeichnung1.Text = ""
                E_Bezeichnung2.Text = ""
                E_TeileMaß.Text = ""
                E_Breite.Value = 0
                E_Höhe.Value = 0
                E_Länge.Value = 0
                E_KundenRefDaten = ""
                TT.SetToolTip(E_ZeichnungNr, "")
            End If
            aktuall = True
        End If
    End Sub
    'SVL
    '---
    Private Sub StartOnlineBibliothek()
        Reg.Schreiben("OB", "Programm", "BS")
        OnlineBibliothek.ShowDialog()
        ' After the modal dialog closes, the list is reloaded and its entries saved. SNL reloads
        ' only if the SVL reload returns True, and DIA only if the SNL reload does.
        SVL_ListeAK(False)
        SVL_EinträgeSichern()
        If SVL_ListeAK(True) Then If SNL_ListeAK() Then DIA_ListeAk(-1)
        AnzeigeAK()
    End Sub
    Sub AnzeigeAK()
        Dim sichtbar As Boolean()
        ' Select Case 0 runs the first Case whose value equals 0. An empty SVL takes the first
        ' branch. An SVL with rows and an empty SNL takes the second, and an SNL with rows takes
        ' the third. Row counts are never negative, so one branch always runs.
        Select Case 0
            Case SVL.Rows.Count
                Reg.Schreiben(Key, "TsErw", "True")
                PanelSvl.Dock = DockStyle.Fill
                sichtbar = New Boolean() {True, False, False, False, False, False, True}
            Case SNL.Rows.Count
                Reg.Schreiben(Key, "TsErw", "True")
                PanelSvl.Dock = DockStyle.Top
                SC1.Panel1Collapsed = True
                sichtbar = New Boolean() {True, True, True, False, False, False, True}
            Case Is < SNL.Rows.Count
                PanelSvl.Dock = DockStyle.Top
                sichtbar = New Boolean() {True, True, True, True, True, True, False}
        End Select
        ' Index 0 is the list panel and 1 the SVL buttons. Index 2 is PanelSvn, 3 the SNL rename
        ' and delete buttons, 4 the input panel, 5 the OK and toolbar buttons, and 6 whether
        ' Panel1 collapses.
        PanelSvl.Visible = sichtbar(0)
        mSVL_Löschen.Visible = sichtbar(1)
        mSVL_Aktuell.Visible = sichtbar(1)
        mSVL_Öffnen.Visible = sichtbar(1)
        mSVL_Auf.Visible = sichtbar(1)
        PanelSvn.Visible = sichtbar(2)
        mSNL_Umbenennen.Visible = sichtbar(3)
        mSNL_Löschen.Visible = sichtbar(3)
        PanelEin.Visible = sichtbar(4)
        mnuTsOK0.Visible = sichtbar(5)
        mnuTsOK1.Visible = sichtbar(5)
        mnuTsSVL.Visible = sichtbar(5)
        mnuTsSNL.Visible = sichtbar(5)
        mnuTsErw.Visible = sichtbar(5)
        SC1.Panel1Collapsed = sichtbar(6)
    End Sub
    Private Sub mSVL_Auf_Click(sender As Object, e As EventArgs) Handles mSVL_Auf.Click
        SVL_Auf(True)
    End Sub
    Private Sub mnuTe_Auf_Click(sender As Object, e As EventArgs) Handles mnuTe_Auf.Click
        Ein_Auf(True)
    End Sub
    Private Sub SVL_Auf(wechsel As Boolean)
        Dim Auf As Boolean = CBool(Reg.Lesen(Key, "SVLAuf"))
        ' With wechsel the saved state is inverted; without it the saved state is just reapplied.
        If wechsel Then If Auf Then Auf = False Else Auf = True
        If Auf Then
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mSVL_Auf.ToolTipText = "Liste schließen"
            ' An open list takes a third of the height left beside the input panel. With SC1 at
            ' 600 and PanelEin at 260 this is 113.33, stored as 113.
            PanelSvl.Height = (SC1.Height - PanelEin.Height) / 3
            mSVL_Auf.Image = My.Resources.mnuTsKlein
        Else
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mSVL_Auf.ToolTipText = "Liste öffnen"
            PanelSvl.Height = mSVL.Height
            mSVL_Auf.Image = My.Resources.mnuTsGroß
        End If
        Reg.Schreiben(Key, "SVLAuf", Auf)
    End Sub
    Private Sub Ein_Auf(wechsel As Boolean)
        Dim Auf As Boolean = CBool(Reg.Lesen(Key, "EINAuf"))
        If wechsel Then If Auf Then Auf = False Else Auf = True
        If Auf Then
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mnuTe_Auf.ToolTipText = "Eingabe schließen"
            ' The open input panel has a fixed height of 260; closed, it shrinks to its toolbar.
            PanelEin.Height = 260
            mnuTe_Auf.Image = My.Resources.mnuTsKlein
        Else
            If CBool(Reg.Lesen("O_EI", "mTT")) Then mnuTe_Auf.ToolTipText = "Eingabe öffnen"
            PanelEin.Height = mEin.Height
            mnuTe_Auf.Image = My.Resources.mnuTsGroß
        End If
        'svl
        If CBool(Reg.Lesen(Key, "SVLAuf")) Then
            PanelSvl.Height = (SC1.Height - PanelEin.Height) / 3
        End If
        Reg.Schreiben(Key, "EINAuf", Auf)
    End Sub

    'SNL
    '---
    Public Sub snlOptionenEA(wechsel As Boolean)

        Dim Auf As Boolean = CBool(Reg.Lesen(Key, "SNLopt"))

        If wechsel Then
            If Auf Then Auf = False Else Auf = True
        End If

        ' The icon and grid colour change only on a toggle; the column visibility and saved value
        ' are applied every time.
        If wechsel Then
            If Auf Then
                If CBool(Reg.Lesen("O_EI", "mTT")) Then mSNL_Auf.ToolTipText = "Listenoptionen schließen"
                mSNL_Auf.Image = My.Resources.mnuTsErw0
                SNL.GridColor = Color.FromName("ControlLight")
            Else
                If CBool(Reg.Lesen("O_EI", "mTT")) Then mSNL_Auf.ToolTipText = "Listenoptionen öffnen"
                mSNL_Auf.Image = My.Resources.mnuTsErw1
                SNL.GridColor = Color.FromName("White")
            End If
        End If
        SNL_SP2.Visible = Auf
        SNL_SP3.Visible = Auf
        SNL_SP4.Visible = Auf
        SNL_SP6.Visible = Auf

        ' This must be saved before BreiteErweitert, which reads SNLopt back.
        Reg.Schreiben(Key, "SNLopt", Auf)
        BreiteErweitert()
    End Sub
    Private Sub BreiteErweitert()
        SNL.Refresh()
        Dim b As Short
        ' With options shown, the width sums the five visible columns plus 40; otherwise it is SP1
        ' plus 16. Either way it is raised to at least 250, so an SP1 of 120 gives 136 and then
        ' 250.
        If CBool(Reg.Lesen(Key, "SNLopt")) Then
            b = SNL_SP1.Width + SNL_SP2.Width + SNL_SP3.Width + SNL_SP4.Width + SNL_SP6.Width + 40
        Else
            b = SNL_SP1.Width + 16
        End If
        If b < 250 Then b = 250
        ' The splitter sits b pixels short of the saved Wmax, and that position is saved as Wmin.
        SC1.SplitterDistance = Reg.Lesen(Key, "Wmax") - b
        Reg.Schreiben(Key, "Wmin", SC1.SplitterDistance)
    End Sub
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles Me.MouseMove, mnuTS.MouseMove, mnuTsFix.MouseMove, mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mDIA_Einfügen.MouseMove, mDIA_Öffnen.MouseMove, mDIA_Erstellen.MouseMove, mDIA_Löschen.MouseMove, mDIA_Zoom.MouseMove, mDIA_Hilfe.MouseMove, mDIA_VerschiebenEin.MouseMove, mDIA_TooltipsEin.MouseMove, mSVL_BibLad.MouseMove, mSVL_Hinzu.MouseMove, mSVL_Löschen.MouseMove, mSVL_Aktuell.MouseMove, mSVL_Hilfe.MouseMove, mSVL_Öffnen.MouseMove, mnuTsOK1.MouseMove, mnuStVideo.MouseMove, SVL.MouseMove, mDIA.MouseMove, mSVL.MouseMove
        ' Any pending SNL cell edit is committed before the form comes forward; mSNL is left out
        ' of this list.
        SNL.EndEdit()
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub
    ' Umbenennen sits on mSNL: the page-name edit it begins stays open.
    Private Sub mSNL_MouseMove(sender As Object, e As EventArgs) Handles mSNL.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub


End Class
End Namespace
