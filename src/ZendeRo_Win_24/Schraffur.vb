' A Windows form for creating hatches, gradient fills and freehand sketch lines in the CAD
' drawing, with its settings stored under the registry key Z_SR. The load handler fills in stored
' values, and the option clicks and value changes write every change back. AnsichtAK then enables
' only the inputs that suit the chosen option. SchraffErstellen reads the same stored choice,
' saves the CAD state, and lets the user pick points (once or repeatedly). It then restores the
' CAD state and re-enables the form. The flag aktuall stops handlers from writing to the registry
' or moving windows while the form is still loading or is being minimized.
Namespace ZendeRo_Win_24
Public Class Schraffur

    ''' <summary>
    ''' Registry section name shared by every Reg call in this form and passed to Fenster so window
    ''' size and position are kept per form.
    ''' </summary>
    Public Const Key As String = "Z_SR"

    ''' <summary>
    ''' Stays False until the end of the load handler; the Move, value-change and extend handlers
    ''' check it so that setting values during startup is not written back or treated as a user
    ''' move.
    ''' </summary>
    Public aktuall As Boolean

    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' Current scale factor from Fu.MassStab; it is refreshed before every creation run because the
    ''' scale window can change it while this form is open.
    ''' </summary>
    Public SC As Double

    Private Sub Schraffur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position and option settings go through Vorgabe, whereas the width and height limits
        ' below are rewritten with Schreiben on every load.
        Reg.Vorgabe(Key, "L", 0)
        Reg.Vorgabe(Key, "T", 0)
        Reg.Schreiben(Key, "Wmin", 335)
        Reg.Schreiben(Key, "Wmax", 600)
        Reg.Schreiben(Key, "Hmin", 400)
        Reg.Schreiben(Key, "Hmax", 400)

        Reg.Vorgabe(Key, "Wahl", 1)
        Reg.Vorgabe(Key, "Abstand", "3,5")
        Reg.Vorgabe(Key, "SkizzenFaktor", "1,5")
        Reg.Vorgabe(Key, "Winkel", 45)

        ' Kept hidden while texts and values are filled in; Fenster.Anpassen at the end decides
        ' the final layout.
        Visible = False

        Text = Sp.SRA(0) & Definitionen.Programm.Überschrift
        Abstand_T.Text = Sp.SRA(5)
        Winkel_T.Text = Sp.SRA(6)
        SkizzenFaktor_T.Text = "Skizzenfaktor"
        SchraffLaden.Text = "Pm Schrauffur 'ASK Raute' in BricsCAD-Vorlage kopieren."

        ' The O_EI/mTT setting switches both the control box and every tooltip and the video menu
        ' entry on or off together.
        If Reg.Lesen("O_EI", "mTT") Then

            ControlBox = True
            TT.Active = True

            Wahl1.ToolTipText = Sp.SRA(1)
            Wahl2.ToolTipText = Sp.SRA(2)
            Wahl3.ToolTipText = Sp.SRA(3)
            Wahl4.ToolTipText = Sp.SRA(4)
            Wahl5.ToolTipText = "Farbverlauf erzeugen"
            Wahl6.ToolTipText = "Skizzenline erzeugen"
            TT.SetToolTip(SkizzenFaktor, "Gibt die maximale Ausschlagbreite der Sikizzenlinie an.")

            TT.SetToolTip(InfoBild, Sp.A(67))

            mnuStVideo.ToolTipText = Sp.A(12)
            mnuTsOK0.ToolTipText = "Fügt die gewählte Schraffur ein."
            mnuTsOK1.ToolTipText = "Fügt die gewählte Schraffur mehrfach ein. Abbruch mit der ESC-Taste."
            mnuTMassStab.ToolTipText = Sp.Mass(7) & vbNewLine & Sp.Mass(8)
            mnuTsErw.ToolTipText = Sp.A(25)
            mnuTsFix.ToolTipText = Sp.A(26)
            mnuTsMin.ToolTipText = Sp.A(27)
            mnuTsHilf.ToolTipText = Sp.A(28)
            mnuTsAus.ToolTipText = Sp.A(29)

            mnuStVideo.Visible = True

        Else
            ControlBox = False
            TT.Active = False
            mnuStVideo.Visible = False

        End If

        Wahl.Cursor = Cursors.Hand

        SC = Fu.MassStab(mnuTMassStab)

        ' Runs before the stored values are applied, so the angle preset that AnsichtAK writes for
        ' choices 1 to 4 is overwritten by the saved Winkel at the next lines. On load the saved
        ' angle wins, while a later option click applies the preset.
        WahlAktive(Reg.Lesen(Key, "Wahl"))

        Abstand.Value = Reg.Lesen(Key, "Abstand")
        SkizzenFaktor.Value = Reg.Lesen(Key, "SkizzenFaktor")
        Winkel.Value = Reg.Lesen(Key, "Winkel")

        mnuTS.Cursor = Cursors.Hand

        mnuTsErw.Checked = Reg.Lesen(Key, "TsErw")
        mnuTsFix.Checked = Reg.Lesen(Key, "TsFix")

        Fenster.Anpassen(Me, Key, 1)

        ' Only from here on do value changes and moves count as user actions.
        aktuall = True

    End Sub

    Private Sub Schraffur_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed

        Fenster.WennMöglichSchließen(Me)

    End Sub

    Private Sub ESC_Click(sender As Object, e As EventArgs) Handles ESC.Click
        ' A fixed window (TsFix checked) ignores the ESC button.
        If Not mnuTsFix.Checked Then
            Close()
        End If
    End Sub
    Private Sub Schraffur_Move(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Move

        ' Skips the Move fired during loading and the one fired by mnuTsMin, which clears aktuall
        ' around minimizing.
        If aktuall Then
            Fenster.Schieben(Me)
        End If

    End Sub
    Private Sub InfoBild_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles InfoBild.Click
        Fu.ZoomBildAnzeigen(InfoBild.Tag, InfoBild.BackColor, Nothing)
    End Sub
    Private Sub SchraffLaden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SchraffLaden.Click
        CAD.VorlagenSchraffKopieren()
    End Sub
    Private Sub Wahl_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Wahl.MouseDoubleClick
        SchraffErstellen(False)
    End Sub
    Private Sub Wahl_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles Wahl.ItemClicked
        WahlAktive(e.ClickedItem.Tag)
    End Sub
    ''' <summary>
    ''' Checks exactly one of the six option buttons and shows its preview picture; choices 1 to 4
    ''' share the same picture. Nr comes from the clicked item's Tag or the stored Wahl.
    ''' </summary>
    Private Sub WahlAktive(ByVal Nr As Short)
        'Schraffur
        If Nr = 1 Then
            Wahl1.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild, True, False)
        Else
            Wahl1.Checked = False
        End If
        If Nr = 2 Then
            Wahl2.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild, True, False)
        Else
            Wahl2.Checked = False
        End If
        If Nr = 3 Then
            Wahl3.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild, True, False)
        Else
            Wahl3.Checked = False
        End If
        If Nr = 4 Then
            Wahl4.Checked = True
            Fu.BildAnzeigen("Schraffur_01.wmf", InfoBild, True, False)
        Else
            Wahl4.Checked = False
        End If
        If Nr = 5 Then
            Wahl5.Checked = True
            Fu.BildAnzeigen("Schraffur_02.wmf", InfoBild, True, False)
        Else
            Wahl5.Checked = False
        End If
        If Nr = 6 Then
            Wahl6.Checked = True
            Fu.BildAnzeigen("Schraffur_03.wmf", InfoBild, True, False)
        Else
            Wahl6.Checked = False
        End If
        ' Must be stored before AnsichtAK, because AnsichtAK reads the choice back from the
        ' registry rather than taking Nr.
        Reg.Schreiben(Key, "Wahl", Nr)
        AnsichtAK()
    End Sub
    Private Sub Abstand_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Abstand.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Abstand", Abstand.Value)

    End Sub
    Private Sub Winkel_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles Winkel.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "Winkel", Winkel.Value)

    End Sub
    Private Sub SkizzenFaktor_ValueChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles SkizzenFaktor.ValueChanged
        If aktuall Then Reg.Schreiben(Key, "SkizzenFaktor", SkizzenFaktor.Value)

    End Sub
    Private Sub mnuStVideo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuStVideo.Click
        Video.Anzeigen(Text, {"2D Schnittdarstellung mit Gewinden und Schraffur"},
                                                {"Dieses Video zeigt wie man mit PM mechanical schnell und einfach Gewinde und danach eine Schnittschraffur erzeugt."},
                                                {"<iframe width=""1280"" height=""720"" src=""https://www.youtube.com/embed/w2NcccSxhT4"" title=""2D Schnittdarstellung mit Gewinden und Schraffur"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
    End Sub
    Private Sub mnuTsOK0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK0.Click
        SchraffErstellen(False)
    End Sub
    Private Sub mnuTsOK1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsOK1.Click
        SchraffErstellen(True)
    End Sub
    Private Sub mnuTMassStab_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTMassStab.Click
        Fenster.Starten("O_MA", Key)
    End Sub
    Private Sub mnuTsErw_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsErw.Click

        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 1)
        End If

    End Sub
    Private Sub mnuTsFix_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsFix.Click
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)
        Fenster.Anpassen(Me, Key, 1)
    End Sub
    Private Sub mnuTsMin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is cleared only while the window state changes, so the Move this causes does not
        ' reach Fenster.Schieben.
        aktuall = False : WindowState = FormWindowState.Minimized : aktuall = True
    End Sub
    Private Sub mnuTsHilf_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("schraffur.html")
    End Sub
    Private Sub mnuTsAus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTsAus.Click
        Close()
    End Sub

    ''' <summary>
    ''' Enables inputs for the stored choice. Z(0) covers spacing and the scale menu, Z(1) the
    ''' angle, and Z(2) the sketch factor.
    ''' </summary>
    Public Sub AnsichtAK()

        Dim Z() As Boolean

        Try

            Select Case Reg.Lesen(Key, "Wahl")

                Case 1
                    Z = {True, True, False, True}
                    ' Setting Winkel here fires Winkel_ValueChanged, so after loading each preset
                    ' angle (45, 135, 45, 0) is also saved. Choices 5 and 6 leave the angle
                    ' unchanged.
                    Winkel.Value = 45

                Case 2
                    Z = {True, True, False, True}
                    Winkel.Value = 135

                Case 3
                    Z = {True, True, False, True}
                    Winkel.Value = 45
                Case 4
                    Z = {False, False, False, True}
                    Winkel.Value = 0

                Case 5
                    Z = {False, False, False, True}

                Case 6
                    Z = {False, False, True, False}

            End Select

            ' For a stored choice outside 1 to 6, Z is Nothing, so this indexing throws and the
            ' empty Catch leaves every Enabled state as it was.
            Abstand_T.Enabled = Z(0)
            Abstand.Enabled = Z(0)
            mnuTMassStab.Enabled = Z(0)

            Winkel_T.Enabled = Z(1)
            Winkel.Enabled = Z(1)

            SkizzenFaktor_T.Enabled = Z(2)
            SkizzenFaktor.Enabled = Z(2)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Creates the selected object in the CAD drawing. With wiederholen False each pick loop runs
    ''' once; with True it repeats until a point prompt is cancelled. Every change to CAD state made
    ''' here is undone after the loop in reverse order.
    ''' </summary>
    Private Sub SchraffErstellen(wiederholen As Boolean)

        Dim Distanz, Basis, Neigung As Double

        Dim ZW(2, 3), Hilf As Double
        Dim LIste_AreaL(1, 1) As Double

        Dim Punkt, LIste_Area, LIste_F As Object

        Dim SChB As String

        Dim Layer0 As BricscadDb.AcadLayers
        Dim I, II, Anz, AnzA, Anz1, AnzL As Short

        Dim UC As New List(Of Object)
        Dim A_Area As New List(Of Object)
        Dim LI As Layer.LI
        Dim LIA As Layer.LI

        SC = Fu.MassStab(mnuTMassStab)

        ' Nothing happens, and the form stays enabled, when CAD.Start reports failure.
        If CAD.Start(True, True, Nothing) Then

            Dim Wahl As Short = CInt(Reg.Lesen(Key, "Wahl"))

            ' The form is disabled for the whole run and re-enabled only at the end of this If
            ' block.
            Fenster.EinAus(Me, False, True)

            CAD.ZurückAnfang()

            CAD.StatusAnzeige(Sp.SRA(0), False, True)

            ' UCS and old system variables are saved first so that AltParameterSetzen and
            ' BksSetzen at the end can restore them after all ParameterSet calls below.
            CAD.BksSichernWsetzen()
            CAD.AltParameterSichern()

            CAD.ParameterSet("HPBACKGROUNDCOLOR", ".")
            'Nur bei "Schraffur"
            If Wahl <= 5 Then
                ' Choices 1 to 5 are area fills. Every layer whose name starts with number plus
                ' name from layer settings 2 or 5 and is currently on is switched off and
                ' remembered in UC; layers already off are not touched.
                LI = Layer.RegLesen(2, "")
                LIA = Layer.RegLesen(5, "")
                Layer0 = Definitionen.BCadObj.ActiveDocument.Layers

                UC.Clear()

                For I = 0 To Layer0.Count - 1
                    If Layer0.Item(I).Name.StartsWith(LI.Layernummer & LI.Namen) Or
                            Layer0.Item(I).Name.StartsWith(LIA.Layernummer & LIA.Namen) Then
                        If Layer0.Item(I).LayerOn Then
                            ' Layer ausblenden
                            Layer0.Item(I).LayerOn = False
                            UC.Add(Layer0.Item(I))
                        End If
                    End If
                Next I

                ' Choices 1 to 3 use the user-defined pattern, with choice 3 setting HPDOUBLE to
                ' 1, and choice 4 uses a solid fill. Choice 5 sets no pattern because it uses the
                ' gradient command.
                Select Case Wahl

                    Case 1
                        CAD.ParameterSet("HPDOUBLE", 0)
                        CAD.ParameterSet("HPNAME", "_USER")

                    Case 2
                        CAD.ParameterSet("HPDOUBLE", 0)
                        CAD.ParameterSet("HPNAME", "_USER")

                    Case 3
                        CAD.ParameterSet("HPDOUBLE", 1)
                        CAD.ParameterSet("HPNAME", "_USER")

                    Case 4
                        CAD.ParameterSet("HPDOUBLE", 0)
                        CAD.ParameterSet("HPNAME", "SOLID")

                End Select

                ' Spacing is scaled, e.g. Abstand 3.5 with SC 2 gives HPSPACE 7.
                CAD.ParameterSet("HPSPACE", CDbl(Abstand.Value) * SC)
                ' The angle field is in degrees; HPANG is set in radians, so 45 becomes about
                ' 0.785.
                CAD.ParameterSet("HPANG", Fu.GradInBogenmass(CDbl(Winkel.Value)))
                CAD.ParameterSet("OSMODE", 0)

                Layer.NummerSeiteErstellenSetzen(8, "NZ", False, True, True)

                ' Loops while the shared Definitionen.LISP_ABBRUCH flag is False; a cancelled pick
                ' or single-shot mode sets it.
                Do Until Definitionen.LISP_ABBRUCH
                    Punkt = CAD.GetPoint(Nothing, Sp.SRA(11))
                    If Punkt Is Nothing Then
                        Definitionen.LISP_ABBRUCH = True
                    Else

                        ' The picked point is passed through Fu.ObjektInList into a temporary LISP
                        ' command, which CAD.LispCodeStart defines and runs: a gradient fill for
                        ' choice 5, a hatch otherwise.
                        If Wahl = 5 Then
                            SChB = "(defun C:PM_Schraffur()" &
                                  "(Command""_gradient"" ""_p"" ""_G"" ""INVSPHERICAL"" 0 ""_y"" " &
                                   Fu.ObjektInList(Punkt, -1) & """"")" &
                                  ")"
                            CAD.LispCodeStart(SChB, "PM_Schraffur", False, True, False, False)

                        Else
                            SChB = "(defun C:PM_Schraffur()" &
                                  "(command""_hatch""" &
                                   Fu.ObjektInList(Punkt, -1) & """"")" &
                                  ")"
                            CAD.LispCodeStart(SChB, "PM_Schraffur", False, True, False, False)

                            ' Writes the spacing to the element just before the last index; any
                            ' failure is ignored so the pick loop continues.
                            Try
                                CAD.ASK_MaßstabSchreiben(CAD.Bereich().item(CAD.LetztesElementIndex() - 1), CDbl(Abstand.Value))
                            Catch ex As Exception

                            End Try

                        End If

                    End If
                    If Not wiederholen Then Definitionen.LISP_ABBRUCH = True
                Loop

                ' Switches back on only the layers this run switched off.
                For I = 0 To UC.Count - 1
                    UC(I).LayerOn = True
                Next

            Else
                'LinienPolylinien erzeugen   

                CAD.ParameterSet("OSMODE", 512)
                CAD.ParameterSet("ORTHOMODE", 0)
                CAD.ParameterSet("AUTOSNAP", 0)

                Layer.NummerSeiteErstellenSetzen(6, "NZ", False, True, True)
                ' Index of the last element before the temporary preview lines. Everything from
                ' here to Anz is deleted once the sketch polyline replaces them; after each
                ' polyline it moves past it.
                Anz1 = CAD.LetztesElementIndex()

                ' Each pass collects one freehand line. The first pick starts it, further picks
                ' draw temporary segments, and cancelling a pick finishes it.
                Do Until Definitionen.LISP_ABBRUCH
                    Punkt = CAD.GetPoint(Nothing, Sp.SRA(13))
                    If Punkt Is Nothing Then

                        Definitionen.LISP_ABBRUCH = True

                    Else
                        ' Row 0 of ZW holds the previous point and row 1 the new one, so each
                        ' AddLine joins the last two picks; row 1 is then copied into row 0.
                        ZW(0, 0) = Punkt(0)
                        ZW(0, 1) = Punkt(1)

                        A_Area.Add(Punkt)

                        LIste_Area = True

                        Do While LIste_Area = True

                            Punkt = CAD.GetPoint(Punkt, "Nächster Punkt für Freihandlinie. Rechte Maustaste = fertigstellen:")
                            If Punkt Is Nothing Then

                                LIste_Area = False
                            Else
                                ZW(1, 0) = Punkt(0)
                                ZW(1, 1) = Punkt(1)

                                CAD.AddLine(ZW, 0, 1, 0, 0)
                                ZW(0, 0) = ZW(1, 0)
                                ZW(0, 1) = ZW(1, 1)
                                A_Area.Add(Punkt)
                            End If
                        Loop
                    End If

                    ' Replaces the temporary segments with one jittered polyline through the
                    ' collected points.
                    If A_Area.Count > 1 Then

                        Anz = CAD.LetztesElementIndex()
                        CAD.AuswahlsatzLöschen(Anz1, Anz)

                        ' The sketch factor is both the step along each segment and the largest
                        ' sideways offset.
                        Distanz = CDbl(SkizzenFaktor.Value)
                        Basis = 0

                        For I = 1 To A_Area.Count - 1
                            ZW(0, 0) = A_Area(I - 1)(0)
                            ZW(0, 1) = A_Area(I - 1)(1)

                            ZW(1, 0) = A_Area(I)(0)
                            ZW(1, 1) = A_Area(I)(1)
                            Basis = Basis + CAD.Distance(ZW, 0, 1)

                        Next I

                        ' Upper bound for the vertex array. For segments of 10 and 4 with factor
                        ' 1.5 the total 14 gives Fix(9.33) = 9, plus 2, plus 3 points, so 14. The
                        ' per-segment counts Fix(10/1.5) = 6 and Fix(4/1.5) = 2 sum to at most the
                        ' total count, so 8 samples plus first and last point fit.
                        AnzL = Fix(Basis / Distanz) + 2 + A_Area.Count

                        ReDim LIste_AreaL(AnzL, 3)

                        AnzA = 0

                        ' The first vertex is the first picked point without offset.
                        LIste_AreaL(AnzA, 0) = A_Area(0)(0)
                        LIste_AreaL(AnzA, 1) = A_Area(0)(1)

                        For I = 1 To A_Area.Count - 1
                            ZW(0, 0) = A_Area(I - 1)(0)
                            ZW(0, 1) = A_Area(I - 1)(1)

                            ZW(1, 0) = A_Area(I)(0)
                            ZW(1, 1) = A_Area(I)(1)
                            Basis = CAD.Distance(ZW, 0, 1)

                            AnzL = Fix(Basis / Distanz)

                            Hilf = 0

                            ' Direction of the current segment, used both to step along it and,
                            ' minus a quarter turn, to push samples sideways.
                            Neigung = CAD.Angle(ZW, 0, 1)

                            ' Samples are placed at 1, 2, … times the factor from the segment
                            ' start. Hilf restarts at zero for each segment, and the picked inner
                            ' points themselves are not added.
                            For II = 0 To AnzL - 1

                                AnzA += 1
                                Hilf = Hilf + Distanz

                                LIste_F = CAD.Polar(ZW, 0, Neigung, Hilf)

                                ZW(2, 0) = LIste_F(0)
                                ZW(2, 1) = LIste_F(1)

                                Randomize()
                                ' Each sample is moved perpendicular to the segment by a random
                                ' distance from 0 up to the sketch factor.
                                LIste_F = CAD.Polar(ZW, 2, Neigung - (Math.PI / 2), Rnd() * Distanz)

                                LIste_AreaL(AnzA, 0) = LIste_F(0)
                                LIste_AreaL(AnzA, 1) = LIste_F(1)

                            Next II

                        Next I

                        ' After the last segment ZW row 1 still holds the final picked point,
                        ' which closes the polyline unshifted.
                        AnzA += 1

                        LIste_AreaL(AnzA, 0) = ZW(1, 0)
                        LIste_AreaL(AnzA, 1) = ZW(1, 1)

                        ' Only rows 0 to AnzA are used; the rest of the array stays unused.
                        CAD.AddLwPolyline(LIste_AreaL, 0, AnzA, False)
                        Anz1 = CAD.LetztesElementIndex()

                    End If
                    ' A single click is dropped too, so it does not start the next line.
                    A_Area.Clear()

                    If Not wiederholen Then Definitionen.LISP_ABBRUCH = True

                Loop

            End If

            ' Clears the status line and restores the saved variables and UCS in reverse order of
            ' saving.
            CAD.StatusAnzeige("", False, True)

            CAD.AltParameterSetzen()

            CAD.BksSetzen()
            CAD.ZurückEnde()

            Fenster.EinAus(Me, True, True)

        End If

    End Sub
    ''' <summary>
    ''' Any mouse movement over the form or its menu items calls Fenster.InVordergrund with the
    ''' current focus state.
    ''' </summary>
    Private Sub FormVordergrund(sender As Object, e As EventArgs) Handles MyBase.MouseMove, mnuTS.MouseMove, Wahl1.MouseMove, Wahl2.MouseMove, Wahl3.MouseMove, mnuStVideo.MouseMove,
        Wahl4.MouseMove, Wahl5.MouseMove, Wahl6.MouseMove, mnuTsErw.MouseMove, mnuTsFix.MouseMove, Wahl.MouseMove,
        mnuTsAus.MouseMove, mnuTsHilf.MouseMove, mnuTsMin.MouseMove, mnuTsOK0.MouseMove, mnuTsOK1.MouseMove
        Fenster.InVordergrund(Me, ContainsFocus)
    End Sub

End Class
End Namespace
