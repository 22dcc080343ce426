Namespace ZendeRo_Win_24
Partial Friend Class Einstellungen

    ' Textstil des Programms, dem die gewählte Schriftdatei gegeben wird.
    Private Const TextStil As String = "ZendeRo"

    ''' <summary>
    ''' Load first writes a default for every missing setting, then sets the captions from Sp.EI,
    ''' then sets the controls from the stored values. aktuall is still False here, so the change
    ''' handlers raised by setting Checked, Value or SelectedItem do not write anything back.
    ''' VaRegZurück calls this again after a full reset.
    ''' </summary>
    Private Sub Einstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        ' Min and max get the same width and height, which pins the window to its size at load.
        Reg.Schreiben(Key, "Wmin", Width)
        Reg.Schreiben(Key, "Wmax", Width)
        Reg.Schreiben(Key, "Hmin", Height)
        Reg.Schreiben(Key, "Hmax", Height)

        Reg.Vorgabe(Key, "Tab", 0)
        Reg.Vorgabe(Key, "Sprache", "D")
        Reg.Vorgabe(Key, "MenüWerkzeug", False)
        Reg.Vorgabe(Key, "Fontfile", "isocp.shx")
        Reg.Vorgabe(Key, "TS_H", "3,5")
        ' One key per layer type, "LSN_" plus the type, whose default value is the type itself.
        For Each Art As String In Layer.Arten
            Reg.Vorgabe(Key, "LSN_" & Art, Art)
        Next
        Reg.Vorgabe(Key, "VaMlÜs", 3)
        Reg.Vorgabe(Key, "VaAbVollBem", 10)
        Reg.Vorgabe(Key, "VaAbBemBem", 7)
        Reg.Vorgabe(Key, "FensterVorgabe", 0)
        Reg.Vorgabe(Key, "FensterP", 0)
        Reg.Vorgabe(Key, "FensterMagnet", False)
        Reg.Vorgabe(Key, "FensterIO", False)

        ' The window stays hidden while its controls are filled.
        Visible = False

        Hinweis.Text = Sp.A(38)
        Text = Sp.EI(0) & Definitionen.Programm.Überschrift
        tabInfo.Text = Sp.EI(1)
        tabSprache.Text = Sp.EI(2)
        tabCAD.Text = Sp.EI(3)
        tabVariabeln.Text = Sp.EI(4)
        tabFenster.Text = Sp.EI(5)
        tabUpdate.Text = Sp.EI(6)
        InfoBeschreibung.Text = ""
        VaDwgInfo.Text = Sp.EI(7)
        Sprache_TT.Text = Sp.EI(8)
        Sprache_D.Text = Sp.EI(9)
        Sprache_E.Text = Sp.EI(10)
        CAD_EinstellungenMenüEinlesen.Text = Sp.EI(11)
        CAD_EinstellungenMenüWerkzeug.Text = Sp.EI(12)
        CAD_TS.Text = Sp.EI(13)
        CAD_TS_Font.Text = Sp.EI(14)
        CAD_TS_SH.Text = Sp.EI(15)
        CAD_LS.Text = Sp.EI(16)
        CAD_LSN_SY_T.Text = Sp.EI(17)
        CAD_LSN_NZ_T.Text = Sp.EI(18)
        CAD_LSN_ZE_T.Text = Sp.EI(19)
        CAD_LSN_ME_T.Text = Sp.EI(20)
        CAD_LSN_RS_T.Text = Sp.EI(21)
        CAD_LSN_PN_T.Text = Sp.EI(22)
        CAD_LSN_3E_T.Text = Sp.EI(23)
        CAD_StandardEinstellungenSetzen.Text = Sp.EI(24)
        CAD_Error_setzen.Text = Sp.EI(25)
        VaMlÜsT.Text = Sp.EI(26)
        VaAbVollBemT.Text = Sp.EI(27)
        VaAbBemBemT.Text = Sp.EI(28)
        VaRegZurück.Text = Sp.EI(29)
        FensterVorgabe_0.Text = Sp.EI(30)
        FensterVorgabe_1.Text = Sp.EI(31)
        FensterVorgabe_2.Text = Sp.EI(32)
        FensterIO.Text = Sp.EI(33)
        FensterMagnet.Text = Sp.EI(34)
        UpdatePrüfenEinmal.Text = Sp.EI(35)
        UpdateIVT.Text = Sp.EI(36)
        UpdateVVT.Text = Sp.EI(37)
        UpdateBeschreibung.Text = ""

        ' Ohne Infotexte keine Tooltips und keine Titelleisten-Knöpfe.
        If Reg.Lesen(Key, "mTT") Then

            ControlBox = True
            TT.Active = True

            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

        Else
            ControlBox = False
            TT.Active = False

        End If

        ' Gespeicherte Werte aller Seiten
        Sprache_TT.Checked = Reg.Lesen(Key, "mTT")
        ' Any stored language other than "D" or "E" leaves both buttons unchecked.
        Sprache_D.Checked = Reg.Lesen(Key, "Sprache") = "D"
        Sprache_E.Checked = Reg.Lesen(Key, "Sprache") = "E"

        CAD_EinstellungenMenüWerkzeug.Checked = Reg.Lesen(Key, "MenüWerkzeug")

        ' Schriftdateien aus dem Schriftenordner; die gespeicherte steht immer in der Liste.
        CAD_FontfileListe.Items.Clear()
        ' GetFolderPath can return an empty string, which the check covers. Only .ttf files
        ' directly in that folder are listed.
        Dim Ordner As String = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)
        If Ordner <> "" AndAlso IO.Directory.Exists(Ordner) Then
            For Each Datei As String In IO.Directory.GetFiles(Ordner, "*.ttf")
                CAD_FontfileListe.Items.Add(IO.Path.GetFileName(Datei))
            Next
        End If
        ' The stored file is inserted first so that SelectedItem finds it. The default isocp.shx,
        ' for example, never appears among the .ttf names.
        If Not CAD_FontfileListe.Items.Contains(Reg.Lesen(Key, "Fontfile")) Then CAD_FontfileListe.Items.Insert(0, Reg.Lesen(Key, "Fontfile"))
        CAD_FontfileListe.SelectedItem = Reg.Lesen(Key, "Fontfile")
        CAD_TS_H.Value = Reg.Lesen(Key, "TS_H")

        For Each CB As ComboBox In {CAD_LSN_SY_L, CAD_LSN_NZ_L, CAD_LSN_ZE_L, CAD_LSN_ME_L, CAD_LSN_RS_L, CAD_LSN_PN_L, CAD_LSN_3E_L}
            CB.Items.Clear()
            CB.Items.AddRange(Layer.Arten)
            ' Mid is 1-based, so "CAD_LSN_SY_L" gives characters 9 to 10, "SY", and the key
            ' "LSN_SY". A stored value missing from Layer.Arten leaves nothing selected.
            CB.SelectedItem = Reg.Lesen(Key, "LSN_" & Mid(CB.Name, 9, 2))
        Next

        VaMlÜs.Value = Reg.Lesen(Key, "VaMlÜs")
        VaAbVollBem.Value = Reg.Lesen(Key, "VaAbVollBem")
        VaAbBemBem.Value = Reg.Lesen(Key, "VaAbBemBem")

        ' FensterP_0 hat keinen Tag, darum nach dem Namen.
        CType(tabFen.Controls("FensterVorgabe_" & Reg.Lesen(Key, "FensterVorgabe")), RadioButton).Checked = True
        CType(Panel6.Controls("FensterP_" & Reg.Lesen(Key, "FensterP")), RadioButton).Checked = True
        FensterMagnet.Checked = Reg.Lesen(Key, "FensterMagnet")
        FensterIO.Checked = Reg.Lesen(Key, "FensterIO")

        mnuTS.Cursor = Cursors.Hand

        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fenster.Anpassen(Me, Key, 1)

    End Sub

    ''' <summary>
    ''' Selecting the stored tab raises SelectedIndexChanged. aktuall is still False at that point,
    ''' so the tab is not written back.
    ''' </summary>
    Private Sub Einstellungen_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown

        TAB.SelectedIndex = Reg.Lesen(Key, "Tab")
        Hinweis.Text = ""

        ' Erst jetzt schreiben die Handler in die Einstellungen.
        aktuall = True

    End Sub

    Private Sub Einstellungen_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        Fenster.WennMöglichSchließen(Me)

    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' Solange das Fenster fixiert ist, schließt ESC es nicht.
        If Not mnuTsFix.Checked Then
            Close()
        End If
    End Sub

    ''' <summary>
    ''' Move is passed on only after Shown, so the positioning done during Load is not reported to
    ''' Fenster.Schieben.
    ''' </summary>
    Private Sub Einstellungen_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move

        If aktuall Then
            Fenster.Schieben(Me)
        End If

    End Sub

    ''' <summary>
    ''' Setting Cancel stops the standard context-help mode. The help page opens instead.
    ''' </summary>
    Private Sub Einstellungen_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        e.Cancel = True
        Fu.HilfeDateiStart("einstellungen.html")
    End Sub

    Private Sub TAB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TAB.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "Tab", TAB.SelectedIndex)
        Hinweis.Text = ""
    End Sub

    Private Sub CAD_EinstellungenMenüEinlesen_Click(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüEinlesen.Click

        ' Any result below 2 ends here with a message. The other handlers act only when
        ' ObjektSuchen returns exactly 2.
        If CAD.ObjektSuchen(True) < 2 Then
            Hinweis.Text = Sp.EI(42)
            Exit Sub
        End If

        ' Das Menü liegt beim Programm; LISP will "/" im Pfad.
        Dim Menü As String = (Reg.Lesen("Pfad", "App") & "ZendeRo.cui").Replace("\", "/")
        ' The menu path goes into a LISP string in double quotes, so backslashes were turned into
        ' forward slashes above.
        CAD.CommandSend("(command ""_CUILOAD"" """ & Menü & """)", True)
        If CAD_EinstellungenMenüWerkzeug.Checked Then CAD.CommandSend("(command ""_-TOOLBAR"" ""ZendeRo"" ""_S"")", True)
        Hinweis.Text = Sp.EI(38)

    End Sub

    Private Sub CAD_Error_setzen_Click(sender As Object, e As EventArgs) Handles CAD_Error_setzen.Click

        If CAD.ObjektSuchen(True) < 2 Then
            Hinweis.Text = Sp.EI(42)
            Exit Sub
        End If

        ' Was der abgebrochene Befehl gesichert hat, kommt zurück.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()
        CAD.StatusAnzeige("", False, True)
        Definitionen.LISP_ABBRUCH = False
        Hinweis.Text = Sp.EI(39)

    End Sub

    Private Sub CAD_FontfileListe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_FontfileListe.SelectedIndexChanged

        ' The setting is stored even when the CAD program is not reachable. The LISP call gets or
        ' adds the style named TextStil, puts the font file on it and makes it the current text
        ' style.
        If aktuall Then
            Reg.Schreiben(Key, "Fontfile", CAD_FontfileListe.Text)
            If CAD.ObjektSuchen(True) = 2 Then
                CAD.CommandSend("(vl-load-com)(vla-put-fontfile (vla-add (vla-get-textstyles (vla-get-activedocument (vlax-get-acad-object))) """ &
                                TextStil & """) """ & CAD_FontfileListe.Text & """)(setvar ""TEXTSTYLE"" """ & TextStil & """)", True)
            End If
        End If

    End Sub

    ''' <summary>
    ''' sender is an Object, so Name and Text are bound late. All seven combo boxes share this one
    ''' handler.
    ''' </summary>
    Private Sub CAD_LSN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CAD_LSN_3E_L.SelectedIndexChanged, CAD_LSN_ME_L.SelectedIndexChanged,
        CAD_LSN_NZ_L.SelectedIndexChanged, CAD_LSN_PN_L.SelectedIndexChanged, CAD_LSN_RS_L.SelectedIndexChanged, CAD_LSN_SY_L.SelectedIndexChanged,
        CAD_LSN_ZE_L.SelectedIndexChanged
        ' "CAD_LSN_NZ_L" gibt die Layerart "NZ", die Layer.RegLesen liest.
        If aktuall Then Reg.Schreiben(Key, "LSN_" & Mid(sender.Name, 9, 2), sender.Text)
    End Sub

    Private Sub CAD_TS_H_ValueChanged(sender As Object, e As EventArgs) Handles CAD_TS_H.ValueChanged

        If aktuall Then
            ' Value is a Decimal, so CDbl converts it to the Double passed for TEXTSIZE.
            Reg.Schreiben(Key, "TS_H", CAD_TS_H.Value)
            ' TEXTSIZE 0 nimmt das CAD nicht an.
            If CAD_TS_H.Value > 0 AndAlso CAD.ObjektSuchen(True) = 2 Then CAD.ParameterSet("TEXTSIZE", CDbl(CAD_TS_H.Value))
        End If

    End Sub

    Private Sub VaAbBemBem_ValueChanged(sender As Object, e As EventArgs) Handles VaAbBemBem.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "VaAbBemBem", VaAbBemBem.Value)
    End Sub

    Private Sub VaAbVollBem_ValueChanged(sender As Object, e As EventArgs) Handles VaAbVollBem.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "VaAbVollBem", VaAbVollBem.Value)
    End Sub

    Private Sub VaMlÜs_ValueChanged(sender As Object, e As EventArgs) Handles VaMlÜs.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "VaMlÜs", VaMlÜs.Value)
    End Sub

    Private Sub Sprache_TT_CheckedChanged(sender As Object, e As EventArgs) Handles Sprache_TT.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "mTT", Sprache_TT.Checked)
    End Sub

    Private Sub CAD_EinstellungenMenüWerkzeug_CheckedChanged(sender As Object, e As EventArgs) Handles CAD_EinstellungenMenüWerkzeug.CheckedChanged
        If aktuall Then Reg.Schreiben(Key, "MenüWerkzeug", CAD_EinstellungenMenüWerkzeug.Checked)
    End Sub

    ''' <summary>
    ''' Switching aktuall off keeps the reload from writing values back. Load then refills every
    ''' list and control from the new defaults, and Shown switches aktuall on again.
    ''' </summary>
    Private Sub VaRegZurück_Click(sender As Object, e As EventArgs) Handles VaRegZurück.Click

        If FehlerAnzeige(Sp.EI(40), "FJN", "", Me, 410, 170, ContentAlignment.MiddleCenter) = DialogResult.Yes Then
            ' Alles löschen, dann die Vorgaben des Programms und dieses Fensters neu setzen und anzeigen.
            aktuall = False
            Reg.AllesLöschen()
            Start.Vorgaben()
            Einstellungen_Load(Me, e)
            Einstellungen_Shown(Me, e)
            Hinweis.Text = Sp.EI(41)
        End If

    End Sub

    ''' <summary>
    ''' The stored state is read again by Load and by ESC_Click. Fenster.Anpassen is called with the
    ''' new state at once.
    ''' </summary>
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub

    ''' <summary>
    ''' aktuall is set to True again afterwards, even if it was False before the click.
    ''' </summary>
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        ' Das Minimieren löst Move aus; das soll nicht gespeichert werden.
        aktuall = False : WindowState = FormWindowState.Minimized : aktuall = True
    End Sub

    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("einstellungen.html")
    End Sub

    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' ContainsFocus tells Fenster.InVordergrund whether the window already holds the focus.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuTS.MouseMove, mnuTsAus.MouseMove, mnuTsErw.MouseMove,
        mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove
        ' Holt das Fenster nach vorn, wenn die Maus darüber fährt.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
