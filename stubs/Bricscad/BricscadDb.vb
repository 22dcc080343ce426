' Stand-in für das CAD-Programm (Host), nicht das echte Programm: Layer, Bereiche und Objekte im
' Speicher; eine "Zeichnungsdatei" ist hier eine Textdatei (siehe Modul Datei unten).
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports BricscadApp

Namespace BricscadDb

    Public Class AcadLayers
        Private ReadOnly Dok As AcadDocument
        Friend ReadOnly Liste As New List(Of AcadLayer) From {New AcadLayer("0")}

        Friend Sub New(D As AcadDocument)
            Dok = D
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>Layer nach Index oder Name; ein fehlender Name gibt einen Fehler.</summary>
        Public Function Item(Index As Object) As AcadLayer
            If TypeOf Index Is String Then
                Dim L = Suchen(CStr(Index))
                If L Is Nothing Then Throw New ArgumentException("Layer fehlt: " & CStr(Index))
                Return L
            End If
            Return Liste(CInt(Index))
        End Function

        ''' <summary>Legt den Layer an; ein vorhandener wird nur zurückgegeben.</summary>
        Public Function Add(Name As String) As AcadLayer
            Dim L = Suchen(Name)
            If L Is Nothing Then
                L = New AcadLayer(Name)
                Liste.Add(L)
                Dok.Geändert = True
            End If
            Return L
        End Function

        Friend Function Suchen(Name As String) As AcadLayer
            For Each L In Liste
                If String.Equals(L.Name, Name, StringComparison.OrdinalIgnoreCase) Then Return L
            Next
            Return Nothing
        End Function
    End Class

    Public Class AcadLayer
        Public ReadOnly Property Name As String
        Public Property LayerOn As Boolean = True

        Friend Sub New(N As String)
            Name = N
        End Sub
    End Class

    ''' <summary>Ein Bereich (Modell oder Papier) mit seinen Objekten.</summary>
    Public Class AcadBlock
        Friend ReadOnly Dok As AcadDocument
        Friend ReadOnly Liste As New List(Of AcadEntity)

        Friend Sub New(D As AcadDocument)
            Dok = D
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Item(Index As Integer) As AcadEntity
            Return Liste(Index)
        End Function

        Public Function AddLine(StartPoint As Object, EndPoint As Object) As AcadEntity
            Return Neu("LINE", {Datei.Kopie(StartPoint), Datei.Kopie(EndPoint)})
        End Function

        ''' <summary>Eckpunkte als x,y-Paare hintereinander.</summary>
        Public Function AddLightWeightPolyline(VerticesList As Object) As AcadEntity
            Dim A = CType(VerticesList, Double())
            Dim P As New List(Of Double())
            For I = 0 To A.Length - 2 Step 2
                P.Add(New Double() {A(I), A(I + 1), 0})
            Next
            Return Neu("LWPOLYLINE", P.ToArray)
        End Function

        Friend Function Neu(Typ As String, Punkte As Double()()) As AcadEntity
            Dim E As New AcadEntity(Me, Typ) With {.Layer = CStr(Dok.GetVariable("CLAYER"))}
            E.Punkte.AddRange(Punkte)
            Liste.Add(E)
            Dok.Geändert = True
            Return E
        End Function
    End Class

    Public Class AcadModelSpace
        Inherits AcadBlock
        Friend Sub New(D As AcadDocument)
            MyBase.New(D)
        End Sub
    End Class

    Public Class AcadPaperSpace
        Inherits AcadBlock
        Friend Sub New(D As AcadDocument)
            MyBase.New(D)
        End Sub
    End Class

    ''' <summary>Ein Objekt; Typ ist der DXF-Name (LINE, LWPOLYLINE, INSERT, HATCH, MULTILEADER ...).</summary>
    Public Class AcadEntity
        Friend ReadOnly Bereich As AcadBlock
        Friend ReadOnly Typ As String
        Friend ReadOnly Punkte As New List(Of Double())
        ' XData je Anwendungsname: Codes und Werte, beginnend mit 1001/Name
        Friend ReadOnly XDaten As New Dictionary(Of String, KeyValuePair(Of Short(), Object()))(StringComparer.OrdinalIgnoreCase)

        Public Property Layer As String = "0"
        Public Property Name As String = ""
        Public Property Rotation As Double
        Public Property Closed As Boolean
        Public Property Normal As Object = New Double() {0, 0, 1}

        Friend Sub New(B As AcadBlock, T As String)
            Bereich = B
            Typ = T.ToUpperInvariant
        End Sub

        Public ReadOnly Property ObjectName As String
            Get
                Select Case Typ
                    Case "LINE" : Return "AcDbLine"
                    Case "LWPOLYLINE" : Return "AcDbPolyline"
                    Case "INSERT" : Return "AcDbBlockReference"
                    Case "HATCH" : Return "AcDbHatch"
                    Case "MULTILEADER" : Return "AcDbMLeader"
                    ' Other types get their upper-case DXF name here, so CIRCLE gives
                    ' "AcDbCIRCLE", whereas the host reports "AcDbCircle".
                    Case Else : Return "AcDb" & Typ
                End Select
            End Get
        End Property

        Public ReadOnly Property EntityName As String
            Get
                Return ObjectName
            End Get
        End Property

        ''' <summary>Der erste Punkt des Objekts.</summary>
        Public ReadOnly Property InsertionPoint As Object
            Get
                ' Every entity type has this property here, giving the first point or the origin
                ' when there are no points; in the host, only types such as block references and
                ' text have it.
                Return If(Punkte.Count > 0, CType(Punkte(0).Clone, Double()), New Double() {0, 0, 0})
            End Get
        End Property

        Public Sub Delete()
            Bereich.Liste.Remove(Me)
            Bereich.Dok.Geändert = True
        End Sub

        Public Sub Move(Point1 As Object, Point2 As Object)
            Dim A = Datei.Kopie(Point1), B = Datei.Kopie(Point2)
            For Each P In Punkte
                For K = 0 To 2
                    P(K) += B(K) - A(K)
                Next
            Next
            Bereich.Dok.Geändert = True
        End Sub

        ''' <summary>Der erste Code muss 1001 (Anwendungsname) sein; ersetzt die Daten dieser Anwendung.</summary>
        Public Sub SetXData(XDataType As Object, XDataValue As Object)
            Dim C = CType(XDataType, Array), W = CType(XDataValue, Array)
            Dim Codes(C.Length - 1) As Short, Werte(C.Length - 1) As Object
            For I = 0 To C.Length - 1
                Codes(I) = CShort(C.GetValue(I))
                Werte(I) = W.GetValue(I)
            Next
            If Codes.Length = 0 OrElse Codes(0) <> 1001 Then Throw New ArgumentException("XData ohne 1001")
            XDaten(CStr(Werte(0))) = New KeyValuePair(Of Short(), Object())(Codes, Werte)
            Bereich.Dok.Geändert = True
        End Sub

        ''' <summary>Ohne Daten der Anwendung bleiben beide Nothing.</summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
            XDataType = Nothing
            XDataValue = Nothing
            If Not XDaten.ContainsKey(AppName) Then Return
            XDataType = XDaten(AppName).Key.Clone
            XDataValue = XDaten(AppName).Value.Clone
        End Sub
    End Class

    ''' <summary>
    ''' Zeichnungsdatei des Stand-ins (UTF-8-Text), Felder mit Tab getrennt:
    '''   BCAD-STANDIN
    '''   LAYER  Name  1|0 (an/aus)
    '''   ENT  M|P (Bereich)  Typ  Layer  Name  Punkte "x,y,z;x,y,z"  Rotation  Closed 1|0  XData "Code=Wert|Code=Wert..."
    ''' Zahlen mit Punkt. Unbekannte Zeilen werden beim Lesen übergangen.
    ''' </summary>
    Friend Module Datei
        Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Function NurName(Pfad As String) As String
            Return Pfad.Substring(Math.Max(Pfad.LastIndexOf("/"c), Pfad.LastIndexOf("\"c)) + 1)
        End Function

        Function Kopie(P As Object) As Double()
            Dim A = CType(P, Array)
            Return New Double() {CDbl(A.GetValue(0)), CDbl(A.GetValue(1)), If(A.Length > 2, CDbl(A.GetValue(2)), 0)}
        End Function

        Function Punkt(T As String) As Double()
            Dim W = T.Split(","c)
            Dim P(2) As Double
            For K = 0 To Math.Min(2, W.Length - 1)
                P(K) = Double.Parse(W(K).Trim, Inv)
            Next
            Return P
        End Function

        Sub Schreiben(Pfad As String, Layer As List(Of AcadLayer), Modell As List(Of AcadEntity), Papier As List(Of AcadEntity))
            Dim Z As New List(Of String) From {"BCAD-STANDIN"}
            For Each L In Layer
                Z.Add("LAYER" & vbTab & L.Name & vbTab & If(L.LayerOn, "1", "0"))
            Next
            For Each E In Modell
                Z.Add(Zeile("M", E))
            Next
            For Each E In Papier
                Z.Add(Zeile("P", E))
            Next
            File.WriteAllLines(Pfad, Z)
        End Sub

        Private Function Zeile(B As String, E As AcadEntity) As String
            Dim P As New List(Of String), X As New List(Of String)
            For Each Pt In E.Punkte
                P.Add(String.Join(",", Pt.Select(Function(D) D.ToString("R", Inv))))
            Next
            For Each D In E.XDaten.Values
                For I = 0 To D.Key.Length - 1
                    X.Add(D.Key(I) & "=" & Convert.ToString(D.Value(I), Inv))
                Next
            Next
            Return String.Join(vbTab, {"ENT", B, E.Typ, E.Layer, E.Name, String.Join(";", P),
                               E.Rotation.ToString("R", Inv), If(E.Closed, "1", "0"), String.Join("|", X)})
        End Function

        Sub Lesen(Dok As AcadDocument, Pfad As String)
            For Each Z In File.ReadAllLines(Pfad)
                Dim F = Z.Split(ChrW(9))
                If F(0) = "LAYER" AndAlso F.Length >= 3 Then
                    Dok.Layers.Add(F(1)).LayerOn = (F(2) = "1")
                ElseIf F(0) = "ENT" AndAlso F.Length >= 9 Then
                    Dim B As AcadBlock = If(F(1) = "P", CType(Dok.PaperSpace, AcadBlock), Dok.ModelSpace)
                    Dim Pt As New List(Of Double())
                    For Each T In F(5).Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                        Pt.Add(Punkt(T))
                    Next
                    Dim E = B.Neu(F(2), Pt.ToArray)
                    E.Layer = F(3)
                    Dok.Layers.Add(F(3))
                    E.Name = F(4)
                    E.Rotation = Double.Parse(F(6), Inv)
                    E.Closed = (F(7) = "1")
                    XDatenLesen(E, F(8))
                End If
            Next
        End Sub

        ' Codes 1010-1059 sind Zahlen, 1060-1070 Short, 1071 Integer, sonst Text.
        Private Sub XDatenLesen(E As AcadEntity, T As String)
            If T = "" Then Return
            Dim C As New List(Of Short), W As New List(Of Object)
            For Each Paar In T.Split("|"c)
                Dim N = Paar.IndexOf("="c)
                Dim Code = Short.Parse(Paar.Substring(0, N), Inv)
                Dim S = Paar.Substring(N + 1)
                If Code = 1001 AndAlso C.Count > 0 Then
                    E.SetXData(C.ToArray, W.ToArray)
                    C.Clear()
                    W.Clear()
                End If
                C.Add(Code)
                Select Case Code
                    Case 1010 To 1059 : W.Add(Double.Parse(S, Inv))
                    Case 1060 To 1070 : W.Add(Short.Parse(S, Inv))
                    Case 1071 : W.Add(Integer.Parse(S, Inv))
                    Case Else : W.Add(S)
                End Select
            Next
            E.SetXData(C.ToArray, W.ToArray)
        End Sub
    End Module

End Namespace
