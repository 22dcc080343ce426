Public Class SchraffurTests

    <Fact>
    Public Sub S1_ÖffnenZeigtGespeicherteWerte()
        Umgebung.Neu()
        Reg.Schreiben("Z_SR", "Abstand", "7,5")
        Reg.Schreiben("Z_SR", "Wahl", 6)
        Dim F As Schraffur = Umgebung.Öffnen("Z_SR")
        Assert.Equal(7.5D, F.Abstand.Value)
        Assert.True(F.Wahl6.Checked)
        Assert.True(F.SkizzenFaktor.Enabled)
        Assert.True(F.Visible)
    End Sub

End Class
