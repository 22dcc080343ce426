Namespace ZendeRo_Win_24
Partial Public Class Block


    ''' <summary>
    ''' Picks the 2D or 3D insert by ProgArtWahl. Lokalisieren reaches only the 3D path, and Xdata
    ''' arrives there as DreiDh2Data.
    ''' </summary>
    Public Shared Sub Einfügen(Optional Pfad As String = "", Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                               Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "", Optional DrehenKorrektur As Short = -1,
                               Optional Skalierung As Double = 1,
                               Optional MehrfachEinfügen As Boolean = False, Optional Xdata As String = "", Optional ZahnData() As String = Nothing, Optional ZeichData() As String = Nothing, Optional Lokalisieren As Boolean = True)


        '____________________________________________________________________________________________________

        'Block wird aus der Zeichnung erzeugt und eingefügt
        'Im 2D-Bereich dürfen keine Leerzeichen in der Zeichnungsbezeichnung sein: Lisp-Fehler!!!
        'Wenn Leerzeichen vorhanden sind, werden die Insert-Positonierungen nicht richtig eingelesen

        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)

        'TeileNr &TeileMaß
        'beide als Leerzstring: Bezeichnung der 1.Komponente wird als Dateiname verwendet.
        'TeileNr ="" und TeileMaß = "" keine TeileNr wird eingetragen.


        'Drehenkorrektur -1=drehen false; 0=liegt schon richtig, drehen true;1 oder höher Überkopf drehen true wird die Zeichnung 1 Grad falscher geschrieben


        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                Einfügen2d(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, DrehenKorrektur, Skalierung,
                           MehrfachEinfügen, Xdata, ZahnData, ZeichData)

            Case 1, 2

                Einfügen3DH2(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, DrehenKorrektur, Skalierung,
                             MehrfachEinfügen, Xdata, ZahnData, ZeichData, Lokalisieren)

            Case Else
                MsgBox("Fehler ### 434")

        End Select

    End Sub


    ''' <summary>
    ''' An empty Pfad builds the block from the selection and writes it to the Temp path. Otherwise
    ''' the given drawing is inserted and only the names are derived.
    ''' </summary>
    Public Shared Sub Einfügen2d(Optional Pfad As String = "", Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                                 Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "", Optional DrehenKorrektur As Short = -1,
                                 Optional Skalierung As Double = 1,
                                 Optional MehrfachEinfügen As Boolean = False, Optional Xdata As String = "", Optional ZahnData() As String = Nothing, Optional ZeichData() As String = Nothing)

        'Block wird aus der Zeichnung erzeugt und eingefügt
        'Im 2D-Bereich dürfen keine Leerzeichen in der Zeichnungsbezeichnung sein: Lisp-Fehler!!!
        'Wenn Leerzeichen vorhanden sind, werden die Insert-Positonierungen nicht richtig eingelesen

        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)

        Dim Istgröße As String
        Dim Name() As String


        Istgröße = Fu.DoubleInString(Skalierung)

        If Pfad = "" Then
            Name = Erstellen(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
            Pfad = Reg.Lesen("Pfad", "Temp") & Name(0)
        Else
            Name = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
        End If

        ' The path goes inside a LISP string literal, where a backslash is an escape character, so
        ' each one is doubled.
        Pfad = Pfad.Replace("\", "\\")



        Layer.NullSetzen()

        Do While Definitionen.LISP_ABBRUCH = False

            ' The UCS is set to World before inserting so that the block origin (0,0,0) lands on
            ' the picked point. PAUSE waits for that point, Istgröße is used as both X and Y
            ' scale, and the rotation is 0.
            Dim com1 As String =
                "(defun PM_EIN1()(vl-cmdf""_UCS""""_W"")(princ(strcat""\n""""" & Sp.EG(0) & """))" &
                "(vl-cmdf""_-insert""""" & Pfad & """""_E""""_FINISH"" PAUSE " & Istgröße & " " &
                     Istgröße & " 0 )(princ))"

            CAD.LispCodeStart(com1, "(PM_EIN1)", True, True, False, False)


            Try
                ' The last element of the space is taken as the block just inserted. Errors are
                ' swallowed so that a cancelled insert does not end the loop.
                Dim Element As Object = CAD.Bereich.item(CAD.LetztesElementIndex - 1)

                ' Select Case True runs only the first matching branch: ZeichData wins over
                ' ZahnData, and ZahnData over TeileNr. The 3D insert writes every kind that is
                ' present.
                Select Case True
                    Case Element Is Nothing
                    Case ZeichData IsNot Nothing
                        CAD.ASK_ZeichNrSchreiben(Element, ZeichData)
                    Case ZahnData IsNot Nothing
                        CAD.ASK_ZahnradInfoSchreiben(Element, ZahnData)
                    Case TeileNr <> ""
                        CAD.ASK_TeileNrSchreiben(Element, TeileNr, TeileMaß, 0, 0, 0)
                End Select

            Catch ex As Exception

            End Try

            If DrehenKorrektur <> -1 Then
                ' Checked again because the insert above may have set the abort flag.
                If Definitionen.LISP_ABBRUCH = False Then
                    ' The UCS is moved to the last point and aligned to the inserted block, so
                    ' rotating about (0,0,0) turns the block about its own insertion point. "_r"
                    ' gives DrehenKorrektur as the reference angle, and the user then picks the
                    ' new one.
                    Dim com2 As String =
                            "(defun PM_EIN2()" &
                                "(vl-cmdf""_UCS""""_M""""_non""(getvar""lastpoint"")) " &
                                "(vl-cmdf""_UCS""""_E""(entlast)) " &
                                "(princ(strcat""\n""""" & Sp.EG(1) & """))" &
                                "(vl-cmdf""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) " &
                                "(princ))"
                    CAD.LispCodeStart(com2, "(PM_EIN2)", True, True, True, False)
                End If
            End If

            ' Without MehrfachEinfügen the loop makes a single pass. With it, passes repeat until
            ' the flag is set elsewhere.
            If Not MehrfachEinfügen Then Definitionen.LISP_ABBRUCH = True

        Loop
    End Sub


    Public Shared Sub Einfügen3DH2(Optional Pfad As String = "", Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                                   Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "", Optional DrehenKorrektur As Short = -1,
                                   Optional Skalierung As Double = 1,
                                   Optional MehrfachEinfügen As Boolean = False, Optional DreiDh2Data As String = "", Optional ZahnData() As String = Nothing, Optional ZeichData() As String = Nothing, Optional Lokalisieren As Boolean = True)


        'Block wird aus der Zeichnung erzeugt und eingefügt beim Direktaufruf
        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)
        'Die Zeichnung wird in die aktuell geöfnete Zeichnung eingefügt

        Dim Name() As String
        Dim qPos, hPos As Short
        Dim QuellBlock As String
        Dim com, LeerZ As String
        Dim TempPfad As String

        '------------------------------

        If Pfad = "" Then
            Name = Erstellen(Pfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)
            Pfad = Reg.Lesen("Pfad", "Temp") & Name(0)
            QuellBlock = ""
        Else

            Name = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)

            ' Only "/" counts as a separator, and a "." must follow it. For "C:/a/Welle.dwg",
            ' qPos=5 and hPos=11, so Substring(5, 5) gives "Welle".
            qPos = InStrRev(Pfad, "/")
            hPos = InStrRev(Pfad, ".")
            QuellBlock = Pfad.Substring(qPos, hPos - qPos - 1)

        End If

        LeerZ = Pfad.Replace("\", "\\")

        Layer.NullSetzen()

        While Definitionen.LISP_ABBRUCH = False

            CAD.Prompt(Sp.A(113), True, False)

            ' vla-sendcommand queues BMINSERT to run after this function returns. (chr 34) quotes
            ' the path so spaces in it survive, and "_N" names the component Name(1).
            com = "(defun PM_3D_BMINSERT()" &
                  "(Command""_BMMECH"" """" """")" &
                 "(vla-sendcommand(vla-get-activedocument(vlax-get-acad-object))" &
                            "(strcat""_BMINSERT""""\n""(chr 34)""" & LeerZ & """(chr 34)""\n"" ""_N\n""""" & Name(1) & """""\n""     )))"

            CAD.LispCodeStart(com, "(PM_3D_BMINSERT)", True, False, True, False)

            Try
                ' Equal start and end markers (nothing added) end the loop. Otherwise the last
                ' entity, the one inserted, gets the data and is localized if Lokalisieren is set.
                If Definitionen.LISP_BMINSERT_ANFANG = Definitionen.LISP_BMINSERT_ENDE Then
                    Definitionen.LISP_ABBRUCH = True
                Else
                    Dim Element As Object = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                    If Element IsNot Nothing Then

                        If ZeichData IsNot Nothing Then CAD.ASK_ZeichNrSchreiben(Element, ZeichData)
                        If ZahnData IsNot Nothing Then CAD.ASK_ZahnradInfoSchreiben(Element, ZahnData)

                        If TeileNr <> "" Then CAD.ASK_TeileNrSchreiben(Element, TeileNr, TeileMaß, 0, 0, 0)

                    End If
                    If Lokalisieren Then
                        com = "(defun PM_3D_Einfuegen()(command""_bmlocalize""(entlast)""""))"
                        CAD.LispCodeStart(com, "(PM_3D_Einfuegen)", False, False, True, False)
                    End If
                End If

                If DrehenKorrektur <> -1 Then
                    If Definitionen.LISP_ABBRUCH = False Then
                        com = "(defun PM_EIN2()" &
                                "(vl-cmdf""_UCS""""_M""""_non""(getvar""lastpoint"")) " &
                                "(vl-cmdf""_UCS""""_E""(entlast)) " &
                                "(princ(strcat""\n""""" & Sp.EG(1) & """))" &
                                "(vl-cmdf""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) " &
                        ")"

                        CAD.LispCodeStart(com, "(PM_EIN2)", True, True, True, False)
                    End If
                End If

            Catch ex As Exception

            End Try
            If MehrfachEinfügen = False Then Definitionen.LISP_ABBRUCH = True


        End While

        ' Only the drawing written from the selection has this name. A caller path that already
        ' ends in ".dwg" gives "….dwg.dwg" and is left alone.
        TempPfad = Pfad & ".dwg"
        If IO.File.Exists(TempPfad) = True Then IO.File.Delete(TempPfad)

    End Sub


    ''' <summary>
    ''' Only the selection range, part data, Xdata and ZahnData are passed on. Rotation, scale and
    ''' multiple insertion are not.
    ''' </summary>
    Public Shared Sub Tauschen(Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                               Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "", Optional DrehenKorrektur As Short = -1,
                               Optional Skalierung As Double = 1,
                               Optional MehrfachEinfügen As Boolean = False, Optional Xdata As String = "", Optional ZahnData() As String = Nothing)


        '____________________________________________________________________________________________________

        'Block wird aus der Zeichnung erzeugt und eingefügt
        'Im 2D-Bereich dürfen keine Leerzeichen in der Zeichnungsbezeichnung sein: Lisp-Fehler!!!
        'Wenn Leerzeichen vorhanden sind, werden die Insert-Positonierungen nicht richtig eingelesen

        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)

        'TeileNr &TeileMaß
        'beide als Leerzstring: Bezeichnung der 1.Komponente wird als Dateiname verwendet.
        'TeileNr ="" und TeileMaß = "" keine TeileNr wird eingetragen.


        'Drehenkorrektur -1=drehen false; 0=liegt schon richtig, drehen true;1 oder höher Überkopf drehen true wird die Zeichnung 1 Grad falscher geschrieben


        Select Case Definitionen.Programm.ProgArtWahl
            Case 0
                Tauschen2d(AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, Xdata, ZahnData, Nothing)

            Case 1, 2
                Tauschen3dH2(AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß, Xdata, ZahnData)

            Case Else
                MsgBox("Fehler ### 434")

        End Select

    End Sub


    ''' <summary>
    ''' The 2D counterpart of Tauschen3dH2: the selection is written once as a drawing, which then
    ''' replaces each chosen block reference by a plain insert at its position, rotation and plane.
    ''' </summary>
    Public Shared Sub Tauschen2d(Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                               Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "",
                               Optional XData As String = "", Optional ZahnData() As String = Nothing, Optional ZeichData() As String = Nothing)

        Dim I As Short
        Dim Name() As String
        Dim ObjektSatz As BricscadApp.AcadSelectionSet
        Dim Punkt1(2) As Double
        Dim Punkt3(2) As Double
        Dim Winkel As Double
        Dim ZeichPfad As String = Reg.Lesen("Pfad", "Temp")
        Dim LeerZ4Pfad As String = ZeichPfad.Replace("\", "\\")

        Name = Erstellen(ZeichPfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)

        CAD.Prompt("Block-Objekte wählen zum tauschen:", False, False)

        ObjektSatz = CAD.AuswahlsatzFenster("INSERT")

        Layer.NullSetzen()

        With ObjektSatz
            For I = .Count - 1 To 0 Step -1

                If .Item(I).EntityName = "AcDbBlockReference" Then
                    Punkt1 = .Item(I).InsertionPoint
                    Winkel = Fu.BogenmassInGrad(.Item(I).Rotation)
                    Punkt3 = .Item(I).normal

                    .Item(I).Delete()

                    Dim Com2 As String =
                        "(defun PM_EIN1()" &
                            "(setvar""OSMODE""0)" &
                            "(vl-cmdf""_UCS""""_W"")" &
                            "(vl-cmdf""_UCS""""_ZA"" " & Fu.LispListErstellen(Punkt1(0), Punkt1(1), Punkt1(2), True) & " " &
                                Fu.LispListErstellen(Punkt1(0) + Punkt3(0), Punkt1(1) + Punkt3(1), Punkt1(2) + Punkt3(2), True) & ")" &
                            "(vl-cmdf""_-insert""""" & LeerZ4Pfad & Name(0) & """""_E""""_FINISH""(list 0 0 0) 1 1 " & Fu.DoubleInString(Winkel) & ")" &
                        "(princ))"
                    CAD.LispCodeStart(Com2, "(PM_EIN1)", False, False, True, False)

                    Try
                        Dim Element As Object = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                        Select Case True
                            Case Element Is Nothing
                            Case ZeichData IsNot Nothing
                                CAD.ASK_ZeichNrSchreiben(Element, ZeichData)
                            Case ZahnData IsNot Nothing
                                CAD.ASK_ZahnradInfoSchreiben(Element, ZahnData)
                            Case TeileNr <> ""
                                CAD.ASK_TeileNrSchreiben(Element, TeileNr, TeileMaß, 0, 0, 0)
                        End Select
                    Catch ex As Exception

                    End Try

                End If

            Next
        End With

        If IO.File.Exists(ZeichPfad & Name(0) & ".dwg") = True Then IO.File.Delete(ZeichPfad & Name(0) & ".dwg")

    End Sub


    ''' <summary>
    ''' Writes the selection once as a drawing, then replaces each chosen block reference with it at
    ''' the old position, rotation and plane.
    ''' </summary>
    Public Shared Sub Tauschen3dH2(Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                               Optional Ende As Integer = -1, Optional TeileNr As String = "", Optional TeileMaß As String = "",
                               Optional XData As String = "", Optional ZahnData() As String = Nothing)

        'Block wird aus der Zeichnung erzeugt und eingefügt
        'Im 2D-Bereich dürfen keine Leerzeichen in der Zeichnungsbezeichnung sein: Lisp-Fehler!!!
        'Wenn Leerzeichen vorhanden sind, werden die Insert-Positonierungen nicht richtig eingelesen

        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)

        Dim I As Short
        Dim Name() As String
        Dim ObjektSatz As BricscadApp.AcadSelectionSet

        Dim Punkt1(2) As Double                              'Die Punkte dienen zur Ermittlung der Rotationsachse
        Dim Punkt2 As String
        Dim Punkt3(2) As Double
        Dim Winkel As Double
        Dim com As String
        Dim ZeichPfad As String
        Dim LeerZ4Pfad As String

        '____________________________________________________________________________________________________
        'Tauschen
        ZeichPfad = Reg.Lesen("Pfad", "Temp")       'In Pfad steht der Tempordner

        LeerZ4Pfad = ZeichPfad.Replace("\", "\\")

        ' The drawing is made once and reused for every replaced block. It is deleted after the
        ' loop.
        Name = Erstellen(ZeichPfad, AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)

        CAD.Prompt("Block-Objekte wählen zum tauschen:", False, False)

        ObjektSatz = CAD.AuswahlsatzFenster("INSERT")                 'wird gefordert nur Blöcke wählen zu können

        Layer.NullSetzen()

        With ObjektSatz 'Löscht die ausgewählten Blöcke
            For I = .Count - 1 To 0 Step -1

                If .Item(I).EntityName = "AcDbBlockReference" Then
                    ' Insertion point, rotation and normal are read before Delete, because the new
                    ' block takes over all three.
                    Punkt1 = .Item(I).InsertionPoint
                    Winkel = Fu.BogenmassInGrad(.Item(I).Rotation)

                    Punkt2 = Fu.LispListErstellen(Punkt1(0), Punkt1(1), Punkt1(2), True)
                    Punkt3 = .Item(I).normal
                    ' This point lies one unit along the block normal from the insertion point.
                    ' "_UCS _ZA" through both points puts the new block in the same plane as the
                    ' old one.
                    com = Fu.LispListErstellen(Punkt1(0) + Punkt3(0), Punkt1(1) + Punkt3(1), Punkt1(2) + Punkt3(2), True)

                    .Item(I).Delete()                                                                                        'Löscht das ausgewählte Objekt

                    Dim Com2 As String =
                        "(defun PM_3D_Einfuegen()" &
                            "(setvar""OSMODE""0)" &
                            "(setvar""3DOSMODE""0)" &
                            "(setvar""UCSICON""0)" &
                            "(Command ""_UCS"" ""_W""" &
                            """_UCS"" ""_ZA"" " & Punkt2 & " " & com & ") " &
                            "(Command""_BMINSERT"" """ & LeerZ4Pfad & Name(0) & """""_R""" & Winkel.ToString.Replace(",", ".") & """_N"" """ & Name(1) & """ (List 0 0 0))" &
                            "(command""_bmlocalize""(entlast)"""")" &
                        ")"
                    CAD.LispCodeStart(Com2, "(PM_3D_Einfuegen)", False, False, True, False)              'Startet eine neue Codezeile

                    Try  'Schreibt die Rollen-Eigenschaften in den Block

                        Dim Element As Object = CAD.Bereich.item(CAD.LetztesElementIndex - 1)
                        Select Case True
                            Case Element Is Nothing
                            Case ZahnData IsNot Nothing
                                CAD.ASK_ZahnradInfoSchreiben(Element, ZahnData)
                            Case TeileNr <> ""
                                CAD.ASK_TeileNrSchreiben(Element, TeileNr, TeileMaß, 0, 0, 0)
                        End Select

                    Catch ex As Exception

                    End Try

                End If

            Next
        End With

        If IO.File.Exists(ZeichPfad & Name(0) & ".dwg") = True Then IO.File.Delete(ZeichPfad & Name(0) & ".dwg")

    End Sub


    ''' <summary>
    ''' Returns the first block reference whose name starts with Name(1), or Nothing. Block names
    ''' carry a time suffix after Name(1), so matching by prefix finds them whatever second they
    ''' were made in.
    ''' </summary>
    Public Shared Function Suchen(Optional TeileNr As String = "", Optional TeileMaß As String = "")

        Dim lLetztesElement As Integer = CAD.LetztesElementIndex

        Dim Name() As String = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)

        With CAD.Bereich
            For i As Integer = 0 To lLetztesElement - 1
                If .Item(i).ObjectName = "AcDbBlockReference" Then
                    If .Item(i).Name.ToString.StartsWith(Name(1)) Then Return .Item(i)
                End If
            Next i
        End With

        Return Nothing
    End Function


    ''' <summary>
    ''' Inserts the drawing exploded, then tests the first 3D solid in the whole drawing against
    ''' each later one. The first pair whose interference adds a solid has that solid erased and, by
    ''' mode, nothing done (0), the first subtracted from the other (1) or both united (2). Setting
    ''' z to lg then stops the search.
    ''' </summary>
    Public Shared Sub Einfügen3dSolid(Optional AuswahlSatz As BricscadApp.AcadSelectionSet = Nothing, Optional Anfang As Integer = -1,
                                      Optional Ende As Integer = -1, Optional DrehenKorrektur As Short = -1,
                                      Optional Skalierung As Double = 1,
                                      Optional MehrfachEinfügen As Boolean = False, Optional EingefügtesElement_Nix0_DifF1_Union2 As Short = 0,
                                      Optional TeileNr As String = "", Optional TeileMaß As String = "")

        'Block wird aus der Zeichnung erzeugt und eingefügt
        'Im 2D-Bereich dürfen keine Leerzeichen in der Zeichnungsbezeichnung sein: Lisp-Fehler!!!
        'Wenn Leerzeichen vorhanden sind, werden die Insert-Positonierungen nicht richtig eingelesen

        'An den gesetzen Einfügungspunkt werden die Anfangs-Koordinaten (0,0,0) eingefügt (xy normalerweise in der Mitte des Bildes)

        Dim Istgröße As String
        Dim Name() As String

        Dim com As String

        '------------------------------

        Istgröße = Fu.DoubleInString(Skalierung)

        Name = Erstellen("", AuswahlSatz, Anfang, Ende, TeileNr, TeileMaß)

        Layer.NullSetzen()


        ' OSMODE is saved, set to 0 for the picks and rotation, and restored at the end. The
        ' string is built once and rerun on every pass.
        com = "(defun PM_EIN( / EN1 EN2 As Z LG ASV ASN OSALT)" &
                    "(command""_UCS""""_W"")(princ(strcat""\n""""" & Sp.EG(0) & """))" &
                    "(command""_insert""""" & Name(0) & """""_E""""_FINISH"" PAUSE " &
                     Istgröße & " " & Istgröße & " 0 )" &
                    "(setq osalt (getvar""OSMODE""))" &
                    "(setvar""OSMODE""0)" &
                    "(command""_UCS""""_E""(entlast))" &
                    "(command""_UCS""""_M""""_non""(getvar""lastpoint"")) " &
                    "(princ(strcat""\n""""" & Sp.EG(1) & """))" &
                    "(command""_rotate""(entlast)""""""_non""(list 0 0 0)""_r""" & DrehenKorrektur.ToString & " pause ) " &
                    "(command""_explode""(entlast))" &
                    "(setq As(ssget""X"" '((0 . ""3DSOLID""))))" &
                    "(setq lg (sslength as))" &
                    "(if (< 1 lg)" &
                    "(progn" &
                    "(setq en1(ssname as 0))" &
                    "(setq z 1)" &
                    "(setq lg(sslength as))" &
                    "(setq lg(- lg 1))" &
                    "(while( <= Z lg)" &
                    "(setq en2(ssname as z))" &
                    "(setq asv(sslength(ssget""X"" '((0 . ""3DSOLID"")))))" &
                    "(command ""_interfere"" en1 en2 """" """")" &
                    "(setq asn(sslength(ssget""X"" '((0 . ""3DSOLID"")))))" &
                    "(if(> asn asv)" &
                    "(progn(command""_erase""(entlast)"""")"


        Select Case EingefügtesElement_Nix0_DifF1_Union2
            Case 0
            Case 1
                com &= "(command""_subtract""en2""""en1"""")"
            Case 2
                com &= "(command""_union"" en1 en2 """")"
        End Select

        com &= "(setq z lg)))" &
                "(setq z(+ z 1)))))" &
                "(setvar""OSMODE""osalt))"

        While Definitionen.LISP_ABBRUCH = False

            CAD.LispCodeStart(com, "(PM_EIN)", True, True, True, False)

            If MehrfachEinfügen = False Then Definitionen.LISP_ABBRUCH = True

        End While
    End Sub


    ''' <summary>
    ''' Marks objects on "ZendeRoTemp_01_" layers with the part number before writing, so the written
    ''' drawing carries the marks. The selection is written as Name(0) under Pfad and then deleted.
    ''' Delete errors stop the deletion, and any remaining objects stay in the drawing.
    ''' </summary>
    Public Shared Function Erstellen(Pfad As String, AuswahlSatz As BricscadApp.AcadSelectionSet, Anfang As Integer, Ende As Integer, TeileNr As String, TeileMaß As String) As String()
        Dim Name() As String
        Dim I As Short                                                 'Zählervariable

        ' Without a selection set, one is built from Anfang and Ende.
        If AuswahlSatz Is Nothing Then AuswahlSatz = CAD.AuswahlSatzErstellen(Anfang, Ende)

        With AuswahlSatz

            For I = 0 To .Count - 1 'Temporären Objekten aus der Raparatur1 entsprechend unterschiedlich markieren damit man sie wieder findet
                If .Item(I).Layer.ToString.StartsWith("ZendeRoTemp_01_") Then CAD.ASK_TeileNrSchreiben(.Item(I), TeileNr, TeileMaß, 0, 0, 0)
            Next

        End With

        Name = BlockUndKomponentennamenErstellen(TeileNr, TeileMaß)
        Layer.Tempholen(AuswahlSatz, 0, 0) ' Kopiert die temporären Objekte in den Tempordner

        CAD.AddWBlock(AuswahlSatz, 0, 0, Pfad, Name(0), Nothing, True)  'Fügt als Wblock in die Datei Pfad & Name & ".dwg" eine neue Zeichnung ein

        Try
            With AuswahlSatz

                For I = 0 To .Count - 1                                         'Löscht die umgewandelten Objekte
                    .Item(I).Delete()
                Next

            End With
        Catch ex As Exception

        End Try

        Return Name
    End Function

    ''' <summary>
    ''' Returns {block name with time suffix, file name}. The file name is the filtered text
    ''' "Bezeichnung ¦ Maße ¦  ¦".
    ''' </summary>
    Public Shared Function BlockUndKomponentennamenErstellen(TeileNr As String, TeileMaß As String) As String()

        Dim PosNrSatz As Definitionen.PosNrSatz = Listen.RefListeProgrammSuchen(TeileNr, False)


        Dim Dateiname, BlockName, Bezeichnung, Maße As String

        ' If the part number is not found, TeileNr and TeileMaß are used unchanged.
        If PosNrSatz.Fehler = False Then
            Select Case Sp.Nr
                Case 0
                    Bezeichnung = PosNrSatz.Bezeichnung1
                Case 1
                    Bezeichnung = PosNrSatz.Bezeichnung2
                Case Else
                    Bezeichnung = "ohne Bezeichnung"
            End Select

            ' For a found part, an empty TeileMaß gives "ohne TeileNr". Any other value is used as
            ' given.
            Select Case TeileMaß
                Case ""
                    Select Case TeileMaß
                        Case ""
                            Maße = "ohne TeileNr"
                        Case Else
                            Maße = PosNrSatz.TeileMaß
                    End Select
                Case Else
                    Maße = TeileMaß
            End Select

            ' A drawing number is put in front: "Z-12" and "40x20" give "Z-12 40x20".
            If PosNrSatz.ZeichnungNr <> "" Then Maße = PosNrSatz.ZeichnungNr & " " & Maße
        Else
            Bezeichnung = TeileNr
            Maße = TeileMaß
        End If

        Dateiname = Fu.NamenFilter(Bezeichnung & " ¦ " & Maße & " ¦  ¦")

        ' The suffix is the current time in whole seconds, in hex. For example 255 seconds gives
        ' "FF". Two calls within the same second give the same Name(0).
        BlockName = Dateiname & Hex(Fix(Now.Ticks / 10000000))
        Return {BlockName, Dateiname}

    End Function


End Class
End Namespace
