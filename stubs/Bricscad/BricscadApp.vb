' Stand-in für das CAD-Programm (Host), nicht das echte Programm: hält Zeichnungen, Systemvariablen,
' Layer, Objekte, Auswahlsätze und XData im Speicher, schreibt Befehle ins Protokoll (BCAD_STANDIN_LOG)
' und rechnet keine CAD-Ergebnisse (keine Schraffur, keine Ansicht).
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports BricscadDb

Namespace BricscadApp

    ''' <summary>Die Anwendung; CreateObject("BricscadApp.AcadApplication") findet sie über die ProgId.</summary>
    <ComVisible(True), ProgId("BricscadApp.AcadApplication")>
    Public Class AcadApplication
        Public ReadOnly Property Documents As AcadDocuments
        ''' <summary>
        ''' This is a plain flag here; in the host, setting Visible shows or hides the main window.
        ''' </summary>
        Public Property Visible As Boolean
        Public ReadOnly Property Caption As String = "BricsCAD (Stand-in)"

        ' Zähler über die Punkte aus BCAD_STANDIN_POINTS
        Friend PunkteText As String
        Friend PunktNr As Integer

        Public Sub New()
            Documents = New AcadDocuments(Me)
        End Sub

        ''' <summary>Die aktive Zeichnung, Nothing ohne Zeichnung.</summary>
        Public ReadOnly Property ActiveDocument As AcadDocument
            Get
                Return Documents.Aktiv
            End Get
        End Property
    End Class

    Public Class AcadDocuments
        Friend ReadOnly App As AcadApplication
        Friend ReadOnly Liste As New List(Of AcadDocument)
        Friend Aktiv As AcadDocument
        Private Nr As Integer

        Friend Sub New(A As AcadApplication)
            App = A
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        ''' <summary>Zeichnung nach Index oder Name.</summary>
        Public Function Item(Index As Object) As AcadDocument
            If TypeOf Index Is String Then
                For Each D In Liste
                    If String.Equals(D.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return D
                Next
                Throw New ArgumentException("Zeichnung nicht offen: " & CStr(Index))
            End If
            Return Liste(CInt(Index))
        End Function

        ''' <summary>Neue leere Zeichnung ("DrawingN.dwg", ohne Pfad), wird aktiv.</summary>
        Public Function Add(Optional Vorlage As Object = Nothing) As AcadDocument
            Nr += 1
            Dim D As New AcadDocument(Me, "Drawing" & Nr & ".dwg", "")
            Liste.Add(D)
            Aktiv = D
            Return D
        End Function

        ''' <summary>Liest eine Zeichnungsdatei des Stand-ins; fehlt die Datei, gibt es einen Fehler.</summary>
        Public Function Open(Name As String) As AcadDocument
            If Not File.Exists(Name) Then Throw New FileNotFoundException("Datei nicht gefunden", Name)
            Dim D As New AcadDocument(Me, Datei.NurName(Name), Name)
            Datei.Lesen(D, Name)
            D.Geändert = False
            Liste.Add(D)
            Aktiv = D
            Return D
        End Function
    End Class

    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum

    Public Enum AcSelect
        acSelectionSetAll = 5
    End Enum

    Public Class AcadDocument
        Private ReadOnly Dokumente As AcadDocuments
        Private mName, mFullName As String
        Friend Geändert As Boolean
        Friend ReadOnly Variablen As Dictionary(Of String, Object) = Variable.Vorgaben()

        Public ReadOnly Property Layers As New AcadLayers(Me)
        Public ReadOnly Property ModelSpace As AcadModelSpace
        Public ReadOnly Property PaperSpace As AcadPaperSpace
        Public Property ActiveSpace As AcActiveSpace = AcActiveSpace.acModelSpace
        Public ReadOnly Property SelectionSets As New AcadSelectionSets(Me)
        Public ReadOnly Property Utility As AcadUtility
        Public ReadOnly Property RegisteredApplications As New AcadRegisteredApplications

        Friend Sub New(Dok As AcadDocuments, N As String, Voll As String)
            Dokumente = Dok
            mName = N
            mFullName = Voll
            ModelSpace = New AcadModelSpace(Me)
            PaperSpace = New AcadPaperSpace(Me)
            Utility = New AcadUtility(Dok.App)
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return mName
            End Get
        End Property

        ''' <summary>Pfad wie beim Öffnen/Sichern angegeben; "" bei einer neuen Zeichnung.</summary>
        Public ReadOnly Property FullName As String
            Get
                Return mFullName
            End Get
        End Property

        Public ReadOnly Property Saved As Boolean
            Get
                Return Not Geändert
            End Get
        End Property

        Public Sub Save()
            If mFullName = "" Then Throw New InvalidOperationException("Zeichnung hat noch keinen Pfad")
            Datei.Schreiben(mFullName, Layers.Liste, ModelSpace.Liste, PaperSpace.Liste)
            Geändert = False
        End Sub

        Public Sub SaveAs(FullFileName As String)
            Datei.Schreiben(FullFileName, Layers.Liste, ModelSpace.Liste, PaperSpace.Liste)
            mFullName = FullFileName
            mName = Datei.NurName(FullFileName)
            Geändert = False
        End Sub

        ''' <summary>Schließt ohne zu sichern.</summary>
        Public Sub Close()
            Dokumente.Liste.Remove(Me)
            If Dokumente.Aktiv Is Me Then
                Dokumente.Aktiv = If(Dokumente.Liste.Count > 0, Dokumente.Liste(Dokumente.Liste.Count - 1), Nothing)
            End If
        End Sub

        Public Sub Activate()
            Dokumente.Aktiv = Me
        End Sub

        ''' <summary>
        ''' Wird nur protokolliert, nicht ausgeführt. Code, der auf einen Punkt wartet (PAUSE, getpoint), nimmt
        ''' den nächsten Punkt aus BCAD_STANDIN_POINTS; ist keiner mehr da, bleibt er wartend (CMDACTIVE 1) wie
        ''' bei einem Abbruch des Benutzers, bis ESC gesendet wird.
        ''' </summary>
        Public Sub SendCommand(Command As String)
            Protokoll.Zeile("SendCommand " & Command.TrimEnd(ChrW(13), ChrW(10), " "c))
            If Command.StartsWith(ChrW(27)) Then
                Variablen("CMDACTIVE") = CShort(0)
            ElseIf Command.IndexOf("pause", StringComparison.OrdinalIgnoreCase) >= 0 OrElse Command.IndexOf("getpoint", StringComparison.OrdinalIgnoreCase) >= 0 Then
                Try
                    Utility.GetPoint()
                Catch ex As COMException
                    Variablen("CMDACTIVE") = CShort(1)
                End Try
            Else
                Vorschau.Schreiben(Command)
            End If
        End Sub

        Public Function GetVariable(Name As String) As Object
            If Not Variablen.ContainsKey(Name) Then Throw New ArgumentException("Unbekannte Systemvariable: " & Name)
            Return Variablen(Name)
        End Function

        ''' <summary>Bekannte Variablen behalten ihren Typ (ein falscher Typ gibt einen Fehler wie beim Host).</summary>
        Public Sub SetVariable(Name As String, Value As Object)
            Protokoll.Zeile("SetVariable " & Name & " " & Convert.ToString(Value, CultureInfo.InvariantCulture))
            If Variablen.ContainsKey(Name) AndAlso Variablen(Name).GetType IsNot Value.GetType Then
                Throw New ArgumentException("Ungültiger Typ für " & Name)
            End If
            Select Case Name.ToUpperInvariant
                Case "CLAYER"
                    Layers.Item(CStr(Value))
                Case "CTAB"
                    ' Any name other than Model switches to paper space here, with no check that
                    ' such a layout exists; the host rejects an unknown layout name.
                    ActiveSpace = If(CStr(Value).ToUpperInvariant = "MODEL", AcActiveSpace.acModelSpace, AcActiveSpace.acPaperSpace)
            End Select
            Variablen(Name) = Value
        End Sub

        ''' <summary>Schreibt die Objekte des Satzes als Zeichnungsdatei.</summary>
        Public Sub Wblock(FileName As String, SelectionSet As AcadSelectionSet)
            Dim Ents As New List(Of AcadEntity)
            For I = 0 To SelectionSet.Count - 1
                Ents.Add(CType(SelectionSet.Item(I), AcadEntity))
            Next
            Datei.Schreiben(FileName, Layers.Liste, Ents, New List(Of AcadEntity))
        End Sub

        ''' <summary>
        ''' StartUndoMark and EndUndoMark are only logged here; in the host, they group the changes
        ''' made between them into one undo step.
        ''' </summary>
        Public Sub StartUndoMark()
            Protokoll.Zeile("StartUndoMark")
        End Sub

        Public Sub EndUndoMark()
            Protokoll.Zeile("EndUndoMark")
        End Sub
    End Class

    Public Class AcadUtility
        Private ReadOnly App As AcadApplication

        Friend Sub New(A As AcadApplication)
            App = A
        End Sub

        ''' <summary>Gibt den nächsten Punkt aus BCAD_STANDIN_POINTS ("x,y,z;x,y,z..."; ein leerer Eintrag ist ein Abbruch); danach Abbruch (Fehler).</summary>
        Public Function GetPoint(Optional Point As Object = Nothing, Optional Prompt As Object = Nothing) As Object
            Dim T As String = If(Environment.GetEnvironmentVariable("BCAD_STANDIN_POINTS"), "")
            If T <> App.PunkteText Then
                App.PunkteText = T
                App.PunktNr = 0
            End If
            Dim Teile = T.Split(";"c)
            App.PunktNr += 1
            If App.PunktNr > Teile.Length OrElse Teile(App.PunktNr - 1) = "" Then Throw New COMException("Eingabe abgebrochen")
            Return Datei.Punkt(Teile(App.PunktNr - 1))
        End Function

        ''' <summary>
        ''' The message goes to the log here instead of the host's command line.
        ''' </summary>
        Public Sub Prompt(Message As String)
            Protokoll.Zeile("Prompt " & Message)
        End Sub
    End Class

    Public Class AcadRegisteredApplications
        Private ReadOnly Namen As New List(Of String)

        ''' <summary>
        ''' Nothing is returned here, whereas the host's Add returns the registered application
        ''' object.
        ''' </summary>
        Public Sub Add(Name As String)
            If Not Namen.Contains(Name) Then Namen.Add(Name)
        End Sub
    End Class

    Public Class AcadSelectionSets
        Private ReadOnly Dok As AcadDocument
        Friend ReadOnly Liste As New List(Of AcadSelectionSet)

        Friend Sub New(D As AcadDocument)
            Dok = D
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Liste.Count
            End Get
        End Property

        Public Function Item(Index As Object) As AcadSelectionSet
            If TypeOf Index Is String Then
                For Each S In Liste
                    If String.Equals(S.Name, CStr(Index), StringComparison.OrdinalIgnoreCase) Then Return S
                Next
                Throw New ArgumentException("Auswahlsatz fehlt: " & CStr(Index))
            End If
            Return Liste(CInt(Index))
        End Function

        ''' <summary>Ein vorhandener Name gibt einen Fehler wie beim Host.</summary>
        Public Function Add(Name As String) As AcadSelectionSet
            For Each S In Liste
                If String.Equals(S.Name, Name, StringComparison.OrdinalIgnoreCase) Then Throw New ArgumentException("Auswahlsatz vorhanden: " & Name)
            Next
            Dim N As New AcadSelectionSet(Dok, Me, Name)
            Liste.Add(N)
            Return N
        End Function
    End Class

    Public Class AcadSelectionSet
        Private ReadOnly Dok As AcadDocument
        Private ReadOnly Sätze As AcadSelectionSets
        Private ReadOnly Ents As New List(Of AcadEntity)
        Public ReadOnly Property Name As String

        Friend Sub New(D As AcadDocument, S As AcadSelectionSets, N As String)
            Dok = D
            Sätze = S
            Name = N
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Ents.Count
            End Get
        End Property

        Public Function Item(Index As Integer) As Object
            Return Ents(Index)
        End Function

        ''' <summary>"Wählt" jedes Objekt des aktiven Bereichs (Filter nur Gruppencode 0, Typen mit Komma getrennt).</summary>
        Public Sub SelectOnScreen(Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Dim B As AcadBlock = If(Dok.ActiveSpace = AcActiveSpace.acModelSpace, CType(Dok.ModelSpace, AcadBlock), Dok.PaperSpace)
            Hinzu(B.Liste, FilterType, FilterData)
        End Sub

        ''' <summary>Nur acSelectionSetAll: alle Objekte aus Modell- und Papierbereich.</summary>
        Public Sub [Select](Mode As AcSelect, Optional Point1 As Object = Nothing, Optional Point2 As Object = Nothing,
                            Optional FilterType As Object = Nothing, Optional FilterData As Object = Nothing)
            Hinzu(Dok.ModelSpace.Liste, FilterType, FilterData)
            Hinzu(Dok.PaperSpace.Liste, FilterType, FilterData)
        End Sub

        Public Sub AddItems(Items As Object)
            For Each E As AcadEntity In CType(Items, Array)
                If Not Ents.Contains(E) Then Ents.Add(E)
            Next
        End Sub

        Public Sub Clear()
            Ents.Clear()
        End Sub

        Public Sub Delete()
            Ents.Clear()
            Sätze.Liste.Remove(Me)
        End Sub

        Private Sub Hinzu(Quelle As List(Of AcadEntity), FilterType As Object, FilterData As Object)
            Dim Typen As String() = Nothing
            If FilterType IsNot Nothing Then
                Dim C = CType(FilterType, Array), D = CType(FilterData, Array)
                For I = 0 To C.Length - 1
                    If CInt(C.GetValue(I)) = 0 Then Typen = CStr(D.GetValue(I)).ToUpperInvariant.Split(","c)
                Next
            End If
            For Each E In Quelle
                If (Typen Is Nothing OrElse Array.IndexOf(Typen, E.Typ) >= 0) AndAlso Not Ents.Contains(E) Then Ents.Add(E)
            Next
        End Sub
    End Class

    ''' <summary>Protokoll in die Datei aus BCAD_STANDIN_LOG (wenn gesetzt), eine Zeile je Eintrag.</summary>
    Friend Module Protokoll
        Sub Zeile(Text As String)
            Dim Pfad = Environment.GetEnvironmentVariable("BCAD_STANDIN_LOG")
            If String.IsNullOrEmpty(Pfad) Then Return
            File.AppendAllText(Pfad, Text.Replace(vbCr, " ").Replace(vbLf, " ") & Environment.NewLine)
        End Sub
    End Module

    ''' <summary>Systemvariablen, die das Programm liest oder setzt, mit dem Typ des Hosts.</summary>
    Friend Module Variable
        Function Vorgaben() As Dictionary(Of String, Object)
            Dim V As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each N In {"CMDACTIVE", "3DOSMODE", "ATTDIA", "HPDOUBLE", "ORTHOMODE"}
                V(N) = CShort(0)
            Next
            V("OSMODE") = CShort(4133)
            V("MECHANICALBLOCKS") = CShort(1)
            V("ATTREQ") = CShort(1)
            V("AUTOSNAP") = CShort(63)
            V("FACETRES") = 0.5
            V("HPSPACE") = 1.0
            V("HPANG") = 0.0
            V("CTAB") = "Model"
            V("CLAYER") = "0"
            V("HPNAME") = "ANSI31"
            V("HPBACKGROUNDCOLOR") = "."
            V("MODEMACRO") = ""
            ' This is a folder under the temp path here, not the user's roaming support folder
            ' that the host reports.
            V("ROAMABLEROOTPREFIX") = Path.Combine(Path.GetTempPath(), "bcad_standin") & Path.DirectorySeparatorChar
            V("PROJECTIONTYPE") = CShort(0)
            V("VIEWUPDATEAUTO") = CShort(1)
            Return V
        End Function
    End Module

    ''' <summary>WMFOUT/PNGOUT: schreibt an den ersten Pfad nach dem Befehl ein leeres Metafile bzw. PNG (kein Bild der Objekte).</summary>
    Friend Module Vorschau
        Private ReadOnly Leer As Byte() = {&HD7, &HCD, &HC6, &H9A, &H0, &H0, &H0, &H0, &H0, &H0, &HE8, &H3, &HE8, &H3, &HA0, &H5, &H0, &H0, &H0, &H0, &HB1, &H52, &H1, &H0, &H9, &H0, &H0, &H3, &HC, &H0, &H0, &H0, &H0, &H0, &H3, &H0, &H0, &H0, &H0, &H0, &H3, &H0, &H0, &H0, &H0, &H0}

        Private ReadOnly LeerPng As Byte() = Convert.FromBase64String("iVBORw0KGgoAAAANSUhEUgAAAAEAAAABCAAAAAA6fptVAAAACklEQVR4nGP4DwABAQEAsTj2FAAAAABJRU5ErkJggg==")

        Sub Schreiben(Befehl As String)
            Dim M = Text.RegularExpressions.Regex.Match(Befehl, "(WMF|PNG)OUT""\s*""([^""]+)""", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If M.Success Then File.WriteAllBytes(M.Groups(2).Value, If(M.Groups(1).Value.ToUpper = "PNG", LeerPng, Leer))
        End Sub
    End Module

End Namespace

' Leer: eine Datei des Programms importiert den Namensraum.
Namespace Bricscad.Colors
End Namespace
