Imports System.Reflection

Public Class AnsichtTests

    ' The log line index of the first line containing Teil, after line Ab; -1 if none.
    Private Function Zeile(Teil As String, Optional Ab As Integer = -1) As Integer
        ' Splitting on line feed alone with StringSplitOptions.None keeps empty entries, so
        ' indices match the log line by line and an index from one call can be passed as Ab to the
        ' next while the log is unchanged.
        Dim Z = Umgebung.Gesendet().Split({vbLf}, StringSplitOptions.None)
        ' Ab is exclusive: Ab = 3 starts at index 4, the default -1 starts at 0, and a -1 from a
        ' failed search passed back in restarts from the top.
        For i = Ab + 1 To Z.Length - 1
            If Z(i).Contains(Teil) Then Return i
        Next
        Return -1
    End Function

    ' The variable was set by the job, then set back to its old value, all inside the UCS save and restore.
    Private Sub Zurückgesetzt(Variable As String, Wert As String, Alt As String)
        ' Each search starts after the previous hit, so a miss gives -1 and fails the ordering
        ' check: if S is -1 it is not above W, and if P is -1 it is not above A.
        Dim W = Zeile("_.UCS _W"), S = Zeile("SetVariable " & Variable & " " & Wert, W)
        Dim A = Zeile("SetVariable " & Variable & " " & Alt, S), P = Zeile("_.UCS _P", A)
        ' The whole log is the failure message, so a wrong order can be read off directly.
        Assert.True(W >= 0 And S > W And A > S And P > A, Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub V1_ÖffnenBringtWerteZurückUndFensterleiste()
        Umgebung.Neu()
        Reg.Schreiben("V_AN", "Basis", "VO")
        ' Wahl holds the checked places separated by a pipe, so 1|8 must check AnsichtWahl1 and
        ' AnsichtWahl8 and leave 7 and 10 unchecked.
        Reg.Schreiben("V_AN", "Wahl", "1|8")
        Reg.Schreiben("V_AN", "AnsichtMasstab", "1:2")
        Reg.Schreiben("V_AN", "OptionenMasstab", "5:1")
        Reg.Schreiben("V_AN", "AnsichtAnordungA", True)
        Reg.Schreiben("V_AN", "AnsichtAnordungE", False)
        Reg.Schreiben("V_AN", "VerdecktKanten", True)
        Reg.Schreiben("V_AN", "L", 40)
        Reg.Schreiben("V_AN", "T", 30)
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")

        Assert.StartsWith(Sp.AN(0), F.Text)
        Assert.Equal(Sp.AN(8), F.AnsichtMasstabT.Text)
        ' The chosen base direction gets a border of 2 on its button: Basis VO marks
        ' AnsichtVonOben, while the front button keeps 0.
        Assert.Equal(2, F.AnsichtVonOben.FlatAppearance.BorderSize)
        Assert.Equal(0, F.AnsichtVonVorne.FlatAppearance.BorderSize)
        Assert.True(F.AnsichtWahl1.Checked And F.AnsichtWahl8.Checked)
        Assert.False(F.AnsichtWahl7.Checked Or F.AnsichtWahl10.Checked)
        Assert.Equal("1:2", F.AnsichtMasstab.Text)
        Assert.Equal("5:1", F.OptionenMasstab.Text)
        Assert.True(F.AnsichtAnordungA.Checked And F.VerdecktKanten.Checked And F.ViewAutoUpdate.Checked)
        Assert.False(F.AnsichtAnordungE.Checked Or F.AFenster.Checked)
        Assert.Equal(New Point(40, 30), F.Location)
        ' 415 is the normal width; mnuTsErw widens the form to 705 and stores TsErw.
        Assert.Equal(415, F.Width)

        ' Moved: kept. Extended: wide, kept. Pinned: on top, ESC leaves it open.
        F.Location = New Point(70, 80)
        ' The left edge is written as soon as the form moves and comes back as the text "70".
        Assert.Equal("70", Reg.Lesen("V_AN", "L"))
        F.mnuTsErw.PerformClick()
        Assert.Equal(705, F.Width)
        Assert.Equal("True", Reg.Lesen("V_AN", "TsErw"))
        F.mnuTsFix.PerformClick()
        Assert.True(F.TopMost)
        F.ESC.PerformClick()
        Assert.True(F.Visible)
        ' The second mnuTsFix click unpins the form, and only then does ESC dispose it.
        F.mnuTsFix.PerformClick()
        F.ESC.PerformClick()
        Assert.True(F.IsDisposed)

        ' Opened again: extended, at the place it was left.
        F = Umgebung.Öffnen("V_AN")
        Assert.Equal(New Point(70, 80), F.Location)
        Assert.True(F.mnuTsErw.Checked)
        F.mnuTsAus.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub V2_RichtungPlätzeUndMaßstabWerdenGespeichertUndGezeigt()
        Umgebung.Neu()
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        F.AnsichtVonLinks.PerformClick()
        ' Basis stores a two-letter code of the chosen direction: VL after AnsichtVonLinks, VO for
        ' the top button in V1.
        Assert.Equal("VL", Reg.Lesen("V_AN", "Basis"))
        Assert.Equal(2, F.AnsichtVonLinks.FlatAppearance.BorderSize)
        Assert.Equal(0, F.AnsichtVonVorne.FlatAppearance.BorderSize)
        ' Each click toggles a place: the defaults have 7 and 10 checked, so clicking 10 clears it
        ' and clicking 3 adds it, leaving 3|7 stored in ascending order.
        F.AnsichtWahl10.PerformClick()
        F.AnsichtWahl3.PerformClick()
        Assert.True(F.AnsichtWahl3.Checked)
        Assert.False(F.AnsichtWahl10.Checked)
        Assert.Equal("3|7", Reg.Lesen("V_AN", "Wahl"))
        ' The drop-down list is at least as wide as its box so that no scale entry is cut off.
        Assert.True(F.AnsichtMasstab.DropDownWidth >= F.AnsichtMasstab.Width)
        F.AnsichtMasstab.SelectedItem = "1:5"
        Assert.Equal("1:5", Reg.Lesen("V_AN", "AnsichtMasstab"))
        ' A and E exclude each other: checking A writes E as False as well as A as True.
        F.AnsichtAnordungA.Checked = True
        Assert.Equal("False", Reg.Lesen("V_AN", "AnsichtAnordungE"))
        Assert.Equal("True", Reg.Lesen("V_AN", "AnsichtAnordungA"))
    End Sub

    <Fact>
    Public Sub V3_BasisansichtUndProjizierteAnsichtenJePlatz()
        Umgebung.Neu("100,50,0")
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        F.AnsichtVonOben.PerformClick()
        ' Clicking 7 and 10 clears these defaults and clicking 1 and 8 sets them, so only places 1
        ' and 8 are projected.
        F.AnsichtWahl7.PerformClick()
        F.AnsichtWahl10.PerformClick()
        F.AnsichtWahl1.PerformClick()
        F.AnsichtWahl8.PerformClick()
        F.AnsichtMasstab.SelectedItem = "1:2"
        F.AnsichtAnordungA.Checked = True
        ' A double-click on the places runs the job as OK does.
        GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(F.AnsichtWahl, {New MouseEventArgs(MouseButtons.Left, 2, 10, 10, 0)})

        Dim L = Umgebung.Gesendet()
        ' _Top follows from the AnsichtVonOben click, and 0.5 is the factor of 1:2.
        Assert.Contains("(command ""_.VIEWBASE"" """" """" ""_O"" ""_Top"" ""_H"" ""_V"" ""_S"" 0.5 PAUSE)", L)
        ' Each projected view is placed at LASTPOINT plus its place offset: place 1 adds (-100 100
        ' 0), place 8 adds (200 0 0), and the empty command ends the projection.
        Assert.Contains("(setq p (getvar ""LASTPOINT""))(command (mapcar '+ p '(-100 100 0)))(command (mapcar '+ p '(200 0 0)))(command """")", L)
        ' (100 0 0) is the offset of place 7, so its absence shows that place 7 was cleared.
        Assert.DoesNotContain("'(100 0 0)", L)
        Zurückgesetzt("PROJECTIONTYPE", "1", "0")
        Assert.True(Zeile("SendCommand PM_Ansicht") > 0)
        Assert.False(Definitionen.LISP_ABBRUCH)
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub V3_OhneZeichnungMeldungStattBefehl()
        Umgebung.Neu()
        CAD.Starten()
        ' With the active document closed there is no drawing, so the OK click must show a
        ' message, answered through Antworten, and send no VIEWBASE.
        Definitionen.BCadObj.ActiveDocument.Close()
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        Umgebung.Antworten(DialogResult.OK)
        F.mnuTsOK0.PerformClick()
        Assert.DoesNotContain("VIEWBASE", Umgebung.Gesendet())
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub V4_ZusätzlicheAnsicht()
        Umgebung.Neu("10,10,0")
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        ' With ViewAutoUpdate unchecked, the job sets VIEWUPDATEAUTO to 0 for its run and back to
        ' 1 afterwards.
        F.ViewAutoUpdate.Checked = False
        F.AnsichtZusätzlich.PerformClick()
        Assert.Contains("(command ""_.VIEWPROJ"")", Umgebung.Gesendet())
        Zurückgesetzt("VIEWUPDATEAUTO", "0", "1")
        Assert.False(Definitionen.LISP_ABBRUCH)
    End Sub

    <Fact>
    Public Sub V5_GewählteAnsichtenNeuSkalieren()
        Umgebung.Neu()
        CAD.Starten()
        Reg.Schreiben("V_AN", "TsErw", True)
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        ' Im erweiterten Fenster liegen Maßstab und Knopf im Bild, die Liste so breit wie ihr Feld.
        Assert.True(F.OptionenMasstab.Top >= 0 And F.OptionenMasstab.Bottom < F.OptionenScale.Top)
        Assert.True(F.OptionenMasstab.DropDownWidth >= F.OptionenMasstab.Width)
        ' 2:1 gives the factor 2 passed to VIEWEDIT for each view of the selection set, taken from
        ' index i - 1 downward.
        F.OptionenMasstab.SelectedItem = "2:1"
        Assert.Equal("2:1", Reg.Lesen("V_AN", "OptionenMasstab"))
        F.OptionenScale.PerformClick()
        Assert.Contains("(command ""_.VIEWEDIT"" (ssname s (setq i (1- i))) ""_S"" 2 ""_X"")", Umgebung.Gesendet())
        Assert.True(Zeile("_.UCS _P", Zeile("SendCommand PM_AnsichtScale")) > 0)
    End Sub

    <Fact>
    Public Sub V6_ExportierenUndInDenUrsprung()
        Umgebung.Neu("5,5,0;6,6,0")
        Dim F As Ansicht = Umgebung.Öffnen("V_AN")
        ' No CAD running: the message, nothing sent.
        Umgebung.Antworten(DialogResult.OK)
        ' Without CAD the click only shows the message; BCadObj stays Nothing, so the export
        ' button does not start CAD itself.
        F.OptionenExport.PerformClick()
        Assert.Null(Definitionen.BCadObj)
        CAD.Starten()
        F.OptionenExport.PerformClick()
        Assert.Contains("(command ""_.VIEWEXPORT"")", Umgebung.Gesendet())
        F.OptionenUrsprung.PerformClick()
        Dim U = Zeile("SendCommand PM_AnsichtUrsprung")
        Assert.Contains("(command ""_.MOVE"" s """" PAUSE '(0 0 0))", Umgebung.Gesendet())
        ' The outer Zeile calls search from each job's SendCommand line: the UCS _W after the
        ' export line must come before the origin job, and a UCS _P must follow the origin job
        ' line.
        Assert.True(Zeile("_.UCS _W", Zeile("SendCommand PM_AnsichtExport")) < U And Zeile("_.UCS _P", U) > U)
        Assert.False(Definitionen.LISP_ABBRUCH)
    End Sub

    <Fact>
    Public Sub Regeln_PlatzVersatzUndMaßstabFaktor()
        ' Grid 4 x 3, base view on place 6; row 1 is above, column 4 is the far right (back view).
        Assert.Equal({-100.0, 100.0}, Ansicht.Versatz(1))
        ' These pairs follow x = 100 * (column - 2) and y = 100 * (2 - row), with four places per
        ' row and rows and columns counted from 1; place 11 is row 3, column 3, giving (100,
        ' -100).
        Assert.Equal({0.0, 100.0}, Ansicht.Versatz(2))
        Assert.Equal({-100.0, 0.0}, Ansicht.Versatz(5))
        Assert.Equal({0.0, 0.0}, Ansicht.Versatz(6))
        Assert.Equal({200.0, 0.0}, Ansicht.Versatz(8))
        Assert.Equal({-100.0, -100.0}, Ansicht.Versatz(9))
        Assert.Equal({100.0, -100.0}, Ansicht.Versatz(11))
        ' View scale: the model shrinks at 1:n and grows at n:1.
        Assert.Equal(0.5, Fu.MassStabFaktor("1:2"))
        ' The factor is the left number over the right one, read with a decimal comma: 1:2,5 is 1
        ' / 2.5 = 0.4.
        Assert.Equal(10.0, Fu.MassStabFaktor("10:1"))
        Assert.Equal(0.4, Fu.MassStabFaktor("1:2,5"))
        Assert.Equal(1.0, Fu.MassStabFaktor("1:1"))
    End Sub

End Class
