''' <summary>
''' Checks that Block.Tauschen replaces a block reference and that Block.Einfügen3dSolid inserts a
''' solid, both on a drawing that Zeichnung writes to a temp file with one rotated block reference
''' and one line and then opens in a started CAD, so each test calls Umgebung.Neu first and
''' Zeichnung before building its selection set.
''' </summary>
Public Class BlockTests

    ''' <summary>A drawing with a block reference to replace and a line to make the new block of.</summary>
    Private Function Zeichnung() As String
        Dim Datei = IO.Path.GetTempFileName() & ".dwg"
        ' Fields are tab-separated; the reference sits at 5,6,0 with rotation π/2, which the
        ' replacing insert command must carry as 90.
        IO.File.WriteAllLines(Datei, {"BCAD-STANDIN",
            String.Join(vbTab, {"ENT", "M", "INSERT", "0", "Alt", "5,6,0", "1.5707963267948966", "0", ""}),
            String.Join(vbTab, {"ENT", "M", "LINE", "0", "", "0,0,0;2,0,0", "0", "0", ""})})
        CAD.Starten()
        Definitionen.BCadObj.Documents.Open(Datei)
        Return Datei
    End Function

    <Theory>
    <InlineData(0, "_-insert")>
    <InlineData(2, "_BMINSERT")>
    Public Sub S8_TauschenErsetztBlockreferenzen(ProgArt As Integer, Befehl As String)
        Umgebung.Neu()
        Definitionen.Programm.ProgArtWahl = ProgArt
        Zeichnung()
        Dim M = Definitionen.BCadObj.ActiveDocument.ModelSpace
        Dim Satz = CAD.AuswahlSatzErstellen(1, 2)
        Block.Tauschen(Satz, -1, -1, "DIN912-M8", "M8x20")
        Assert.Equal(0, M.Count)
        Dim Einfügen = Umgebung.Gesendet().Split(vbLf).Single(Function(z) z.Contains(Befehl))
        Assert.Contains("Zylinderschraube", Einfügen)
        Assert.Contains("(list 5 6 0) (list 5 6 1)", Umgebung.Gesendet())
        Assert.Contains("90", Einfügen)
        Assert.Empty(IO.Directory.GetFiles(Reg.Lesen("Pfad", "Temp"), "Zylinderschraube*.dwg"))
    End Sub

    <Fact>
    Public Sub Einfügen3dSolid_MaßstabMitDezimalpunkt()
        Umgebung.Neu()
        Zeichnung()
        Block.Einfügen3dSolid(CAD.AuswahlSatzErstellen(1, 2), Skalierung:=1.5)
        ' The scale 1.5 must be written with a decimal point, even though other values in this
        ' program use a decimal comma.
        Assert.Contains("PAUSE 1.5 1.5 0 )", Umgebung.Gesendet())
    End Sub

End Class
