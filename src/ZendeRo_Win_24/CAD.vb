Imports System.IO
Imports BricscadApp

Namespace ZendeRo_Win_24
''' <summary>
''' Verbindung zum CAD-Programm: sucht oder startet es (Definitionen.BCadObj) und führt aus, was die
''' Fenster verlangen (Befehle, LISP, Systemvariablen, Punkte, Auswahlsätze, WBlock, XData).
''' </summary>
Public Module CAD

    Private Const ProgId As String = "BricscadApp.AcadApplication"

    ' XData-Anwendungsnamen
    Private Const AppTeileNr As String = "ASK_TEILENR"
    Private Const AppZeichNr As String = "ASK_ZEICHNR"
    Private Const AppZahnrad As String = "ASK_ZAHNRAD"
    Private Const AppMaßstab As String = "ASK_MASSSTAB"
    Private Const AppPosNr As String = "ASK_POSNR"

    ' AltParameterSichern/-Setzen: alte Werte in der Reihenfolge des ersten Setzens
    Private Sichern As Boolean
    Private ReadOnly AltWerte As New List(Of KeyValuePair(Of String, Object))

    Private Function Dok() As AcadDocument
        Return BCadObj.ActiveDocument
    End Function

    '---------------------------------------------------------------- Verbindung

    ''' <summary>0 = CAD läuft nicht, 1 = läuft ohne Zeichnung, 2 = läuft mit aktiver Zeichnung.
    ''' Verbinden = ein laufendes CAD suchen, wenn noch keins bekannt ist.</summary>
    Public Function ObjektSuchen(Verbinden As Boolean) As Integer
        If BCadObj IsNot Nothing Then
            Try
                Dim n As Integer = BCadObj.Documents.Count       ' beendetes CAD gibt hier einen Fehler
            Catch ex As Exception
                BCadObj = Nothing
            End Try
        End If
        If BCadObj Is Nothing AndAlso Verbinden Then
            Try
                BCadObj = GetObject(, ProgId)
            Catch ex As Exception
                BCadObj = Nothing
            End Try
        End If
        If BCadObj Is Nothing Then Return 0
        If BCadObj.Documents.Count = 0 Then Return 1
        Return 2
    End Function

    ''' <summary>Startet das CAD (wenn es nicht läuft), zeigt es und sorgt für eine Zeichnung.</summary>
    Public Sub Starten()
        If ObjektSuchen(True) = 0 Then BCadObj = CreateObject(ProgId)
        BCadObj.Visible = True
        If BCadObj.Documents.Count = 0 Then BCadObj.Documents.Add()
    End Sub

    ''' <summary>Sucht oder startet das CAD; False (mit Meldung Sp.CAD(5), wenn MeldungAnzeigen),
    ''' wenn eine Zeichnung gebraucht wird und keine offen ist. Setzt LISP_ABBRUCH zurück.</summary>
    Public Function Start(ZeichnungErforderlich As Boolean, MeldungAnzeigen As Boolean, Optional Aufrufer As Object = Nothing) As Boolean
        LISP_ABBRUCH = False
        If ObjektSuchen(True) = 0 Then
            Try
                Starten()
            Catch ex As Exception
                BCadObj = Nothing
            End Try
        End If
        Dim Stand As Integer = ObjektSuchen(False)
        If Stand = 0 OrElse (ZeichnungErforderlich AndAlso Stand < 2) Then
            If MeldungAnzeigen Then MsgBox(Sp.CAD(5), MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function

    ''' <summary>True, wenn das CAD mit einer Zeichnung läuft, sonst Meldung Sp.CAD(5).</summary>
    Public Function BcadGestartetMitAnzeige() As Boolean
        If ObjektSuchen(True) = 2 Then Return True
        MsgBox(Sp.CAD(5), MsgBoxStyle.Information)
        Return False
    End Function

    ''' <summary>Öffnet die Zeichnung oder macht sie aktiv, wenn sie schon offen ist.</summary>
    Public Sub DocOpen(Datei As String)
        For i As Integer = 0 To BCadObj.Documents.Count - 1
            If String.Equals(BCadObj.Documents.Item(i).FullName, Datei, StringComparison.OrdinalIgnoreCase) Then
                BCadObj.Documents.Item(i).Activate()
                Return
            End If
        Next
        BCadObj.Documents.Open(Datei)
    End Sub

    ''' <summary>CAD-Fenster nach vorn.</summary>
    Public Sub VorderGrund()
        BCadObj.Visible = True
        Try
            AppActivate(BCadObj.Caption)
        Catch ex As Exception
        End Try
    End Sub

    '---------------------------------------------------------------- Befehle und LISP

    ''' <summary>Sendet einen Befehl oder LISP-Ausdruck; Warten = bis die Befehlszeile frei ist.</summary>
    Public Sub CommandSend(Befehl As String, Warten As Boolean)
        Dok.SendCommand(Befehl & vbCr)
        If Warten Then
            Do While CInt(Dok.GetVariable("CMDACTIVE")) <> 0
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Loop
        End If
    End Sub

    ''' <summary>Bricht den laufenden Befehl ab (ESC).</summary>
    Public Sub BefehlAbbruch(Warten As Boolean)
        Dok.SendCommand(ChrW(27) & ChrW(27))
    End Sub

    ''' <summary>
    ''' Lädt die Funktion (Code = "(defun ...)") und ruft sie auf; Aufruf ist "(FUNKTION)" oder der Name
    ''' eines C:-Befehls. Interaktiv = CAD nach vorn. AbbruchPrüfen: ist danach noch ein Befehl aktiv
    ''' (CMDACTIVE &lt;&gt; 0), gilt der Lauf als abgebrochen: ESC und LISP_ABBRUCH = True.
    ''' LISP_BMINSERT_ANFANG/_ENDE = Anzahl der Objekte im Bereich vorher/nachher. b3, b4 ungenutzt.
    ''' </summary>
    Public Sub LispCodeStart(Code As String, Aufruf As String, Interaktiv As Boolean, AbbruchPrüfen As Boolean, b3 As Boolean, b4 As Boolean)
        LISP_ENDE = False
        LISP_BMINSERT_ANFANG = LetztesElementIndex()
        If Interaktiv Then VorderGrund()
        Dok.SendCommand(Code & vbCr)
        Dok.SendCommand(Aufruf & vbCr)
        If AbbruchPrüfen AndAlso CInt(Dok.GetVariable("CMDACTIVE")) <> 0 Then
            BefehlAbbruch(False)
            LISP_ABBRUCH = True
        End If
        LISP_BMINSERT_ENDE = LetztesElementIndex()
        LISP_ENDE = True
    End Sub

    Public Sub ZoomGrenzen(Warten As Boolean)
        CommandSend("_.ZOOM _E", Warten)
    End Sub

    Public Sub Regen()
        CommandSend("_.REGEN", False)
    End Sub

    '---------------------------------------------------------------- Zurück (Undo) und BKS

    Public Sub ZurückAnfang()
        Dok.StartUndoMark()
    End Sub

    Public Sub ZurückEnde()
        Dok.EndUndoMark()
    End Sub

    Public Sub ZurückMarkierungSetzen()
        CommandSend("_.UNDO _M", False)
    End Sub

    Public Sub ZurückZurMarkierung()
        CommandSend("_.UNDO _B", False)
    End Sub

    ''' <summary>Weltkoordinatensystem setzen; BksSetzen holt das vorige BKS zurück.</summary>
    Public Sub BksSichernWsetzen()
        CommandSend("_.UCS _W", False)
    End Sub

    Public Sub BksSetzen()
        CommandSend("_.UCS _P", False)
    End Sub

    '---------------------------------------------------------------- Systemvariablen

    ''' <summary>Ab hier merkt ParameterSet den alten Wert jeder Variable (den ersten).</summary>
    Public Sub AltParameterSichern()
        AltWerte.Clear()
        Sichern = True
    End Sub

    ''' <summary>Setzt die gemerkten Werte in umgekehrter Reihenfolge zurück.</summary>
    Public Sub AltParameterSetzen()
        Sichern = False
        For i As Integer = AltWerte.Count - 1 To 0 Step -1
            Try
                Dok.SetVariable(AltWerte(i).Key, AltWerte(i).Value)
            Catch ex As Exception
            End Try
        Next
        AltWerte.Clear()
    End Sub

    ''' <summary>Setzt die Systemvariable, umgewandelt in ihren eigenen Typ (Short, Integer, Double, String).</summary>
    Public Sub ParameterSet(Name As String, Wert As Object)
        Dim Alt As Object = ParameterGet(Name)
        If Alt IsNot Nothing Then
            If Sichern AndAlso Not AltWerte.Exists(Function(p) String.Equals(p.Key, Name, StringComparison.OrdinalIgnoreCase)) Then
                AltWerte.Add(New KeyValuePair(Of String, Object)(Name, Alt))
            End If
            Select Case True
                Case TypeOf Alt Is Short : Wert = CShort(Wert)
                Case TypeOf Alt Is Integer : Wert = CInt(Wert)
                Case TypeOf Alt Is Double : Wert = CDbl(Wert)
                Case TypeOf Alt Is String : Wert = CStr(Wert)
            End Select
        End If
        Dok.SetVariable(Name, Wert)
    End Sub

    ''' <summary>Wert der Systemvariable, Nothing wenn es sie nicht gibt.</summary>
    Public Function ParameterGet(Name As String) As Object
        Try
            Return Dok.GetVariable(Name)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Text in der Statuszeile (MODEMACRO); "" löscht ihn.</summary>
    Public Sub StatusAnzeige(Text As String, b1 As Boolean, b2 As Boolean)
        Try
            Dok.SetVariable("MODEMACRO", Text.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " "))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Text in die Befehlszeile.</summary>
    Public Sub Prompt(Text As String, b1 As Boolean, Optional b2 As Boolean = False)
        Dok.Utility.Prompt(Text)
    End Sub

    '---------------------------------------------------------------- Punkte und Bereich

    ''' <summary>Punkt vom Benutzer (Double(2)); Nothing bei ESC, Enter oder rechter Maustaste.</summary>
    Public Function GetPoint(Basis As Object, Meldung As String) As Object
        Try
            If Basis Is Nothing Then Return Dok.Utility.GetPoint(, Meldung)
            Return Dok.Utility.GetPoint(Basis, Meldung)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>Der aktive Bereich (Modell oder Papier).</summary>
    Public Function Bereich() As Object
        If Dok.ActiveSpace = AcActiveSpace.acModelSpace Then Return Dok.ModelSpace
        Return Dok.PaperSpace
    End Function

    ''' <summary>Anzahl der Objekte im Bereich: Bereich.Item(LetztesElementIndex - 1) ist das neueste.</summary>
    Public Function LetztesElementIndex() As Integer
        Return Bereich.Count
    End Function

    '---------------------------------------------------------------- Auswahlsätze

    Private Function NeuerSatz(Name As String) As AcadSelectionSet
        Try
            Dok.SelectionSets.Item(Name).Delete()
        Catch ex As Exception
        End Try
        Return Dok.SelectionSets.Add(Name)
    End Function

    ''' <summary>Auswahl am Bildschirm, wahlweise nur ein Objekttyp (DXF-Name, z.B. "INSERT"); nie Nothing.</summary>
    Public Function AuswahlsatzFenster(Optional Typ As String = "") As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerSatz("ZendeRo_Fenster")
        Try
            If Typ = "" Then
                Satz.SelectOnScreen()
            Else
                Satz.SelectOnScreen(New Short() {0}, New Object() {Typ})
            End If
        Catch ex As Exception
        End Try
        Return Satz
    End Function

    ''' <summary>Alle Objekte dieses Typs in der Zeichnung.</summary>
    Public Function AuswahlsatzAlles(Typ As String) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerSatz("ZendeRo_Alles")
        Satz.Select(AcSelect.acSelectionSetAll, , , New Short() {0}, New Object() {Typ})
        Return Satz
    End Function

    ''' <summary>Objekte Anfang bis Ende - 1 des Bereichs (wie LetztesElementIndex gezählt);
    ''' -1 = vom ersten / bis zum letzten.</summary>
    Public Function AuswahlSatzErstellen(Anfang As Integer, Ende As Integer) As AcadSelectionSet
        Dim Satz As AcadSelectionSet = NeuerSatz("ZendeRo_Bereich")
        If Anfang < 0 Then Anfang = 0
        If Ende < 0 Then Ende = LetztesElementIndex()
        Dim Ents As New List(Of Object)
        For i As Integer = Anfang To Ende - 1
            Ents.Add(Bereich.Item(i))
        Next
        If Ents.Count > 0 Then Satz.AddItems(Ents.ToArray)
        Return Satz
    End Function

    ''' <summary>Löscht die Objekte Von bis Bis - 1 des Bereichs.</summary>
    Public Sub AuswahlsatzLöschen(Von As Integer, Bis As Integer)
        For i As Integer = Bis - 1 To Von Step -1
            Bereich.Item(i).Delete()
        Next
    End Sub

    ''' <summary>
    ''' Schreibt die Objekte des Satzes als Zeichnung Pfad &amp; Name &amp; ".dwg" (Pfad "" = Pfad/Temp).
    ''' Basis (Punkt) wird Nullpunkt der neuen Zeichnung; die Objekte bleiben in der Zeichnung.
    ''' Ohne Satz: Bereich-Objekte Anfang bis Ende (siehe AuswahlSatzErstellen). Der 7. Wert ist ungenutzt.
    ''' </summary>
    Public Sub AddWBlock(Satz As AcadSelectionSet, Anfang As Integer, Ende As Integer, Pfad As String, Name As String,
                         Optional Basis As Object = Nothing, Optional b7 As Boolean = False)
        If Pfad = "" Then Pfad = CStr(Reg.Lesen("Pfad", "Temp"))
        If Satz Is Nothing Then Satz = AuswahlSatzErstellen(Anfang, Ende)
        Dim Null As Double() = {0, 0, 0}
        If Basis IsNot Nothing Then
            For i As Integer = 0 To Satz.Count - 1
                Satz.Item(i).Move(Basis, Null)
            Next
        End If
        Dok.Wblock(Pfad & Name & ".dwg", Satz)
        If Basis IsNot Nothing Then
            For i As Integer = 0 To Satz.Count - 1
                Satz.Item(i).Move(Null, Basis)
            Next
        End If
    End Sub

    ''' <summary>Kopiert das Schraffurmuster "ASK Raute.pat" aus Pfad/App in den Support-Ordner
    ''' des CAD (ROAMABLEROOTPREFIX &amp; "Support"). Ohne Muster geschieht nichts.</summary>
    Public Sub VorlagenSchraffKopieren()
        If ObjektSuchen(True) < 2 Then
            MsgBox(Sp.CAD(5), MsgBoxStyle.Information)
            Return
        End If
        Dim Quelle As String = CStr(Reg.Lesen("Pfad", "App")) & "ASK Raute.pat"
        If Not File.Exists(Quelle) Then Return
        Dim Ziel As String = Path.Combine(CStr(ParameterGet("ROAMABLEROOTPREFIX")), "Support")
        Directory.CreateDirectory(Ziel)
        File.Copy(Quelle, Path.Combine(Ziel, "ASK Raute.pat"), True)
    End Sub

    '---------------------------------------------------------------- Geometrie (Zeilen = Punkte, Spalten 0..2 = X, Y, Z)

    Public Function Distance(P As Double(,), i As Integer, j As Integer) As Double
        Return Math.Sqrt((P(j, 0) - P(i, 0)) ^ 2 + (P(j, 1) - P(i, 1)) ^ 2 + (P(j, 2) - P(i, 2)) ^ 2)
    End Function

    ''' <summary>Winkel von Zeile i nach Zeile j in der XY-Ebene, Bogenmaß 0..2π.</summary>
    Public Function Angle(P As Double(,), i As Integer, j As Integer) As Double
        Dim w As Double = Math.Atan2(P(j, 1) - P(i, 1), P(j, 0) - P(i, 0))
        If w < 0 Then w += 2 * Math.PI
        Return w
    End Function

    ''' <summary>Punkt im Abstand und Winkel (Bogenmaß) von Zeile aus.</summary>
    Public Function Polar(P As Double(,), Zeile As Integer, Winkel As Double, Abstand As Double) As Double()
        Return {P(Zeile, 0) + Abstand * Math.Cos(Winkel), P(Zeile, 1) + Abstand * Math.Sin(Winkel), P(Zeile, 2)}
    End Function

    ''' <summary>Linie von Zeile i nach Zeile j im Bereich (die letzten zwei Werte sind ungenutzt).</summary>
    Public Sub AddLine(P As Double(,), i As Integer, j As Integer, Optional b4 As Integer = 0, Optional b5 As Integer = 0)
        Bereich.AddLine(New Double() {P(i, 0), P(i, 1), P(i, 2)}, New Double() {P(j, 0), P(j, 1), P(j, 2)})
    End Sub

    ''' <summary>Polylinie durch die Zeilen Von bis Bis (einschließlich).</summary>
    Public Sub AddLwPolyline(P As Double(,), Von As Integer, Bis As Integer, Geschlossen As Boolean)
        Dim Ecken((Bis - Von + 1) * 2 - 1) As Double
        For i As Integer = Von To Bis
            Ecken((i - Von) * 2) = P(i, 0)
            Ecken((i - Von) * 2 + 1) = P(i, 1)
        Next
        Dim Pl As Object = Bereich.AddLightWeightPolyline(Ecken)
        If Geschlossen Then Pl.Closed = True
    End Sub

    '---------------------------------------------------------------- XData (ASK_*)

    Private Sub XDatenSchreiben(Ent As Object, App As String, Werte As List(Of Object))
        Dok.RegisteredApplications.Add(App)
        Dim Codes(Werte.Count) As Short
        Dim Daten(Werte.Count) As Object
        Codes(0) = 1001
        Daten(0) = App
        For i As Integer = 0 To Werte.Count - 1
            Select Case True
                Case TypeOf Werte(i) Is Double : Codes(i + 1) = 1040
                Case TypeOf Werte(i) Is Short : Codes(i + 1) = 1070
                Case Else : Codes(i + 1) = 1000
            End Select
            Daten(i + 1) = Werte(i)
        Next
        Ent.SetXData(Codes, Daten)
    End Sub

    ''' <summary>Die Werte nach dem Anwendungsnamen, Nothing wenn das Objekt keine hat.</summary>
    Private Function XDatenLesen(Ent As Object, App As String) As Object()
        Dim Codes As Object = Nothing, Daten As Object = Nothing
        Ent.GetXData(App, Codes, Daten)
        If Daten Is Nothing Then Return Nothing
        Dim Werte(UBound(Daten) - 1) As Object
        Array.Copy(Daten, 1, Werte, 0, Werte.Length)
        Return Werte
    End Function

    Private Function Texte(Daten() As String) As List(Of Object)
        Dim L As New List(Of Object)
        If Daten IsNot Nothing Then
            For Each s As String In Daten
                L.Add(s & "")
            Next
        End If
        Return L
    End Function

    ''' <summary>Teile-Nr., Teilemaß und die Maße Länge, Breite, Höhe.</summary>
    Public Sub ASK_TeileNrSchreiben(Ent As Object, TeileNr As String, TeileMaß As String, Länge As Double, Breite As Double, Höhe As Double)
        XDatenSchreiben(Ent, AppTeileNr, New List(Of Object) From {TeileNr & "", TeileMaß & "", Länge, Breite, Höhe})
    End Sub

    ''' <summary>Zeichnungsdaten (Name, Bezeichnung 1/2, Wärmebehandlung, Oberfläche, Maßstab, Werkstoff, Gewicht).</summary>
    Public Sub ASK_ZeichNrSchreiben(Ent As Object, Daten() As String)
        XDatenSchreiben(Ent, AppZeichNr, Texte(Daten))
    End Sub

    Public Sub ASK_ZahnradInfoSchreiben(Ent As Object, Daten() As String)
        XDatenSchreiben(Ent, AppZahnrad, Texte(Daten))
    End Sub

    Public Sub ASK_MaßstabSchreiben(Ent As Object, Maßstab As Double)
        XDatenSchreiben(Ent, AppMaßstab, New List(Of Object) From {Maßstab})
    End Sub

    ''' <summary>Schreibt alle Felder des Satzes (Reihenfolge wie in Definitionen.PosNrSatz, ohne Fehler).</summary>
    Public Sub ASK_PosNrSchreiben(Ent As Object, Satz As PosNrSatz)
        With Satz
            XDatenSchreiben(Ent, AppPosNr, New List(Of Object) From {
                .Positionsnummer & "", .Bezeichnung1 & "", .Bezeichnung2 & "", .ZeichnungNr & "", .TeileMaß & "",
                .Stückzahl, .Volumen, .Dichte, .Gewicht,
                .VolumenEinheit & "", .DichteEinheit & "", .GewichtsEinheit & "", .LängenEinheit & "",
                .Material & "", .Bemerkung & "", .Länge, .Breite, .Höhe, .KundenRefDaten & ""})
        End With
    End Sub

    ''' <summary>Positionsdaten des Objekts; ohne Daten Fehler = True (alle Texte "").</summary>
    Public Function ASK_PosNrLesen(Ent As Object) As PosNrSatz
        Dim Satz As PosNrSatz = PosNrSatz.Leer()
        Try
            Dim W As Object() = XDatenLesen(Ent, AppPosNr)
            If W Is Nothing OrElse W.Length < 19 Then Return Satz
            Satz.Positionsnummer = CStr(W(0))
            Satz.Bezeichnung1 = CStr(W(1))
            Satz.Bezeichnung2 = CStr(W(2))
            Satz.ZeichnungNr = CStr(W(3))
            Satz.TeileMaß = CStr(W(4))
            Satz.Stückzahl = CShort(W(5))
            Satz.Volumen = CDbl(W(6))
            Satz.Dichte = CDbl(W(7))
            Satz.Gewicht = CDbl(W(8))
            Satz.VolumenEinheit = CStr(W(9))
            Satz.DichteEinheit = CStr(W(10))
            Satz.GewichtsEinheit = CStr(W(11))
            Satz.LängenEinheit = CStr(W(12))
            Satz.Material = CStr(W(13))
            Satz.Bemerkung = CStr(W(14))
            Satz.Länge = CDbl(W(15))
            Satz.Breite = CDbl(W(16))
            Satz.Höhe = CDbl(W(17))
            Satz.KundenRefDaten = CStr(W(18))
            Satz.Fehler = False
        Catch ex As Exception
            Return PosNrSatz.Leer()
        End Try
        Return Satz
    End Function

End Module
End Namespace
