Imports BricscadApp

Namespace ZendeRo_Win_24
''' <summary>
''' Layer der Zeichnung. Layername = Layernummer &amp; Namen: zweistellige Nummer, bei einer Seite
''' dahinter "_" und der Layerart, z.B. (8, "NZ") gibt "08_NZ"; ohne Seite nur die Nummer ("02"),
''' die dann als Anfang aller Layer dieser Nummer dient.
''' </summary>
Public Module Layer

    Public Structure LI
        Public Layernummer As String
        Public Namen As String
    End Structure

    ''' <summary>Nummer und Name; die Layerart der Seite steht in O_EI/LSN_Seite (sonst die Seite selbst).</summary>
    Public Function RegLesen(Nr As Integer, Seite As String) As LI
        Dim L As LI
        L.Layernummer = Nr.ToString("00")
        L.Namen = ""
        If Seite <> "" Then
            Dim Art As Object = Reg.Lesen("O_EI", "LSN_" & Seite)
            L.Namen = "_" & If(Art Is Nothing, Seite, CStr(Art))
        End If
        Return L
    End Function

    ''' <summary>Legt den Layer an, wenn er fehlt, und macht ihn aktuell (b1..b3 ungenutzt).</summary>
    Public Sub NummerSeiteErstellenSetzen(Nr As Integer, Seite As String, b1 As Boolean, b2 As Boolean, b3 As Boolean)
        Dim L As LI = RegLesen(Nr, Seite)
        Dim Name As String = L.Layernummer & L.Namen
        BCadObj.ActiveDocument.Layers.Add(Name)
        CAD.ParameterSet("CLAYER", Name)
    End Sub

    ''' <summary>Layer "0" aktuell.</summary>
    Public Sub NullSetzen()
        CAD.ParameterSet("CLAYER", "0")
    End Sub

    ''' <summary>Nimmt die Objekte des Bereichs auf "ZendeRoTemp_01_*"-Layern mit in den Satz,
    ''' damit sie mit in die Temp-Zeichnung geschrieben werden (die zwei Zahlen sind ungenutzt).</summary>
    Public Sub Tempholen(Satz As AcadSelectionSet, Anfang As Integer, Ende As Integer)
        Dim Neu As New List(Of Object)
        Dim B As Object = CAD.Bereich
        For i As Integer = 0 To B.Count - 1
            Dim E As Object = B.Item(i)
            If CStr(E.Layer).StartsWith("ZendeRoTemp_01_") Then Neu.Add(E)
        Next
        If Neu.Count > 0 Then Satz.AddItems(Neu.ToArray)
    End Sub

    ''' <summary>Die Layerarten (Seiten); O_EI/LSN_Seite hält den Namen, unter dem die Art angelegt wird.</summary>
    Public ReadOnly Arten() As String = {"SY", "NZ", "ZE", "ME", "RS", "PN", "3E"}

End Module
End Namespace
