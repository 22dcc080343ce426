Namespace ZendeRo_Win_24
''' <summary>
''' Program-wide values: the edition, the connection to the CAD program, the LISP state flags and
''' the data records that the windows and modules hand each other.
''' </summary>
Public Module Definitionen

    Public Class Programm
        ''' <summary>0 = 2D, 1 = 3D, 2 = 3D with mechanical components (setting Programm/ProgArtWahl).</summary>
        Public Shared Property ProgArtWahl As Integer
            Get
                Return CInt(Reg.Lesen("Programm", "ProgArtWahl"))
            End Get
            Set(value As Integer)
                Reg.Schreiben("Programm", "ProgArtWahl", value)
            End Set
        End Property

        Public Shared ReadOnly Property Überschrift As String
            Get
                Return " - ZendeRo"
            End Get
        End Property
    End Class

    Public BCadObj As BricscadApp.AcadApplication

    Public LISP_ABBRUCH As Boolean
    Public LISP_ENDE As Boolean
    Public LISP_BMINSERT_ANFANG As Integer
    Public LISP_BMINSERT_ENDE As Integer

    Public Structure PosNrSatz
        Public Fehler As Boolean
        Public Positionsnummer As String
        Public Bezeichnung1 As String
        Public Bezeichnung2 As String
        Public ZeichnungNr As String
        Public TeileMaß As String
        Public Stückzahl As Short
        Public Volumen As Double
        Public Dichte As Double
        Public Gewicht As Double
        Public VolumenEinheit As String
        Public DichteEinheit As String
        Public GewichtsEinheit As String
        Public LängenEinheit As String
        Public Material As String
        Public Bemerkung As String
        Public Länge As Double
        Public Breite As Double
        Public Höhe As Double
        Public KundenRefDaten As String

        ''' <summary>A record with every text empty, marked as not found.</summary>
        Public Shared Function Leer() As PosNrSatz
            Return New PosNrSatz With {.Fehler = True, .Positionsnummer = "", .Bezeichnung1 = "", .Bezeichnung2 = "",
                .ZeichnungNr = "", .TeileMaß = "", .VolumenEinheit = "", .DichteEinheit = "", .GewichtsEinheit = "",
                .LängenEinheit = "", .Material = "", .Bemerkung = "", .KundenRefDaten = ""}
        End Function
    End Structure

    ''' <summary>A document of the CAD program, as the project manager lists it.</summary>
    Public Class NamenListe
        Public Obj As Object
    End Class

    Public Structure PosSpalte
        Public NamenAlias As String
    End Structure

    Public Structure PosSteuerung
        Public Zeile() As PosSpalte
    End Structure

    ''' <summary>Which part-data fields the block window shows (filled by Fu.LiWahlLesen).</summary>
    Public PosDatenSteuerung As PosSteuerung

    ''' <summary>The parts-list lines of the active drawing (filled by Pos.StkPosAK).</summary>
    Public StkDaten As List(Of String)

End Module
End Namespace
