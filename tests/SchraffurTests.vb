''' <summary>
''' Tests the hatching window opened under key "Z_SR" by reading its controls, its saved settings,
''' the files handed to xdg-open and the lines the CAD side logged. Every test starts with
''' Umgebung.Neu, which disposes open windows, resets the settings to the program's defaults and
''' sets the pick points for the next run as semicolon-separated triples. Changing
''' BCAD_STANDIN_POINTS partway through a test sets the points for the following run. Klicken is
''' used instead of PerformClick wherever the window reacts to ItemClicked.
''' </summary>
Public Class SchraffurTests

    ''' <summary>
    ''' Copies the model space of the active document into a list by index, so tests can count its
    ''' objects and read their properties late-bound. It needs Definitionen.BCadObj, which Neu
    ''' clears, so it is called only after an OK click.
    ''' </summary>
    Private Function Modell() As List(Of Object)
        Dim M = Definitionen.BCadObj.ActiveDocument.ModelSpace
        Return Enumerable.Range(0, M.Count).Select(Function(i) CObj(M.Item(i))).ToList()
    End Function

    <Fact>
    Public Sub S1_ÖffnenZeigtGespeicherteWerteUndBehältDieLage()
        Umgebung.Neu()
        ' Settings are written before the window opens, so the window must pick them up while
        ' loading. The comma in "7,5" must come back as 7.5.
        Reg.Schreiben("Z_SR", "Abstand", "7,5")
        Reg.Schreiben("Z_SR", "Wahl", 6)
        Reg.Schreiben("Z_SR", "L", 120)
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        Assert.Equal(7.5D, F.Abstand.Value)
        Assert.True(F.Wahl6.Checked)
        Assert.True(F.SkizzenFaktor.Enabled)
        Assert.Equal(Sp.SRA(5), F.Abstand_T.Text)
        Assert.True(F.TT.Active)
        Assert.Equal(120, F.Left)
        ' Closing the window must store its new left edge under "L", and the reopened window must
        ' use that value.
        F.Left = 150
        F.Close()
        Assert.Equal(150, CInt(Reg.Lesen("Z_SR", "L")))

        Reg.Schreiben("O_EI", "mTT", False)
        F = Umgebung.Öffnen("Z_SR")
        Assert.False(F.TT.Active)
        Assert.Equal(150, F.Left)
    End Sub

    <Fact>
    Public Sub S1_FensterleisteErweitertHeftetAnUndSchließt()
        Umgebung.Neu()
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        ' The window opens at 335 wide and the extend item widens it to 600. While the window is
        ' pinned, ESC leaves it open, and only mnuTsAus disposes it.
        Assert.Equal(335, F.Width)
        F.mnuTsErw.PerformClick()
        Assert.Equal(600, F.Width)
        F.mnuTsFix.PerformClick()
        Assert.True(F.TopMost)
        F.ESC.PerformClick()
        Assert.True(F.Visible)
        F.mnuTsAus.PerformClick()
        Assert.True(F.IsDisposed)
    End Sub

    <Fact>
    Public Sub S1_HilfeÖffnetDieSeiteDesFensters()
        Umgebung.Neu()
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        F.mnuTsHilf.PerformClick()
        Fu.Anhalten(1)
        ' Geöffnet receives the path passed to xdg-open and then that file's text, so StartsWith
        ' checks which help page was opened.
        Assert.StartsWith(Reg.Lesen("Pfad", "App") & "schraffur.html", IO.File.ReadAllText(Umgebung.Geöffnet))
    End Sub

    <Fact>
    Public Sub S2_StilWählenStelltVorschauFelderUndWinkel()
        Umgebung.Neu()
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        Umgebung.Klicken(F.Wahl2)
        Assert.Equal(135D, F.Winkel.Value)
        ' The settings store the angle as the text "135", not as a number.
        Assert.Equal("135", Reg.Lesen("Z_SR", "Winkel"))
        Umgebung.Klicken(F.Wahl4)
        Assert.True(F.Wahl4.Checked And Not F.Wahl2.Checked)
        Assert.False(F.Abstand.Enabled)
        ' InfoBild.Tag holds the path of the preview picture, so each style choice can be checked
        ' by its file name.
        Assert.EndsWith("Schraffur_01.wmf", F.InfoBild.Tag)
        Umgebung.Klicken(F.Wahl6)
        Assert.EndsWith("Schraffur_03.wmf", F.InfoBild.Tag)
        Assert.True(F.SkizzenFaktor.Enabled And Not F.Winkel.Enabled)
        Assert.Equal("6", Reg.Lesen("Z_SR", "Wahl"))
        F.Abstand.Value = 4.5D
        Assert.Equal("4,5", Reg.Lesen("Z_SR", "Abstand"))
    End Sub

    <Fact>
    Public Sub S3_SchraffiertEinmalMitVariablenUndStelltSieZurück()
        Umgebung.Neu("10,20,0")
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        F.Abstand.Value = 2D
        CAD.Starten()
        ' The stand-in draws no hatch: a line stands in for the newest object, which gets the scale.
        Dim Neuestes = Definitionen.BCadObj.ActiveDocument.ModelSpace.AddLine({0.0, 0.0, 0.0}, {1.0, 1.0, 0.0})
        F.mnuTsOK0.PerformClick()
        Dim Typen As Object = Nothing, Werte As Object = Nothing
        Neuestes.GetXData("ASK_MASSSTAB", Typen, Werte)
        ' Werte(1) is the value stored in the ASK_MASSSTAB XData, which is the Abstand of 2.
        Assert.Equal(2.0, CDbl(Werte(1)))
        Dim L = Umgebung.Gesendet()
        Assert.Contains("SetVariable CLAYER 08_NZ", L)
        Assert.Contains("SetVariable HPNAME _USER", L)
        ' Carriage returns are removed so the check works with either line ending. The trailing
        ' line feed stops "2" from also matching a longer number.
        Assert.Contains("SetVariable HPSPACE 2" & vbLf, L.Replace(vbCr, ""))
        Assert.Contains("SetVariable HPANG 0.785398", L)
        Assert.Contains("SetVariable OSMODE 0", L)
        Assert.Contains("(command""_hatch""(list 10 20 0)"""")", L)
        ' Once the run ends, the program must restore the variables it changed. The Replace calls
        ' remove the CLAYER, OSMODE and HPANG restores, so the check does not depend on where they
        ' appear among the others.
        Assert.EndsWith("SetVariable HPSPACE 1" & vbLf & "SetVariable HPNAME ANSI31" & vbLf & "SetVariable HPDOUBLE 0" & vbLf &
                        "SetVariable HPBACKGROUNDCOLOR ." & vbLf & "SendCommand _.UCS _P" & vbLf & "EndUndoMark",
                        L.Replace(vbCr, "").Substring(L.Replace(vbCr, "").IndexOf("SetVariable HPSPACE 1")).Replace("SetVariable CLAYER 0" & vbLf, "").Replace("SetVariable OSMODE 4133" & vbLf, "").Replace("SetVariable HPANG 0" & vbLf, "").TrimEnd())
        Assert.True(F.Visible)
    End Sub

    <Fact>
    Public Sub S3_WiederholtBisDerPunktAbgebrochenWird()
        Umgebung.Neu("1,1,0;2,2,0")
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        Umgebung.Klicken(F.Wahl5)
        F.mnuTsOK1.PerformClick()
        Dim L = Umgebung.Gesendet()
        ' Two preset points give two _gradient commands, one per point, before the repetition
        ' stops.
        Assert.Equal(2, L.Split(vbLf).Count(Function(z) z.Contains("_gradient")))
        Assert.Contains("(list 2 2 0)", L)
        ' A second run starts again: the abort flag of the first does not stop it.
        Environment.SetEnvironmentVariable("BCAD_STANDIN_POINTS", "3,3,0")
        F.mnuTsOK0.PerformClick()
        Assert.Contains("(list 3 3 0)", Umgebung.Gesendet())
    End Sub

    <Fact>
    Public Sub S4_SkizzenlinieWirdPolylinieOhneHilfslinien()
        ' Three points must give one polyline and leave no helper lines in the model space.
        Umgebung.Neu("0,0,0;10,0,0;10,10,0")
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        Umgebung.Klicken(F.Wahl6)
        F.SkizzenFaktor.Value = 2D
        F.mnuTsOK0.PerformClick()
        Dim Objekte = Modell()
        Assert.Single(Objekte)
        Assert.Equal("AcDbPolyline", Objekte(0).ObjectName)
        Assert.Equal("06_NZ", Objekte(0).Layer)
        Assert.Contains("SetVariable OSMODE 512", Umgebung.Gesendet())
        ' Repeated: a single click ends without a line, and the next line keeps the one before it.
        Environment.SetEnvironmentVariable("BCAD_STANDIN_POINTS", "5,5,0;;0,0,0;10,0,0;;20,0,0;30,0,0;;")
        F.mnuTsOK1.PerformClick()
        Objekte = Modell()
        Assert.Equal({"AcDbPolyline", "AcDbPolyline", "AcDbPolyline"}, Objekte.Select(Function(O) CStr(O.ObjectName)))
        Assert.Equal({0.0, 0.0, 0.0}, Objekte(1).InsertionPoint)
        Assert.Equal({20.0, 0.0, 0.0}, Objekte(2).InsertionPoint)
    End Sub

    <Fact>
    Public Sub S5_MassstabFensterSetztKnopfUndAbstand()
        Umgebung.Neu("5,5,0")
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        F.mnuTMassStab.PerformClick()
        ' Öffnen returns the newest open form with key "O_MA", which here is the window opened by
        ' the menu click.
        Dim M As Massstab = Umgebung.Öffnen("O_MA")
        M.Liste.SelectedItem = "1:2"
        M.OK.PerformClick()
        Assert.Equal("1:2", F.mnuTMassStab.Text)
        F.mnuTsOK0.PerformClick()
        Assert.Contains("SetVariable HPSPACE 7" & vbLf, Umgebung.Gesendet().Replace(vbCr, ""))
    End Sub

    <Fact>
    Public Sub S6_MusterKopierenVorschauZoomenUndVideo()
        Umgebung.Neu()
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        CAD.Starten()
        Dim Ziel = IO.Path.Combine(CAD.ParameterGet("ROAMABLEROOTPREFIX"), "Support", "ASK Raute.pat")
        ' The file is deleted first, so its existence afterwards proves that SchraffLaden copied
        ' it.
        IO.File.Delete(Ziel)
        F.SchraffLaden.PerformClick()
        Assert.True(IO.File.Exists(Ziel))
        Umgebung.Klick(F.InfoBild)
        ' Single fails if clicking the picture opened no ZoomWmf window, or more than one.
        Assert.NotNull(Application.OpenForms.OfType(Of ZoomWmf).Single().Bild.Image)
        F.mnuStVideo.PerformClick()
        Dim Seite = IO.File.ReadAllText(Umgebung.Geöffnet)
        Assert.Contains("<title>" & F.Text & "</title>", Seite)
        Assert.Contains("2D Schnittdarstellung mit Gewinden und Schraffur</h1>", Seite)
        ' The xdg-open script copies the page's text at the moment it is called, so the page can
        ' still be checked after the temporary file is gone.
        Assert.False(IO.File.Exists(Reg.Lesen("Pfad", "Temp") & "Video.html"))
    End Sub

    <Fact>
    Public Sub S7_OhneZeichnungMeldungUndKeineÄnderung()
        Umgebung.Neu("1,1,0")
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        CAD.Starten()
        Definitionen.BCadObj.ActiveDocument.Close()
        Dim Vorher = Umgebung.Gesendet()
        ' The timer answers the message box that appears when there is no drawing. The test then
        ' expects nothing more in the log and exactly one answered dialog.
        Umgebung.Antworten(DialogResult.OK)
        F.mnuTsOK0.PerformClick()
        Assert.Equal(Vorher, Umgebung.Gesendet())
        Assert.Equal(1, Umgebung.Beantwortet)
        Assert.True(F.Visible)
    End Sub

End Class
