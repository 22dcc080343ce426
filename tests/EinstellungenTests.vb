Imports BricscadApp

Public Class EinstellungenTests

    Private Shared Function Öffnen() As Einstellungen
        Return Umgebung.Öffnen("O_EI")
    End Function

    <Fact>
    Public Sub E1_ÖffnenZeigtGespeicherteWerteUndFensterleiste()
        Umgebung.Neu()
        ' Values are written as text, and TS_H uses a decimal comma, so 2,5 shows as 2.5.
        For Each W In {({"Tab", "3"}), ({"VaMlÜs", "5"}), ({"LSN_NZ", "ZE"}), ({"TS_H", "2,5"}), ({"Fontfile", "romans.shx"}),
                       ({"Sprache", "E"}), ({"FensterVorgabe", "2"}), ({"FensterP", "7"}), ({"FensterIO", "True"}), ({"L", "40"}), ({"T", "30"})}
            Reg.Schreiben("O_EI", W(0), W(1))
        Next
        Dim F = Öffnen()
        Assert.Equal("Einstellungen", Mid(F.Text, 1, 13))
        Assert.Equal(3, F.TAB.SelectedIndex)
        Assert.Equal(5D, F.VaMlÜs.Value)
        Assert.Equal("ZE", F.CAD_LSN_NZ_L.Text)
        ' LSN_SY was not written, so its list shows the default SY.
        Assert.Equal("SY", F.CAD_LSN_SY_L.Text)
        Assert.Equal(2.5D, F.CAD_TS_H.Value)
        Assert.Equal("romans.shx", F.CAD_FontfileListe.Text)
        ' Sprache_TT was not written and is expected to be checked by default.
        Assert.True(F.Sprache_E.Checked And Not F.Sprache_D.Checked And F.Sprache_TT.Checked)
        Assert.True(F.FensterVorgabe_2.Checked And F.FensterP_7.Checked And F.FensterIO.Checked)
        Assert.Equal(New Point(40, 30), F.Location)
        ' Laden schreibt nichts zurück
        Assert.Equal("3", Reg.Lesen("O_EI", "Tab"))

        F.TAB.SelectedIndex = 2
        ' Changing the tab stores its index at once.
        Assert.Equal("2", Reg.Lesen("O_EI", "Tab"))
        F.Location = New Point(70, 60)
        Assert.Equal("70", Reg.Lesen("O_EI", "L"))

        F.mnuTsFix.PerformClick()
        Assert.Equal("True", Reg.Lesen("O_EI", "TsFix"))
        Assert.True(F.TopMost)
        F.ESC.PerformClick()
        Assert.True(F.Visible)                       ' fixiert: ESC schließt nicht
        F.mnuTsFix.PerformClick()
        Assert.Equal("False", Reg.Lesen("O_EI", "TsFix"))
        Umgebung.Öffnen("Z_SR")                      ' damit das Schließen das Programm nicht beendet
        F.ESC.PerformClick()
        Assert.False(F.Visible)

        ' wieder geöffnet: letzte Seite und Stelle
        F = Öffnen()
        Assert.Equal(2, F.TAB.SelectedIndex)
        Assert.Equal(New Point(70, 60), F.Location)
        F.mnuTsAus.PerformClick()
        Assert.False(F.Visible)
    End Sub

    <Fact>
    Public Sub E2_MenüEinlesenMitUndOhneZeichnung()
        Umgebung.Neu()
        Dim F = Öffnen()
        F.TAB.SelectedTab = F.tabCAD
        F.CAD_EinstellungenMenüEinlesen.PerformClick()
        ' Without CAD the click only shows a hint and sends nothing.
        Assert.Equal(Sp.EI(42), F.Hinweis.Text)
        Assert.Equal("", Umgebung.Gesendet())

        CAD.Starten()
        F.CAD_EinstellungenMenüWerkzeug.Checked = True
        F.CAD_EinstellungenMenüEinlesen.PerformClick()
        ' The menu path is sent with forward slashes.
        Dim Menü As String = (Reg.Lesen("Pfad", "App") & "ZendeRo.cui").Replace("\", "/")
        Assert.Contains("SendCommand (command ""_CUILOAD"" """ & Menü & """)", Umgebung.Gesendet())
        ' _-TOOLBAR is sent because the toolbar option was checked before the click.
        Assert.Contains("_-TOOLBAR", Umgebung.Gesendet())
        ' Das Menü liegt beim Programm: der Werkzeugkasten startet die Fenster über ihren Key.
        Dim Inhalt = IO.File.ReadAllText(Menü)
        Assert.Contains("<Name>ZendeRo</Name>", Inhalt)
        For Each Key In {"V_OE", "P_BS", "V_AN", "Z_SR", "O_EI"}
            ' Each window key must appear in the menu file as the argument of a call to App.exe.
            Assert.Contains("""App.exe"") """ & Key & """)", Inhalt)
        Next
        Assert.Equal(Sp.EI(38), F.Hinweis.Text)
    End Sub

    <Fact>
    Public Sub E3_SchriftUndTexthöheGespeichertUndGesendet()
        Umgebung.Neu()
        ' CreateDirectory returns the fonts folder whether or not it existed; an empty probe.ttf
        ' there is enough for it to appear in the font list.
        Dim Ordner = IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Fonts)).FullName
        IO.File.WriteAllText(IO.Path.Combine(Ordner, "probe.ttf"), "")
        CAD.Starten()
        Dim F = Öffnen()
        F.CAD_FontfileListe.SelectedItem = "probe.ttf"
        F.CAD_TS_H.Value = 5
        Assert.Equal("probe.ttf", Reg.Lesen("O_EI", "Fontfile"))
        Assert.Equal("5", Reg.Lesen("O_EI", "TS_H"))
        Dim L = Umgebung.Gesendet()
        ' The text style is defined with the chosen font and then made current.
        Assert.Contains("""ZendeRo"") ""probe.ttf"")(setvar ""TEXTSTYLE"" ""ZendeRo"")", L)
        Assert.Contains("SetVariable TEXTSIZE 5", L)
    End Sub

    <Fact>
    Public Sub E4_LayernameGewähltUndVonDerSchraffurBenutzt()
        Umgebung.Neu("10,10,0")
        Dim F = Öffnen()
        ' Each list is stored under its own key as soon as an item is selected.
        F.CAD_LSN_NZ_L.SelectedItem = "PN"
        F.CAD_LSN_3E_L.SelectedItem = "SY"
        Assert.True(F.CAD_LSN_ME_L.Right <= F.CAD_LS.ClientSize.Width)     ' im Bild
        F.CAD_LSN_ME_L.SelectedItem = "ZE"
        Assert.Equal("ZE", Reg.Lesen("O_EI", "LSN_ME"))
        Assert.Equal("PN", Reg.Lesen("O_EI", "LSN_NZ"))
        Assert.Equal("SY", Reg.Lesen("O_EI", "LSN_3E"))
        CAD.Starten()
        Dim S As Schraffur = Umgebung.Öffnen("Z_SR")
        S.mnuTsOK0.PerformClick()
        ' The hatch job uses the NZ layer choice: PN with layer number 8 gives 08_PN, which is
        ' made current and created in the drawing.
        Assert.Contains("SetVariable CLAYER 08_PN", Umgebung.Gesendet())
        Assert.NotNull(Definitionen.BCadObj.ActiveDocument.Layers.Item("08_PN"))
    End Sub

    <Fact>
    Public Sub E5_CadNachAbbruchZurückgesetzt()
        Umgebung.Neu()
        CAD.Starten()
        ' ein abgebrochener Befehl: Variablen gesichert und geändert, BKS auf Welt, Abbruch gemerkt
        CAD.ZurückAnfang()
        CAD.BksSichernWsetzen()
        CAD.AltParameterSichern()
        CAD.ParameterSet("OSMODE", 0)
        CAD.StatusAnzeige("Schraffur", False, True)
        Definitionen.LISP_ABBRUCH = True
        Dim F = Öffnen()
        F.TAB.SelectedTab = F.tabCAD
        F.CAD_Error_setzen.PerformClick()
        Dim L = Umgebung.Gesendet()
        ' 4133, the OSMODE value saved before it was set to 0, is restored right before the UCS is
        ' set back.
        Assert.Contains("SetVariable OSMODE 4133" & Environment.NewLine & "SendCommand _.UCS _P", L)
        ' The log ends with the undo mark closed and MODEMACRO set to an empty value.
        Assert.EndsWith("EndUndoMark" & Environment.NewLine & "SetVariable MODEMACRO " & Environment.NewLine, L)
        Assert.Equal(CShort(4133), CAD.ParameterGet("OSMODE"))
        Assert.False(Definitionen.LISP_ABBRUCH)
        Assert.Equal(Sp.EI(39), F.Hinweis.Text)
    End Sub

    <Fact>
    Public Sub E6_ZeichenabständeGespeichert()
        Umgebung.Neu()
        Dim F = Öffnen()
        F.VaMlÜs.Value = 4
        F.VaAbVollBem.Value = 12
        F.VaAbBemBem.Value = 8
        ' Each spacing value is stored as text under its own name.
        Assert.Equal({"4", "12", "8"}, {Reg.Lesen("O_EI", "VaMlÜs"), Reg.Lesen("O_EI", "VaAbVollBem"), Reg.Lesen("O_EI", "VaAbBemBem")})
    End Sub

    <Fact>
    Public Sub E7_AlleEinstellungenZurückgesetzt()
        Umgebung.Neu()
        ' A value under another window's key shows that the reset clears more than O_EI.
        Reg.Schreiben("Z_SR", "Abstand", "7,5")
        Reg.Schreiben("O_EI", "LSN_NZ", "ZE")
        Reg.Schreiben("O_EI", "mTT", False)
        Dim F = Öffnen()
        F.VaMlÜs.Value = 9
        F.TAB.SelectedTab = F.tabVariabeln
        Umgebung.Antworten(DialogResult.Yes)
        F.VaRegZurück.PerformClick()
        ' Yes deletes the stored values, including Z_SR's, restores defaults such as 3, NZ and mTT
        ' True, and leaves the program path in place.
        Assert.Null(Reg.Lesen("Z_SR", "Abstand"))
        Assert.Equal("3", Reg.Lesen("O_EI", "VaMlÜs"))
        Assert.Equal(3D, F.VaMlÜs.Value)
        Assert.Equal("NZ", F.CAD_LSN_NZ_L.Text)
        ' The layer name joins the two-digit number 08 and the short name NZ.
        Assert.Equal("08_NZ", Layer.RegLesen(8, "NZ").Layernummer & Layer.RegLesen(8, "NZ").Namen)
        Assert.Equal("True", Reg.Lesen("O_EI", "mTT"))
        Assert.NotNull(Reg.Lesen("Pfad", "App"))
        Assert.Equal(Sp.EI(41), F.Hinweis.Text)
        ' danach schreiben die Handler wieder
        F.VaAbBemBem.Value = 6
        Assert.Equal("6", Reg.Lesen("O_EI", "VaAbBemBem"))
    End Sub

    <Fact>
    Public Sub E8_InfotexteUndWerkzeugkastenGespeichert()
        Umgebung.Neu()
        Dim F = Öffnen()
        ' Turning off Sprache_TT stores mTT as False and leaves the tooltips of a hatch window
        ' opened afterwards inactive.
        Umgebung.Klick(F.Sprache_TT)
        Umgebung.Klick(F.CAD_EinstellungenMenüWerkzeug)
        Assert.Equal("False", Reg.Lesen("O_EI", "mTT"))
        Assert.False(CType(Umgebung.Öffnen("Z_SR"), Schraffur).TT.Active)
        ' The toolbar option survives closing and reopening.
        F.Close()
        Assert.True(Öffnen().CAD_EinstellungenMenüWerkzeug.Checked)
    End Sub

    ' Regeln und Fehlerwege, auf denen die Aufgaben ruhen

    <Fact>
    Public Sub OhneZeichnungWirdNurGespeichertUndNichtsZurückgesetzt()
        Umgebung.Neu()
        ' A new AcadApplication without any document counts as CAD without a drawing.
        Definitionen.BCadObj = New AcadApplication       ' CAD läuft, keine Zeichnung
        Definitionen.LISP_ABBRUCH = True
        Dim F = Öffnen()
        F.TAB.SelectedTab = F.tabCAD
        ' Without a drawing the reset only shows the hint and leaves LISP_ABBRUCH set, while a
        ' text height change is still stored but not sent.
        F.CAD_Error_setzen.PerformClick()
        Assert.Equal(Sp.EI(42), F.Hinweis.Text)
        Assert.True(Definitionen.LISP_ABBRUCH)
        F.CAD_TS_H.Value = 7
        Assert.Equal("7", Reg.Lesen("O_EI", "TS_H"))
        Assert.Equal("", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub TexthöheNullWirdNichtGesendet()
        Umgebung.Neu()
        CAD.Starten()
        Dim F = Öffnen()
        ' A height of 0 is stored but never sent as TEXTSIZE.
        F.CAD_TS_H.Value = 0
        Assert.Equal("0", Reg.Lesen("O_EI", "TS_H"))
        Assert.DoesNotContain("TEXTSIZE", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub ZurücksetzenMitNeinLöschtNichts()
        Umgebung.Neu()
        Reg.Schreiben("Z_SR", "Abstand", "7,5")
        Dim F = Öffnen()
        F.VaMlÜs.Value = 9
        F.TAB.SelectedTab = F.tabVariabeln
        Umgebung.Antworten(DialogResult.No)
        ' Answering No keeps every stored value, even one changed in this session.
        F.VaRegZurück.PerformClick()
        Assert.Equal("7,5", Reg.Lesen("Z_SR", "Abstand"))
        Assert.Equal("9", Reg.Lesen("O_EI", "VaMlÜs"))
    End Sub

End Class
