Namespace ZendeRo_Win_24
''' <summary>
''' The part reference lists, text files beside the program: one part a line,
''' TeileNr;ZeichnungNr;Bezeichnung1;Bezeichnung2;TeileMaß;Länge;Breite;Höhe;KundenRefDaten.
''' </summary>
Public Module Listen

    ''' <summary>The program's own parts (RefListeProgramm.csv).</summary>
    Public Function RefListeProgrammSuchen(TeileNr As String, Meldung As Boolean) As Definitionen.PosNrSatz
        Return RefListeSuchen("RefListeProgramm.csv", TeileNr, Meldung)
    End Function

    ''' <summary>
    ''' Reads the file beside the program line by line and returns the first line whose first field
    ''' equals TeileNr exactly. An empty TeileNr, a missing file or no matching line returns the
    ''' Leer() record unchanged.
    ''' </summary>
    Private Function RefListeSuchen(Datei As String, TeileNr As String, Meldung As Boolean) As Definitionen.PosNrSatz
        Dim Satz As Definitionen.PosNrSatz = Definitionen.PosNrSatz.Leer()
        Dim Pfad As String = Reg.Lesen("Pfad", "App") & Datei
        If TeileNr <> "" And IO.File.Exists(Pfad) Then
            For Each Zeile In IO.File.ReadAllLines(Pfad)
                ' The eight extra separators give every line at least nine fields, so F(8) exists
                ' even for short lines: "A1;Z7" gives F(0) "A1", F(1) "Z7" and "" for the rest.
                Dim F() As String = (Zeile & ";;;;;;;;").Split(";"c)
                If F(0) = TeileNr Then
                    Satz.Fehler = False
                    Satz.Positionsnummer = F(0)
                    Satz.ZeichnungNr = F(1)
                    Satz.Bezeichnung1 = F(2)
                    Satz.Bezeichnung2 = F(3)
                    Satz.TeileMaß = F(4)
                    ' Measures accept "," or "." as the decimal sign, so "12,5" gives 12.5; an
                    ' empty or non-numeric field gives 0.
                    Satz.Länge = Fu.StringInDouble(F(5))
                    Satz.Breite = Fu.StringInDouble(F(6))
                    Satz.Höhe = Fu.StringInDouble(F(7))
                    Satz.KundenRefDaten = F(8)
                    Return Satz
                End If
            Next
        End If
        Return Satz
    End Function

    ''' <summary>The customer's parts (RefListeKunden.csv).</summary>
    Public Function RefListeKundenSuchen(TeileNr As String, Meldung As Boolean) As Definitionen.PosNrSatz
        Return RefListeSuchen("RefListeKunden.csv", TeileNr, Meldung)
    End Function

End Module
End Namespace
