Namespace ZendeRo_Win_24
Partial Public Class Ansicht

    ' Abstand der projizierten Ansichten von der Basisansicht (Papiereinheiten)
    Private Const Abstand As Double = 100

    ' Die Optionen, gespeichert unter ihrem Namen
    Private Function Optionen() As CheckBox()
        ' A new array is built on each call. Load uses it twice, first to write the defaults and
        ' then to read the values back, keyed by each box's Name.
        Return {VerdecktKanten, VerdeckTangential, SichtbarTangential, ViewAutoUpdate, AFenster, OptionenAUTOVP}
    End Function

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base Dispose runs even if disposing the components throws. The
        ' components are disposed only on an explicit Dispose, not from the finalizer.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private Sub Ansicht_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The position keys L and T go through Vorgabe, while the size limits below are passed to
        ' Schreiben on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 415)
        Reg.Schreiben(Key, "Wmax", 705)
        ' Hmin and Hmax both take the current Height, so the stored height range has no span,
        ' while the width ranges from 415 to 705.
        Reg.Schreiben(Key, "Hmin", Height)
        Reg.Schreiben(Key, "Hmax", Height)

        Reg.Vorgabe(Key, "Basis", "VV")
        ' With the default "7|10", Versatz gives (100, 0) for place 7 and (0, -100) for place 10.
        ' For place 10, (9 Mod 4) - 1 = 0 and 1 - 9 \ 4 = -1.
        Reg.Vorgabe(Key, "Wahl", "7|10")
        Reg.Vorgabe(Key, "AnsichtMasstab", "1:1")
        Reg.Vorgabe(Key, "OptionenMasstab", "1:1")
        Reg.Vorgabe(Key, "AnsichtAnordungE", True)
        Reg.Vorgabe(Key, "AnsichtAnordungA", False)
        ' Vorgabe: nur sichtbare Tangentialkanten und automatisches Aktualisieren ein
        For Each C In Optionen()
            Reg.Vorgabe(Key, C.Name, C Is SichtbarTangential Or C Is ViewAutoUpdate)
        Next

        Visible = False
        FormBorderStyle = FensterArt

        ' The three scale labels share index 10.
        Text = Sp.AN(0) & Definitionen.Programm.Überschrift
        TabAnsicht.Text = Sp.AN(1)
        TabSchnitt.Text = Sp.AN(2)
        TabDetail.Text = Sp.AN(3)
        TabBruch.Text = Sp.AN(4)
        VorwahlDraufsicht.Text = Sp.AN(5)
        VorwahlStandard.Text = Sp.AN(6)
        VorwahlAlle.Text = Sp.AN(7)
        AnsichtMasstabT.Text = Sp.AN(8)
        AnsichtZusätzlich.Text = Sp.AN(9)
        OptionenMasstabT.Text = Sp.AN(10)
        SchnittMasstabT.Text = Sp.AN(10)
        DetailMasstabT.Text = Sp.AN(10)
        OptionenScale.Text = Sp.AN(11)
        OptionenMassstabNeu.Text = Sp.AN(12)
        OptionenExport.Text = Sp.AN(13)
        OptionenUrsprung.Text = Sp.AN(14)
        AnsichtAnordungE.Text = Sp.AN(15)
        AnsichtAnordungA.Text = Sp.AN(16)
        VerdecktKanten.Text = Sp.AN(17)
        VerdeckTangential.Text = Sp.AN(18)
        SichtbarTangential.Text = Sp.AN(19)
        ViewAutoUpdate.Text = Sp.AN(20)
        AFenster.Text = Sp.AN(21)
        OptionenAUTOVP.Text = Sp.AN(22)
        SchnittStil.Text = Sp.AN(23)
        DetailStil.Text = Sp.AN(24)
        DetailRadiusT.Text = Sp.AN(25)

        ' Ohne Tooltip-Option sind Tooltips und Steuerfeld aus.
        If Reg.Lesen("O_EI", "mTT") Then

            ' ControlBox and TT.Active are switched together in both branches, so the control box
            ' and the tooltips appear or disappear as one.
            ControlBox = True
            TT.Active = True

            TT.SetToolTip(AnsichtVonVorne, Sp.AN(26))
            TT.SetToolTip(AnsichtVonHinten, Sp.AN(27))
            TT.SetToolTip(AnsichtVonLinks, Sp.AN(28))
            TT.SetToolTip(AnsichtVonRechts, Sp.AN(29))
            TT.SetToolTip(AnsichtVonOben, Sp.AN(30))
            TT.SetToolTip(AnsichtVonUnten, Sp.AN(31))

            mnuTsOK0.ToolTipText = Sp.AN(32)
            ' The toolbar buttons take their texts from Sp.A, not Sp.AN.
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

        Else
            ControlBox = False
            TT.Active = False

        End If

        ' Maßstäbe aus der Liste des Maßstabfensters
        ListeMass = Reg.Lesen("O_MA", "Liste").ToString.Split("|"c)
        AnsichtMasstab.Items.AddRange(ListeMass)
        OptionenMasstab.Items.AddRange(ListeMass)
        ' aktuall is still False here, so the SelectedIndexChanged and CheckedChanged events
        ' raised by loading the values do not write them back.
        AnsichtMasstab.SelectedItem = Reg.Lesen(Key, "AnsichtMasstab")
        OptionenMasstab.SelectedItem = Reg.Lesen(Key, "OptionenMasstab")

        BasisZeigen(Reg.Lesen(Key, "Basis"))

        Dim Wahl() As String = Reg.Lesen(Key, "Wahl").ToString.Split("|"c)
        For Each B As ToolStripButton In AnsichtWahl.Items
            ' A button is checked when its Tag appears in the stored list. For example, "7|10"
            ' checks only the buttons tagged 7 and 10.
            B.Checked = Array.IndexOf(Wahl, CStr(B.Tag)) >= 0
        Next

        AnsichtAnordungE.Checked = CBool(Reg.Lesen(Key, "AnsichtAnordungE"))
        AnsichtAnordungA.Checked = CBool(Reg.Lesen(Key, "AnsichtAnordungA"))
        For Each C In Optionen()
            C.Checked = CBool(Reg.Lesen(Key, C.Name))
        Next

        AnsichtWahl.Cursor = Cursors.Hand
        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        ' This runs after every stored value has been applied and before aktuall becomes True.
        Fenster.Anpassen(Me, Key, 1)

        ' From this point on, the change handlers store what the user does, and Move events reach
        ' Fenster.Schieben.
        aktuall = True

    End Sub

    Private Sub Ansicht_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Fenster.WennMöglichSchließen(Me)
    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' Fixiert bleibt das Fenster bei ESC offen.
        If Not mnuTsFix.Checked Then
            ' Close raises FormClosed, which hands the form to Fenster.WennMöglichSchließen.
            Close()
        End If
    End Sub

    Private Sub Ansicht_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move
        ' Moves made while aktuall is False are ignored, both during Load and while mnuTsMin
        ' minimizes the window.
        If aktuall Then
            Fenster.Schieben(Me)
        End If
    End Sub

    '---------------------------------------------------------------- Wahl

    ''' <summary>Richtung der Basisansicht: VV, VH, VL, VR, VO, VU aus dem Namen des Knopfes.</summary>
    Private Sub AnsichtVon_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AnsichtVonHinten.Click, AnsichtVonLinks.Click,
        AnsichtVonOben.Click, AnsichtVonRechts.Click, AnsichtVonUnten.Click, AnsichtVonVorne.Click
        ' "AnsichtVon" is 10 characters long, so Substring(10, 1) is the next letter. For example,
        ' AnsichtVonLinks gives "L", and the code becomes "VL".
        Dim Code As String = "V" & sender.Name.Substring(10, 1)
        Reg.Schreiben(Key, "Basis", Code)
        BasisZeigen(Code)
    End Sub

    ' Der gewählte Knopf bekommt einen Rahmen.
    Private Sub BasisZeigen(Code As String)
        For Each B As Button In {AnsichtVonVorne, AnsichtVonHinten, AnsichtVonLinks, AnsichtVonRechts, AnsichtVonOben, AnsichtVonUnten}
            ' The button whose letter matches gets a border width of 2 and all others get 0. A
            ' code that matches no button leaves every border at 0.
            B.FlatAppearance.BorderSize = If("V" & B.Name.Substring(10, 1) = Code, 2, 0)
        Next
    End Sub

    ''' <summary>Die Plätze der projizierten Ansichten als "|"-Liste der Tags (Click kommt nach dem Umschalten).</summary>
    Private Sub AnsichtWahl_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AnsichtWahl1.Click, AnsichtWahl2.Click, AnsichtWahl3.Click,
        AnsichtWahl4.Click, AnsichtWahl5.Click, AnsichtWahl7.Click, AnsichtWahl8.Click, AnsichtWahl9.Click, AnsichtWahl10.Click, AnsichtWahl11.Click
        ' The list is rebuilt from every button, so it is stored in toolbar order, not in click
        ' order.
        Dim Wahl As New List(Of String)
        For Each B As ToolStripButton In AnsichtWahl.Items
            If B.Checked Then Wahl.Add(CStr(B.Tag))
        Next
        If aktuall Then Reg.Schreiben(Key, "Wahl", String.Join("|", Wahl))
    End Sub

    Private Sub AnsichtMasstab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AnsichtMasstab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "AnsichtMasstab", AnsichtMasstab.Text)
    End Sub

    Private Sub OptionenMasstab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptionenMasstab.SelectedIndexChanged
        If aktuall Then Reg.Schreiben(Key, "OptionenMasstab", OptionenMasstab.Text)
    End Sub

    Private Sub Optionen_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AnsichtAnordungE.CheckedChanged, AnsichtAnordungA.CheckedChanged,
        VerdecktKanten.CheckedChanged, VerdeckTangential.CheckedChanged, SichtbarTangential.CheckedChanged, ViewAutoUpdate.CheckedChanged,
        AFenster.CheckedChanged, OptionenAUTOVP.CheckedChanged
        ' sender.Name is the key, so the two layout radio buttons and the option boxes each store
        ' under their own name. Switching a radio button raises CheckedChanged on both.
        If aktuall Then Reg.Schreiben(Key, sender.Name, sender.Checked)
    End Sub

    ''' <summary>
    ''' Versatz des Platzes Tag (1-12, Raster 4 x 3, Basis auf 6) von der Basisansicht:
    ''' dx = ((Tag-1) Mod 4) - 1, dy = 1 - (Tag-1) \ 4, mal Abstand. Beispiel: 8 gibt (200, 0).
    ''' </summary>
    Public Shared Function Versatz(Tag As Integer) As Double()
        ' Place 1 gives (-100, 100), place 6 gives (0, 0) for the base itself, and place 12 gives
        ' (200, -100). Only tags 1 to 12 fall on the 4 x 3 grid.
        Return {(((Tag - 1) Mod 4) - 1) * Abstand, (1 - (Tag - 1) \ 4) * Abstand}
    End Function

    ' Schlüsselwort der Richtung für VIEWBASE
    Private Function Richtung(Code As String) As String
        ' VV and any code not listed here fall through to _Front.
        Select Case Code
            Case "VH" : Return "_Back"
            Case "VL" : Return "_Left"
            Case "VR" : Return "_Right"
            Case "VO" : Return "_Top"
            Case "VU" : Return "_Bottom"
            Case Else : Return "_Front"
        End Select
    End Function

    '---------------------------------------------------------------- CAD

    Private Sub mnuTsOK0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK0.Click
        AnsichtenErstellen()
    End Sub

    Private Sub AnsichtWahl_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles AnsichtWahl.MouseDoubleClick
        AnsichtenErstellen()
    End Sub

    ''' <summary>
    ''' VIEWBASE: ganzes Modell, aktuelles Layout, Richtung, verdeckte Kanten, Maßstab, Basispunkt vom
    ''' Benutzer; dann eine projizierte Ansicht je gewähltem Platz (Basispunkt + Versatz).
    ''' </summary>
    Private Sub AnsichtenErstellen()
        ' If CAD.Start returns False, nothing is built.
        If Not CAD.Start(True, True, Nothing) Then Exit Sub
        ' VIEWBASE geht nur vom Modellbereich aus; danach bleibt das Layout aktiv.
        CAD.ParameterSet("CTAB", "Model")
        ' Each doubled quote in the VB literal becomes one quote in the Lisp text, so the four
        ' doubled quotes produce two empty answers. PAUSE waits for the user, and LASTPOINT then
        ' gives p for the offsets below.
        Dim Befehl As String = "(command ""_.VIEWBASE"" """" """" ""_O"" """ & Richtung(Reg.Lesen(Key, "Basis")) & """" &
            " ""_H"" " & If(VerdecktKanten.Checked, """_I""", """_V""") &
            " ""_S"" " & Fu.DoubleInString(Fu.MassStabFaktor(AnsichtMasstab.Text)) & " PAUSE)" &
            "(setq p (getvar ""LASTPOINT""))"
        ' The places come from the stored list, not from the buttons. RemoveEmptyEntries makes an
        ' empty list produce no projected views, and a tag that is not a number makes CInt throw.
        For Each T As String In Reg.Lesen(Key, "Wahl").ToString.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim V() As Double = Versatz(CInt(T))
            ' mapcar adds the offset to p one part at a time. For place 7, p becomes p + (100 0
            ' 0).
            Befehl &= "(command (mapcar '+ p '(" & Fu.DoubleInString(V(0)) & " " & Fu.DoubleInString(V(1)) & " 0)))"
        Next
        ' The closing (command "") ends the running command after the last point.
        Ausführen("PM_Ansicht", Befehl & "(command """")", True)
    End Sub

    Private Sub AnsichtZusätzlich_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AnsichtZusätzlich.Click
        If CAD.Start(True, True, Nothing) Then
            ' The loop answers each prompt with PAUSE until CMDACTIVE drops to 0, so the user can
            ' finish VIEWPROJ.
            Ausführen("PM_AnsichtProj", "(command ""_.VIEWPROJ"")(while (> (getvar ""CMDACTIVE"") 0)(command PAUSE))", True)
        End If
    End Sub

    Private Sub OptionenScale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionenScale.Click
        If CAD.BcadGestartetMitAnzeige() Then
            ' i counts down from the selection length, so ssname reads the indices from n-1 to 0.
            ' Each view gets a VIEWEDIT scale and then _X. If nothing is selected, nothing runs.
            Ausführen("PM_AnsichtScale", "(if (setq s (ssget))(repeat (setq i (sslength s))" &
                "(command ""_.VIEWEDIT"" (ssname s (setq i (1- i))) ""_S"" " & Fu.DoubleInString(Fu.MassStabFaktor(OptionenMasstab.Text)) & " ""_X"")))", False)
        End If
    End Sub

    Private Sub OptionenExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionenExport.Click
        If CAD.BcadGestartetMitAnzeige() Then
            Ausführen("PM_AnsichtExport", "(command ""_.VIEWEXPORT"")(while (> (getvar ""CMDACTIVE"") 0)(command PAUSE))", False)
        End If
    End Sub

    ''' <summary>Verschiebt die gewählten Ansichten vom gewählten Basispunkt in den Ursprung (WKS).</summary>
    Private Sub OptionenUrsprung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OptionenUrsprung.Click
        If CAD.BcadGestartetMitAnzeige() Then
            ' MOVE takes the base point from the user (PAUSE) and moves the selection to (0 0 0).
            Ausführen("PM_AnsichtUrsprung", "(if (setq s (ssget))(command ""_.MOVE"" s """" PAUSE '(0 0 0)))", False)
        End If
    End Sub

    ''' <summary>
    ''' Lädt Körper als C:Name und ruft ihn auf, mit Zurück-Gruppe, Weltkoordinaten und den Variablen
    ''' (Projektion = Projektionsmethode und automatische Aktualisierung), die danach zurückgesetzt werden.
    ''' </summary>
    Private Sub Ausführen(Name As String, Körper As String, Projektion As Boolean)

        ' The window is switched off here and switched back on at the end of this method.
        Fenster.EinAus(Me, False, True)

        CAD.ZurückAnfang()
        CAD.StatusAnzeige(Sp.AN(0), False, True)
        CAD.BksSichernWsetzen()
        ' The parameters are saved before the ParameterSet calls, so AltParameterSetzen also
        ' resets the projection settings.
        CAD.AltParameterSichern()

        If Projektion Then
            CAD.ParameterSet("PROJECTIONTYPE", If(AnsichtAnordungA.Checked, 1, 0))
            CAD.ParameterSet("VIEWUPDATEAUTO", If(ViewAutoUpdate.Checked, 1, 0))
        End If

        ' p, s and i are declared local in the defun, which matches the variables the bodies use.
        ' The closing (princ) ends the command quietly.
        CAD.LispCodeStart("(defun C:" & Name & "(/ p s i)" & Körper & "(princ))", Name, False, True, False, False)

        CAD.StatusAnzeige("", False, True)
        ' The restore steps run in the reverse order of the save steps.
        CAD.AltParameterSetzen()
        CAD.BksSetzen()
        CAD.ZurückEnde()

        Fenster.EinAus(Me, True, True)

    End Sub

    '---------------------------------------------------------------- Fensterleiste

    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click
        If aktuall Then
            ' While aktuall is False, the click is neither stored nor applied.
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If
    End Sub
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is set to False around minimizing, so the Move raised by minimizing does not
        ' reach Fenster.Schieben.
        aktuall = False : WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("ansicht.html")
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves the MouseMove events of the form, both toolbars and their buttons.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuTS.MouseMove, AnsichtWahl.MouseMove,
        AnsichtWahl1.MouseMove, AnsichtWahl2.MouseMove, AnsichtWahl3.MouseMove, AnsichtWahl4.MouseMove, AnsichtWahl5.MouseMove,
        AnsichtWahl6.MouseMove, AnsichtWahl7.MouseMove, AnsichtWahl8.MouseMove, AnsichtWahl9.MouseMove,
        mnuTsAus.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove
        ' Holt das Fenster nach vorn, wenn die Maus darüber ist.
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
