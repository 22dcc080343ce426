Namespace ZendeRo_Win_24
''' <summary>
''' German UI texts by category and index: Sp.&lt;Kat&gt;(n). An index without a text gives "".
''' Texts marked [L] are put into LISP string literals and must contain no double quote and no
''' backslash.
''' </summary>
Public Module Sp

    ''' <summary>Language index (0 = German).</summary>
    Public Nr As Integer = 0

    ' An index without a text gives "".
    Private Function Holen(Liste() As String, n As Integer) As String
        ' Any n outside 0 to Length - 1 gives "" instead of throwing: ZPv_ holds 102 entries
        ' (0-101), so ZPv(101) is the STL export label while ZPv(102) and ZPv(-1) both give "".
        If n < 0 OrElse n >= Liste.Length Then Return ""
        ' A "" slot inside the range returns "" as well, so a caller cannot tell an unused index
        ' from one past the end.
        Return Liste(n)
    End Function

    ''' <summary>
    ''' The position in the array is the index callers pass; the "" entries keep free slots so each
    ''' text holds its number, and adding or removing one entry shifts every later text. A_ has 116
    ''' entries, and only 12, 25-29, 38, 67 and 113-115 carry text.
    ''' </summary>
    Private ReadOnly A_() As String = {
        "", "", "", "", "", "", "", "", "", "", "", "", ' 0-11
        "Video-Anleitungen ansehen", ' 12
        "", "", "", "", "", "", "", "", "", "", "", "", ' 13-24
        "Erweiterte Ansicht ein/aus", ' 25
        "Fenster fixieren", ' 26
        "Fenster minimieren", ' 27
        "Hilfe", ' 28
        "Fenster schließen", ' 29
        "", "", "", "", "", "", "", "", ' 30-37
        "Bitte warten ...", ' 38
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 39-53
        "", "", "", "", "", "", "", "", "", "", "", "", "", ' 54-66
        "Zum Vergrößern anklicken", ' 67
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 68-82
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 83-97
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 98-112
        "Einfügepunkt wählen: ", ' 113
        "Kein Punkt gewählt.", ' 114
        "Nichts ausgewählt." ' 115
    }

    ''' <summary>
    ''' BuS_ has 77 entries (0-76); index 36 asks before deleting a page, 75 before deleting a
    ''' block, and 76 is an error text for deleting.
    ''' </summary>
    Private ReadOnly BuS_() As String = {
        "Block- & Symbol-Manager", ' 0
        "Block einfügen", ' 1
        "Block erstellen", ' 2
        "Block-Zeichnung öffnen", ' 3
        "Block löschen", ' 4
        "Bild vergrößert anzeigen", ' 5
        "Infotexte ein/aus", ' 6
        "Bilder verschieben ein/aus", ' 7
        "Hilfe zur Bildliste", ' 8
        "Bezeichnung", ' 9
        "Pfad", ' 10
        "Verzeichnis hinzufügen", ' 11
        "Verzeichnis aus der Liste entfernen", ' 12
        "Verzeichnis öffnen", ' 13
        "Liste aktualisieren", ' 14
        "Hilfe zur Verzeichnisliste", ' 15
        "", ' 16
        "Seitenname", ' 17
        "", "", "", "", "", "", "", "", "", "", "", ' 18-28
        "Neue Seite", ' 29
        "Seite umbenennen", ' 30
        "Seite löschen", ' 31
        "", "", ' 32-33
        "Hilfe zu den Seitennamen", ' 34
        "", ' 35
        "Soll diese Seite mit allen Blöcken gelöscht werden?", ' 36
        "", "", ' 37-38
        "Infotext", ' 39
        "Zeichnungs-Nr.", ' 40
        "Bezeichnung 1", ' 41
        "", "", "", "", "", "", "", "", ' 42-49
        "Keine Infodatei vorhanden", ' 50
        "", "", "", ' 51-53
        "Gewählten Block einfügen bzw. erstellen", ' 54
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 55-69
        "", "", "", "", "", ' 70-74
        "Soll der gewählte Block gelöscht werden?", ' 75
        "Fehler beim Löschen" ' 76
    }

    ''' <summary>
    ''' ZPv_ has no empty slots except 67, 84 and 99. The two name dialogs use 61 and 62 for the
    ''' cancel button and prompt, 45 or 46 and 27 or 38 for titles, and 79 and 83 for hints. Entries
    ''' such as 32 "Sortieren nach " and 92 " gewählt." keep a space at one end, which stays in the
    ''' returned text.
    ''' </summary>
    Private ReadOnly ZPv_() As String = {
        "Projektverwaltung", ' 0
        "Dateiname", ' 1
        "Bezeichnung 1", ' 2
        "Bezeichnung 2", ' 3
        "Zeichnungsname", ' 4
        "Ersteller", ' 5
        "Erstelldatum", ' 6
        "Wärmebehandlung", ' 7
        "Oberfläche", ' 8
        "Maßstab", ' 9
        "Werkstoff", ' 10
        "Gewicht", ' 11
        "Bemerkung", ' 12
        "Alle Spalten einblenden", ' 13
        "Einstellungen", ' 14
        "Vorschaubild anzeigen", ' 15
        "Verzeichnisse anzeigen", ' 16
        "3D-Druck-Programm:", ' 17
        "Referenzen abblenden", ' 18
        "Datenbank neu erstellen", ' 19
        "Projektpfad öffnen", ' 20
        "Vorschaubild erstellen", ' 21
        "Vorschaubild löschen", ' 22
        "Neu", ' 23
        "Projekt anlegen", ' 24
        "Projektebene anlegen", ' 25
        "Umbenennen", ' 26
        "Projekt umbenennen", ' 27
        "Löschen", ' 28
        "Projekt löschen", ' 29
        "Projektpfad aus der Liste entfernen", ' 30
        "Zeichnungsstatus", ' 31
        "Sortieren nach ", ' 32
        "Öffnen", ' 33
        "Gewählte Zeichnungen öffnen", ' 34
        "Schließen", ' 35
        "Gewählte Zeichnungen schließen", ' 36
        "Gewählte Zeichnungen löschen", ' 37
        "Zeichnung umbenennen", ' 38
        "Bearbeiten", ' 39
        "Zeichnungsdaten bearbeiten", ' 40
        "Aktualisieren", ' 41
        "Bauteil- und Positionsnummern aktualisieren", ' 42
        "Zeichnung aus Vorlage", ' 43
        "Kopie der aktiven Zeichnung", ' 44
        "Zeichnung aus Auswahl", ' 45
        "Baugruppe aus Auswahl", ' 46
        "Einfügen", ' 47
        "Zeichnung als Block einfügen", ' 48
        "Hinzufügen", ' 49
        "Objekte zum Bauteil hinzufügen", ' 50
        "Lösen", ' 51
        "Bauteil auflösen", ' 52
        "Abwärts suchen", ' 53
        "Aufwärts suchen", ' 54
        "Suchtext", ' 55
        "3D-Druck", ' 56
        "Aktive Zeichnung als STL an das 3D-Druck-Programm", ' 57
        "Abblendung von Referenzen", ' 58
        "Abblendung von Referenzen einstellen", ' 59
        "Sollen die gewählten Zeichnungen gelöscht werden?", ' 60
        "Abbrechen", ' 61
        "Neuer Name:", ' 62
        "Vorlage:", ' 63
        "Projektpfad hinzufügen", ' 64
        "Vorschaubild erstellt.", ' 65
        "Keine aktive Zeichnung in der Liste.", ' 66
        "", ' 67
        "Soll ein neues Projekt angelegt werden?", ' 68
        "Projekt_", ' 69
        "Fehler beim Anlegen des Projekts.", ' 70
        "Soll eine neue Projektebene angelegt werden?", ' 71
        "Ebene_", ' 72
        "Fehler beim Anlegen der Projektebene.", ' 73
        "Soll dieses Projekt mit allen Dateien gelöscht werden?", ' 74
        "Soll diese Projektebene mit allen Dateien gelöscht werden?", ' 75
        "Fehler beim Löschen.", ' 76
        "Diese Zeichnungen wurden geändert. Sollen sie gespeichert werden?", ' 77
        "Fehler beim Schließen.", ' 78
        "Eine geöffnete Zeichnung kann nicht umbenannt werden.", ' 79
        "Bitte genau eine Zeichnung wählen.", ' 80
        "Suchtext nicht gefunden: ", ' 81
        "Geöffnete Zeichnungen werden nicht gelöscht:", ' 82
        "Der Name ist ungültig oder schon vorhanden.", ' 83
        "", ' 84
        "Neue Zeichnung angelegt.", ' 85
        "Zeichnung aus der Auswahl angelegt.", ' 86
        "Fehler beim Anlegen der Zeichnung.", ' 87
        "Baugruppe angelegt.", ' 88
        "Objekte zum Bauteil hinzufügen", ' 89
        "Bauteil wählen: ", ' 90
        "Nichts gewählt.", ' 91
        " gewählt.", ' 92
        "Objekte zum Hinzufügen wählen: ", ' 93
        "Keine Objekte gewählt.", ' 94
        "Objekte werden hinzugefügt ...", ' 95
        "Das gewählte Objekt ist kein Bauteil.", ' 96
        "Bauteile zum Auflösen wählen", ' 97
        "Bauteil aufgelöst.", ' 98
        "", ' 99
        "Das 3D-Druck-Programm wurde nicht gefunden. Bitte den Pfad in den Optionen einstellen.", ' 100
        "STL-Export für den 3D-Druck:" ' 101
    }

    ''' <summary>
    ''' OB_ has 20 entries with text only at 0 and 17-19; OB(19) and ZPv(61) hold the same word but
    ''' are separate entries, so editing one leaves the other unchanged.
    ''' </summary>
    Private ReadOnly OB_() As String = {
        "Online-Bibliothek", ' 0
        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ' 1-15
        "", ' 16
        "Dateien herunterladen", ' 17
        "Die Bibliothek wurde nicht gefunden:", ' 18
        "Abbrechen" ' 19
    }

    ''' <summary>
    ''' Only index 5 carries text; CAD(0) to CAD(4) and any index from 6 up give "".
    ''' </summary>
    Private ReadOnly CAD_() As String = {
        "", "", "", "", "", ' 0-4
        "Das CAD-Programm ist nicht gestartet oder es ist keine Zeichnung geöffnet." ' 5
    }

    ''' <summary>
    ''' Fe_ has nine entries, all empty except the last, whose text ends in a colon.
    ''' </summary>
    Private ReadOnly Fe_() As String = {
        "", "", "", "", "", "", "", "", ' 0-7
        "Datei nicht gefunden:" ' 8
    }

    ''' <summary>
    ''' Mass_ uses only 7 and 8; Mass(7) has the same word as ZPv(9) and AN(10), each a separate
    ''' entry.
    ''' </summary>
    Private ReadOnly Mass_() As String = {
        "", "", "", "", "", "", "", ' 0-6
        "Maßstab", ' 7
        "Zum Ändern anklicken" ' 8
    }

    ''' <summary>
    ''' EG(0) has the same text as A(113), both with a trailing space; EG(2) is already out of range
    ''' and gives "".
    ''' </summary>
    Private ReadOnly EG_() As String = {
        "Einfügepunkt wählen: ", ' 0
        "Drehwinkel wählen: " ' 1
    }

    ''' <summary>
    ''' SRA_ has 14 entries; 7-10 and 12 are empty, so only 0-6, 11 and 13 return text.
    ''' </summary>
    Private ReadOnly SRA_() As String = {
        "Schraffur", ' 0
        "Schraffur 45°", ' 1
        "Schraffur 135°", ' 2
        "Kreuzschraffur", ' 3
        "Vollfläche", ' 4
        "Abstand", ' 5
        "Winkel", ' 6
        "", "", "", "", ' 7-10
        "Punkt innerhalb der Fläche wählen", ' 11
        "", ' 12
        "Anfang der Freihandlinie wählen" ' 13
    }

    ''' <summary>
    ''' PosListe_ has nine entries with 0, 1 and 5 empty; PosListe(3) and PosListe(4) repeat the
    ''' texts of ZPv(2) and ZPv(3).
    ''' </summary>
    Private ReadOnly PosListe_() As String = {
        "", "", ' 0-1
        "Zeichnungs-Nr.", ' 2
        "Bezeichnung 1", ' 3
        "Bezeichnung 2", ' 4
        "", ' 5
        "Länge", ' 6
        "Breite", ' 7
        "Höhe" ' 8
    }

    ''' <summary>
    ''' AN_ runs 0-32 without empty slots, so AN(33) is the first index that gives "".
    ''' </summary>
    Private ReadOnly AN_() As String = {
        "Ansichten", ' 0
        "Ansicht", ' 1
        "Schnitt", ' 2
        "Detail", ' 3
        "Bruch", ' 4
        "Draufsicht", ' 5
        "Standard", ' 6
        "Alle", ' 7
        "Maßstab der neuen Ansichten", ' 8
        "Zusätzliche Ansicht aus einer vorhandenen Ansicht", ' 9
        "Maßstab", ' 10
        "Maßstab der gewählten Ansichten ändern", ' 11
        "Maßstabsliste bearbeiten", ' 12
        "Ansichten exportieren", ' 13
        "Ansichten in den Ursprung schieben", ' 14
        "Projektionsmethode 1 (Europa)", ' 15
        "Projektionsmethode 3 (Amerika)", ' 16
        "Verdeckte Kanten", ' 17
        "Verdeckte Tangentialkanten", ' 18
        "Sichtbare Tangentialkanten", ' 19
        "Ansichten automatisch aktualisieren", ' 20
        "Ansichtsfenster", ' 21
        "Ansichtsfenster automatisch", ' 22
        "Schnittstil", ' 23
        "Detailstil", ' 24
        "Radius", ' 25
        "Ansicht von vorne", ' 26
        "Ansicht von hinten", ' 27
        "Ansicht von links", ' 28
        "Ansicht von rechts", ' 29
        "Ansicht von oben", ' 30
        "Ansicht von unten", ' 31
        "Erzeugt die Basisansicht und die gewählten Ansichten (auch Doppelklick auf die Plätze)." ' 32
    }
    ''' <summary>
    ''' EI_ runs 0-42 without empty slots; EI(9) and EI(10) are the language names, and EI(43) gives
    ''' "".
    ''' </summary>
    Private ReadOnly EI_() As String = {
        "Einstellungen", ' 0
        "Info", ' 1
        "Sprache", ' 2
        "CAD", ' 3
        "Variablen", ' 4
        "Fenster", ' 5
        "Update", ' 6
        "Zeichnungsinformationen anzeigen", ' 7
        "Infotexte anzeigen", ' 8
        "Deutsch", ' 9
        "English", ' 10
        "Menü in das CAD-Programm einlesen", ' 11
        "mit Werkzeugkasten", ' 12
        "Textstil", ' 13
        "Schriftdatei", ' 14
        "Texthöhe", ' 15
        "Layernamen der Layerarten", ' 16
        "Symbole (SY)", ' 17
        "Schraffuren (NZ)", ' 18
        "Zeichnung (ZE)", ' 19
        "Maße (ME)", ' 20
        "Rahmen (RS)", ' 21
        "Positionsnummern (PN)", ' 22
        "3D-Elemente (3E)", ' 23
        "Standardeinstellungen im CAD-Programm setzen", ' 24
        "CAD-Programm nach einem Abbruch zurücksetzen", ' 25
        "Überstand der Mittellinien", ' 26
        "Abstand Körperkante bis zur ersten Maßlinie", ' 27
        "Abstand zwischen den Maßlinien", ' 28
        "Alle Einstellungen zurücksetzen", ' 29
        "Fenster an der zuletzt benutzten Stelle öffnen", ' 30
        "Fenster an der gewählten Bildschirmstelle öffnen", ' 31
        "Fenster an der Mausposition öffnen", ' 32
        "Fenster bei der Arbeit im CAD-Programm ausblenden", ' 33
        "Fenster am Bildschirmrand einrasten", ' 34
        "Jetzt nach Updates suchen", ' 35
        "Installierte Version:", ' 36
        "Verfügbare Version:", ' 37
        "Menü eingelesen.", ' 38
        "CAD-Programm zurückgesetzt.", ' 39
        "Sollen alle Einstellungen des Programms gelöscht und die Vorgaben wiederhergestellt werden?", ' 40
        "Alle Einstellungen zurückgesetzt.", ' 41
        "Keine Zeichnung im CAD-Programm offen." ' 42
    }

    ''' <summary>
    ''' Each accessor passes its own array to Holen, so all categories share the same range rule:
    ''' A(12) gives "Video-Anleitungen ansehen", while A(13) and A(116) give "".
    ''' </summary>
    Public Function A(n As Integer) As String
        Return Holen(A_, n)
    End Function
    ''' <summary>
    ''' BuS(17) gives "Seitenname"; BuS(18) to BuS(28) give "".
    ''' </summary>
    Public Function BuS(n As Integer) As String
        Return Holen(BuS_, n)
    End Function
    ''' <summary>
    ''' ZPv(83) is the hint both name dialogs show for a name that is invalid or already exists.
    ''' </summary>
    Public Function ZPv(n As Integer) As String
        Return Holen(ZPv_, n)
    End Function
    ''' <summary>
    ''' OB(1) through OB(16) all give "", as does any index above 19.
    ''' </summary>
    Public Function OB(n As Integer) As String
        Return Holen(OB_, n)
    End Function
    ''' <summary>
    ''' Only CAD(5) returns text, the notice that no CAD program is running or no drawing is open.
    ''' </summary>
    Public Function CAD(n As Integer) As String
        Return Holen(CAD_, n)
    End Function
    Public Function Fe(n As Integer) As String
        Return Holen(Fe_, n)
    End Function
    Public Function Mass(n As Integer) As String
        Return Holen(Mass_, n)
    End Function
    ''' <summary>
    ''' EG(0) and EG(1) are the two prompts; EG_ has no empty slots.
    ''' </summary>
    Public Function EG(n As Integer) As String
        Return Holen(EG_, n)
    End Function
    ''' <summary>
    ''' SRA(11) gives the prompt to pick a point inside the area, while SRA(12) gives "".
    ''' </summary>
    Public Function SRA(n As Integer) As String
        Return Holen(SRA_, n)
    End Function
    ''' <summary>
    ''' PosListe(6) to PosListe(8) give the three dimension headings Länge, Breite and Höhe.
    ''' </summary>
    Public Function PosListe(n As Integer) As String
        Return Holen(PosListe_, n)
    End Function
    ''' <summary>
    ''' AN(26) to AN(31) are the six view directions in the order front, back, left, right, top,
    ''' bottom.
    ''' </summary>
    Public Function AN(n As Integer) As String
        Return Holen(AN_, n)
    End Function
    ''' <summary>
    ''' EI(40) is the question asked before all settings are reset, and EI(41) the message after the
    ''' reset.
    ''' </summary>
    Public Function EI(n As Integer) As String
        Return Holen(EI_, n)
    End Function

End Module
End Namespace
