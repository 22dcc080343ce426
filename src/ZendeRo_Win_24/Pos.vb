Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>Stückliste der aktiven Zeichnung.</summary>
Public Module Pos

    ''' <summary>
    ''' Füllt StkDaten mit den Zeilen der Stückliste der aktiven Zeichnung: der Datei Name.csv neben der
    ''' Zeichnung, eine Position je Zeile ("Pos";Bez1¦ZeichnungNr¦Bez2;Stück;Volumen;Dichte;Gewicht;Material;;Bemerkung).
    ''' Ohne Datei bleibt die Liste leer.
    ''' </summary>
    Public Sub StkPosAK()
        StkDaten = New List(Of String)
        If CAD.ObjektSuchen(True) < 2 Then Exit Sub
        Dim Voll As String = BCadObj.ActiveDocument.FullName
        If Voll = "" Then Exit Sub
        Dim Datei As String = Path.ChangeExtension(Voll, ".csv")
        If File.Exists(Datei) Then
            For Each Z In File.ReadAllLines(Datei, System.Text.Encoding.UTF8)
                If Z.Split(";"c).Length >= 9 Then StkDaten.Add(Z)
            Next
        End If
    End Sub

    ''' <summary>Einheiten für Volumen, Dichte, Gewicht und Länge; "" = die des Positionstexts behalten.</summary>
    Public Function Einheiten() As Array
        Return New String() {"", "", "", ""}
    End Function

End Module
End Namespace
