' Manages the drawing list L1 of a project: closing, renaming, deleting, copying, creating and
' inserting drawing files in the chosen project directory, plus CAD-side actions sent as LISP code
' or commands. Most handlers first require CAD.ObjektSuchen(True) to return 2 before touching
' BCadObj. They then disable the form with Fenster.EinAus and save the UCS with
' CAD.BksSichernWsetzen, often also the system variables with CAD.AltParameterSichern. After the
' work they restore these with CAD.BksSetzen, CAD.AltParameterSetzen and Fenster.EinAus(Me, True,
' True). Drawing paths are built from L0_GewähltesProjektVerzeichnis plus the L1_DateiNamen cell
' and ".dwg", and selected rows arrive as a dash-separated index string in L1_AktuellePosition.
Namespace ZendeRo_Win_24
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid of project drawings whose cells are read by column name (L1_DateiNamen, L1_S,
    ''' L1_Cad...); the indices in L1_AktuellePosition refer to its rows.
    ''' </summary>
    Public WithEvents L1 As DataGridView

    ''' <summary>
    ''' Closes the open CAD documents that belong to the selected rows: saved ones close at once,
    ''' unsaved ones are collected and listed, and a dialog decides whether to discard, save or keep
    ''' them. The Catch does not rethrow, so network events are switched back on and the status is
    ''' cleared even after an error.
    ''' </summary>
    Private Sub L1_Ts_Schließen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Schließen.Click
        Dim k, znr As Short
        Dim projektverzeichnis, z, s1, z0 As String
        Dim positionen() As String
        Dim Dokumente As Object

        Call InAnz(Sp.A(38))
        Call NetzwerkEvents(False)

        ' Unsaved documents are collected here rather than closed during the scan, so one dialog
        ' can list all of them and act on the user's single answer.
        Dim geöffnete_Dateien As List(Of NamenListe) = New List(Of NamenListe)

        s1 = ""

        projektverzeichnis = L0_GewähltesProjektVerzeichnis()


        Try

            If CAD.ObjektSuchen(True) = 2 Then

                Dokumente = BCadObj.Documents

                ' Row indices are joined by "-", so "2-5" selects rows 2 and 5; each part goes
                ' through CInt, and a non-numeric part throws and ends in the Catch below.
                positionen = L1_AktuellePosition.Split("-"c)

                For k = 0 To positionen.Length - 1
                    ' The expected path is compared with each open document's FullName in upper
                    ' case, so differences in letter case still match.
                    z = projektverzeichnis & L1.Rows(CInt(positionen(k))).Cells("L1_DateiNamen").Value & ".dwg"

                    ' Counts down because Close removes a document from the collection; going
                    ' backwards keeps the indices still to be visited valid.
                    For znr = Dokumente.Count - 1 To 0 Step -1
                        z0 = Dokumente.Item(znr).FullName
                        If z.ToUpper = z0.ToUpper Then
                            If Dokumente.Item(znr).Saved Then
                                Dokumente.Item(znr).Close()
                            Else
                                CAD.CommandSend("(Command""_BMMECH"" """" """")", True)
                                geöffnete_Dateien.Add(New NamenListe With {.Obj = Dokumente.Item(znr)})
                                ' Each name ends with CrLf, one per line, and any non-empty s1
                                ' later triggers the dialog.
                                s1 = s1 & Dokumente.Item(znr).Name.ToString & vbCrLf
                            End If
                        End If
                    Next
                Next

                If s1 <> "" Then
                    Dim fehleranzeigehöhe As Short
                    ' s1 ends with a line break, so splitting at its carriage returns gives one
                    ' element more than there are names. With two unsaved drawings it has 3
                    ' elements, giving a height of 150 + 14 * 3 = 192.
                    Dim geöffnete_Elemente() As String = s1.Split(ControlChars.Cr)
                    fehleranzeigehöhe = 150 + (14 * geöffnete_Elemente.Length)
                    ' FehlerAnzeige with "FJN" returns a DialogResult: Cancel keeps the documents
                    ' open, No closes them without saving, and Yes saves then closes each one; the
                    ' width is fixed at 500 and only the height grows with the number of names.
                    Select Case FehlerAnzeige(Sp.ZPv(77) & vbCrLf & vbCrLf & s1, "FJN", "", Me, 500, fehleranzeigehöhe)

                        Case DialogResult.Cancel
                            '  keine Änderung

                        Case DialogResult.No
                            For k = geöffnete_Dateien.Count - 1 To 0 Step -1
                                geöffnete_Dateien(k).Obj.Close()
                            Next


                        Case DialogResult.Yes
                            For k = geöffnete_Dateien.Count - 1 To 0 Step -1
                                geöffnete_Dateien(k).Obj.Save()
                                geöffnete_Dateien(k).Obj.Close()
                            Next

                    End Select
                End If
                ' Called whenever a CAD instance was found, even when no document matched the
                ' selection.
                Call L1_MarkierenInListeSetzen()

            End If
        Catch ex As Exception
            ' Any exception, including a bad index in L1_AktuellePosition, is shown as an info
            ' message and execution continues to the cleanup lines.
            Call FehlerAnzeige(Sp.ZPv(78), "I", "", Nothing, 410, 170)
        End Try


        Call NetzwerkEvents(True)
        Call InAnz("")

    End Sub


    ''' <summary>
    ''' Opens the rename dialog only when exactly one row is selected and that row's L1_S cell tag
    ''' is not 2; otherwise a status message explains why. UM1 is set to "D" in the registry key
    ''' before the dialog opens.
    ''' </summary>
    Private Sub L1_Ts_Umbenennen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Umbenennen.Click
        Call InAnz("")
        If L1.SelectedRows.Count = 1 Then
            If L1.SelectedRows.Item(0).Cells("L1_S").Tag <> 2 Then
                Call Reg.Schreiben(Key, "UM1", "D")

                Call InAnz(Sp.A(38))

                Call ProjektVerwaltungUmbenennen.ShowDialog()
            Else
                Call InAnz(Sp.ZPv(79))
            End If
        Else
            Call InAnz(Sp.ZPv(80))
        End If
    End Sub



    ''' <summary>
    ''' Deletion is done entirely by DateienLöschen with False.
    ''' </summary>
    Private Sub L1_Ts_Löschen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Löschen.Click
        Call DateienLöschen(False)
    End Sub

    ''' <summary>
    ''' Remembers the row count before the Neu dialog and compares it after a 0.5 s pause from
    ''' Fu.Anhalten; only a changed count shows Sp.ZPv(85).
    ''' </summary>
    Private Sub L1_Ts_DWT_Click(sender As Object, e As EventArgs) Handles L1_Ts_DWT.Click
        Dim zeilen As Short

        Call InAnz("")
        zeilen = L1.Rows.Count
        Call Neu.ShowDialog()

        Call Fu.Anhalten(0.5)
        If L1.Rows.Count <> zeilen Then
            Call InAnz(Sp.ZPv(85))
        End If

    End Sub

    ''' <summary>
    ''' Saves the active document as a numbered copy in the project directory, using the first
    ''' suffix that has no existing file.
    ''' </summary>
    Private Sub L1_Ts_Kopieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_Kopieren.Click
        Dim dn, dn1, dn0 As String
        Dim k As Short

        dn = ""

        Call InAnz("")
        If CAD.ObjektSuchen(True) = 2 Then

            dn0 = L0_GewähltesProjektVerzeichnis()
            ' Only the document's Name without its folder is used, so the copy always lands in the
            ' project directory, wherever the drawing was opened from.
            dn = dn0 & BCadObj.ActiveDocument.Name

            k = 0
            ' Tries suffixes in order until a free name is found: "Teil.dwg" becomes
            ' "Teil_000.dwg", then "Teil_001.dwg", and so on. ".dwg" is found in any letter case.
            Do While True
                dn1 = Strings.Replace(dn, ".dwg", "_" & k.ToString.PadLeft(3, "0"c) & ".dwg", Compare:=CompareMethod.Text)

                ' The first free number wins, so gaps are filled: if "_000" and "_002" exist,
                ' "_001" is chosen.
                If System.IO.File.Exists(dn1) = False Then
                    dn = dn1
                    BCadObj.ActiveDocument.SaveAs(dn)
                    Call Fu.Anhalten(0.1)

                    Exit Do
                End If
                k = k + 1
            Loop
        Else
            Call InAnz(Sp.CAD(5))
        End If

    End Sub


    ''' <summary>
    ''' Creates a new drawing from a window selection: the name comes from the naming dialog through
    ''' the registry value BGN, the objects are written as a WBlock into the project directory at a
    ''' picked base point, and a matching row is added to L1 and saved through DB_DateiSichern.
    ''' </summary>
    Private Sub L1_Ts_Anlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Anlegen.Click
        Dim DateiName, DateiName1 As String
        Dim r3d As Double()
        Dim Auswahl As Object
        Dim index As Short

        Call InAnz("")
        DateiName = L0_GewähltesProjektVerzeichnis()
        Try
            If CAD.ObjektSuchen(True) = 2 Then

                ' Mode 2 is written before the dialog opens; the assembly handler below writes 1
                ' instead.
                Call Reg.Schreiben(Key, "BaugruppeNamen", 2)
                If ProjektVerwaltungBaugruppeNamen.ShowDialog = DialogResult.Yes Then
                    Call Fenster.EinAus(Me, False, True)
                    DateiName1 = CStr(Reg.Lesen(Key, "BGN"))

                    Call Fenster.EinAus(Me, False, True)

                    Call CAD.StatusAnzeige(Sp.ZPv(0), False, True)
                    Call CAD.BksSichernWsetzen()
                    ' Errors inside are reported, and the window is re-enabled and the UCS is
                    ' restored even if picking or writing the block fails.
                    Try
                        ' A cancelled point pick yields Nothing, and then no block is written and
                        ' no row is added.
                        r3d = CAD.GetPoint(Nothing, Sp.A(113))
                        If r3d IsNot Nothing Then

                            Auswahl = CAD.AuswahlsatzFenster()
                            ' An empty window selection skips writing and leaves L1 unchanged.
                            If Auswahl.count <> 0 Then
                                Call CAD.AddWBlock(Auswahl, 0, 0, DateiName & DateiName1, "", r3d)
                                ' aktuall is False while the grid is changed, so handlers guarded
                                ' by it, such as L1_SuchListe_TextChanged, skip their registry
                                ' writes; it is set back to True after the inner Try.
                                aktuall = False
                                ' Rows.Add returns the new row's index, which is also stored in
                                ' the L1_Index cell.
                                index = L1.Rows.Add()
                                L1.Rows.Item(index).Cells("L1_Index").Value = index
                                L1.Rows.Item(index).Cells("L1_DateiNamen").Value = DateiName1
                                L1.Rows.Item(index).Cells("L1_CadBezeichnung1").Value = DateiName1
                                L1.ClearSelection()

                                L1.Rows.Item(index).Selected = True
                                Call Fu.Anhalten(0.1)
                                Call DB_DateiSichern()
                                Dim ind As Short

                                ind = L1.SelectedRows(0).Index
                                ' GetRowState must equal exactly Displayed, Selected and Visible
                                ' together; any other combination, such as a row scrolled out of
                                ' view, makes the grid scroll so that the row comes first.
                                If L1.Rows.GetRowState(ind) <> (DataGridViewElementStates.Displayed Or DataGridViewElementStates.Selected Or DataGridViewElementStates.Visible) Then
                                    L1.FirstDisplayedScrollingRowIndex = ind
                                End If


                                Call InAnz(Sp.ZPv(86))

                            End If
                        End If
                    Catch ex As Exception
                        Call InAnz(Sp.ZPv(87))
                    End Try

                    Call Fenster.EinAus(Me, True, True)

                    aktuall = True
                    Call CAD.BksSetzen()
                    Call CAD.StatusAnzeige("", False, True)
                End If

            Else
                Call InAnz(Sp.CAD(5))
            End If

        Catch ex As Exception
            ' Covers failures outside the inner Try, such as in the naming dialog; here only the
            ' window is re-enabled.
            Call InAnz(Sp.ZPv(87))
            Call Fenster.EinAus(Me, True, True)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a LISP command that asks for a selection and a base point, alerts with Sp.A(115) or
    ''' Sp.A(114) if either is missing, and otherwise runs _BMFORM on the selection with the project
    ''' path and the name read from BGN.
    ''' </summary>
    Private Sub L1_Ts_BaugruppeAnlegen_Click(sender As Object, e As EventArgs) Handles L1_Ts_BaugruppeAnlegen.Click
        Dim lsp As String
        Dim dn As String
        Dim DateiName1 As String

        Call InAnz("")
        If CAD.ObjektSuchen(True) = 2 Then
            Call Reg.Schreiben(Key, "BaugruppeNamen", 1)
            If ProjektVerwaltungBaugruppeNamen.ShowDialog = DialogResult.Yes Then
                Call Fenster.EinAus(Me, False, True)

                Call CAD.BksSichernWsetzen()

                DateiName1 = CStr(Reg.Lesen(Key, "BGN"))
                dn = L0_GewähltesProjektVerzeichnis()

                ' Backslashes become forward slashes because a backslash starts an escape sequence
                ' inside a LISP string.
                lsp = "(defun C:PM_BAUGRUPPEANLEGEN(/ AS EP)" &
                    "(setq as(ssget))(if(= as nil)(alert """ & Sp.A(115) & """)(progn" &
                    "(setq ep(getpoint """ & Sp.A(113) & """))(if(= ep nil)(alert """ & Sp.A(114) & """)" &
                    "(progn(Command""_BMMECH"" """" """")(command""_BMFORM""as""""""_E"" ep """ & dn.Replace("\", "/") & DateiName1 & """)))))(princ))"

                Call CAD.LispCodeStart(lsp, "PM_BAUGRUPPEANLEGEN", True, True, True, False)

                Call CAD.BksSetzen()
                Call InAnz(Sp.ZPv(88))
                Call Fenster.EinAus(Me, True, True)
            End If
            ' The status line is cleared whether or not the naming dialog was confirmed.
            Call CAD.StatusAnzeige("", False, True)

        Else
            Call InAnz(Sp.CAD(5))
        End If
    End Sub


    ''' <summary>
    ''' The user picks an inserted block and then objects. These are written with _wblock to a
    ''' temporary file relative to the block's UCS, and the change is rolled back with _undo _b. The
    ''' block is then opened with _bmopen, and the temporary file is inserted at (0 0 0) and
    ''' exploded inside it. A pick that is not an INSERT prints Sp.ZPv(96).
    ''' </summary>
    Private Sub L1_Ts_KonstruktionsElementHinzu_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementHinzu.Click
        Dim lsp As String
        Dim dn As String

        Call InAnz("")
        ' The tick count makes the temporary name unique per call; the Temp path from the registry
        ' is joined directly, so it has to end with a separator.
        dn = CStr(Reg.Lesen("Pfad", "Temp") & "PM_PV_KonstruktionsHinzu" & "_" & Date.Now.Ticks.ToString & ".dwg")
        If System.IO.File.Exists(dn) Then System.IO.File.Delete(dn)
        Dim dateiname As String = dn.Replace("\", "/")

        If CAD.ObjektSuchen(True) = 2 Then
            Call Fenster.EinAus(Me, False, True)
            Call CAD.ZurückAnfang()

            Call CAD.StatusAnzeige(Sp.ZPv(89), False, True)
            Call CAD.AltParameterSichern()
            Call CAD.BksSichernWsetzen()
            Call CAD.VorderGrund()


            ' LISP_ENDE is reset before the LISP code starts, as in L1_Ts_Lösen_Click.
            LISP_ENDE = False

            ' Object snaps are turned off, after the old values were saved by AltParameterSichern,
            ' so the insertion at (0 0 0) and the picks are not pulled to snap points.
            Call CAD.ParameterSet("OSMODE", 0)
            Call CAD.ParameterSet("3DOSMODE", 0)


            lsp = "(defun PM_PV_KonstruktionsHinzu()" &
                    "(Command""_UCS""""_W"")" &
                    "(setvar""_CTAB""""MODEL"")" &
                    "(setq en1(entsel """ & Sp.ZPv(90) & """))" &
                    "(If(= en1 nil)" &
                    "(alert """ & Sp.ZPv(91) & """)(progn" &
                    "(setq en(car en1))" &
                    "(setq def(entget en))(If(=(cdr(assoc 0 def))""INSERT"")" &
                    "(progn" &
                    "(setq Na(cdr(assoc 2 def)))(princ Na)(princ """ & Sp.ZPv(92) & """)(princ ""\n"")" &
                    "(princ """ & Sp.ZPv(93) & """)" &
                    "(setq as(ssget))" &
                    "(If(= as nil)" &
                    "(alert """ & Sp.ZPv(94) & """)" &
                    "(progn" &
                    "(princ """ & Sp.ZPv(95) & """)" &
                    "(command""_ucs"" ""_E"" en)(command""_wblock"" """ & dateiname & """ """"(list 0 0 0)as"""")(command""_undo""""_b"")(command""_bmopen"" en)" &
                    "(setvar""nomutt""1)(setvar""ctab""""model"")(command""_ucs"" ""_w"")" &
                    "(command""_insert"" """ & dateiname & """""_E""""_FINISH"" (list 0 0 0) 1 1 0)" &
                    "(command""_explode""(entlast))(command""_ZOOM"" ""_E"")(setvar""nomutt""0))))" &
                    "(progn(princ""\n"")" &
                    "(princ """ & Sp.ZPv(96) & """)" &
                    "(princ""\n"")))))(princ))"


            Call CAD.LispCodeStart(lsp, "(PM_PV_KonstruktionsHinzu)", True, False, False, True)
            Call CAD.StatusAnzeige("", False, True)
            ' The temporary drawing is removed after the LISP run.
            If System.IO.File.Exists(dn) Then System.IO.File.Delete(dn)
            Call Fenster.EinAus(Me, True, True)
        End If

    End Sub

    ''' <summary>
    ''' Dissolves the mechanical components in a user selection with _bmDissolve; an empty selection
    ''' only prints Sp.ZPv(91). The form is neither disabled nor is the status cleared here.
    ''' </summary>
    Private Sub L1_Ts_Lösen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Lösen.Click
        Dim lsp As String

        LISP_ENDE = False

        If CAD.ObjektSuchen(True) = 2 Then

            Call CAD.Prompt(Sp.ZPv(97), True)

            lsp = "(defun PM_PV_BauteilLösen( )" &
                       "(setq as (ssadd))" &
                       "(setq as(ssget))" &
                       "(If(or (= as nil) (= 0 (sslength as)))" &
                       "(princ """ & Sp.ZPv(91) & """)" &
                       "(progn" &
                       "(command""_bmDissolve"" as """")" &
                       "(princ """ & Sp.ZPv(98) & """)))" &
                       "(princ))"

            Call CAD.VorderGrund()
            Call CAD.LispCodeStart(lsp, "(PM_PV_BauteilLösen)", True, True, False, False)
        End If
    End Sub
    ''' <summary>
    ''' Runs _bmMech with the document name and _N, then _bmupdate, refreshes the parts data through
    ''' Pos.StkPosAK, and rewrites every MULTILEADER position label from the matching line in
    ''' StkDaten.
    ''' </summary>
    Private Sub L1_Ts_KonstruktionsElementAktualisieren_Click(sender As Object, e As EventArgs) Handles L1_Ts_KonstruktionsElementAktualisieren.Click
        Dim k, g As Short
        Dim dn As String
        Dim lsp As String

        Call InAnz("")
        If CAD.ObjektSuchen(True) = 2 Then

            dn = BCadObj.ActiveDocument.Name
            ' Drops the last four characters, so "Welle.dwg" becomes "Welle".
            dn = dn.Substring(0, dn.Length - 4)
            lsp = "(defun PM_PV_KonstruktionsElementAK()" &
                "(command """ & "_bmMech"" """ & dn & """ ""_N"")" &
                "(command ""_bmupdate"""""")(princ))"

            Call CAD.LispCodeStart(lsp, "(PM_PV_KonstruktionsElementAK)", False, False, True, False)

            ' StkDaten is set to Nothing before Pos.StkPosAK, and the loop below reads
            ' StkDaten.Count, so that call must have filled it again.
            StkDaten = Nothing
            Call Pos.StkPosAK()
            Dim x As BricscadApp.AcadSelectionSet
            x = CAD.AuswahlsatzAlles("MULTILEADER")

            Dim PosNr1 As PosNrSatz
            Dim st, st1 As String()
            Dim einheit As Array

            einheit = Pos.Einheiten()

            For k = 0 To x.Count - 1
                PosNr1 = CAD.ASK_PosNrLesen(x.Item(k))

                ' Labels that ASK_PosNrLesen could not read are left unchanged.
                If PosNr1.Fehler = False Then

                    For g = 0 To StkDaten.Count - 1
                        ' Fields are split by ";": 0 position number, 1 names, 2 count, 3 volume,
                        ' 4 density, 5 weight, 6 material, 8 remark. Field 1 is split by "¦" into
                        ' Bezeichnung1, ZeichnungNr and Bezeichnung2, so "Welle¦Z-12¦lang" gives
                        ' "Welle", "Z-12" and "lang".
                        st = StkDaten(g).Split(";"c)

                        If PosNr1.Positionsnummer = st(0).Trim(""""c) Then
                            st1 = st(1).Split("¦"c)
                            PosNr1.Bezeichnung1 = st1(0).Trim(""""c).Trim(" "c)
                            ' When field 1 has fewer "¦" parts, the missing index throws and the
                            ' value becomes an empty string.
                            Try
                                PosNr1.Bezeichnung2 = st1(2).Trim(""""c).Trim(" "c)
                            Catch ex As Exception
                                PosNr1.Bezeichnung2 = ""
                            End Try
                            Try
                                PosNr1.ZeichnungNr = st1(1).Trim(""""c).Trim(" "c)
                            Catch ex As Exception
                                PosNr1.ZeichnungNr = ""
                            End Try

                            PosNr1.Stückzahl = CShort(Fu.StringInDouble(st(2)))
                            PosNr1.Volumen = Fu.StringInDouble(st(3))
                            ' einheit holds the volume, density, weight and length units in that
                            ' order; an empty entry keeps the unit already on the label.
                            If einheit(0) <> "" Then PosNr1.VolumenEinheit = einheit(0)

                            PosNr1.Dichte = Fu.StringInDouble(st(4))
                            If einheit(1) <> "" Then PosNr1.DichteEinheit = einheit(1)

                            PosNr1.Gewicht = Fu.StringInDouble(st(5))

                            If einheit(2) <> "" Then PosNr1.GewichtsEinheit = einheit(2)

                            If einheit(3) <> "" Then PosNr1.LängenEinheit = einheit(3)

                            PosNr1.Material = st(6)
                            PosNr1.Bemerkung = st(8)
                            Call CAD.ASK_PosNrSchreiben(x.Item(k), PosNr1)
                            ' Only the first StkDaten line with this position number is applied.
                            Exit For
                        End If
                    Next
                End If
            Next
        Else
            Call InAnz(Sp.CAD(5))
        End If

    End Sub


    ''' <summary>
    ''' Inserts each selected drawing as a block through Block.Einfügen, with attribute prompting on
    ''' (ATTREQ and ATTDIA set to 1) and MECHANICALBLOCKS set to 0. The eight CAD cells of the row
    ''' are passed as an array of values in a fixed order.
    ''' </summary>
    Private Sub L1_Ts_Einfügen_Click(sender As Object, e As EventArgs) Handles L1_Ts_Einfügen.Click
        Dim k As Short
        Dim z As String
        Dim zk, benennung, benennung1, benennung2, Waermebehandlung, Oberlaeche, Massstab, Werkstoff, Gewicht As String
        Dim positionen() As String
        Dim zeile As DataGridViewRow


        Call InAnz("")
        If CAD.ObjektSuchen(True) < 2 Then
            MsgBox(Sp.CAD(5), MsgBoxStyle.Information Or MsgBoxStyle.SystemModal Or MsgBoxStyle.MsgBoxSetForeground, Text)

        Else
            If CAD.ObjektSuchen(True) = 0 Then
                Call CAD.Starten()
            End If

            If CAD.ObjektSuchen(True) = 2 Then
                Call CAD.ParameterSet("MECHANICALBLOCKS", 0)

                zk = L0_GewähltesProjektVerzeichnis()

                Call CAD.StatusAnzeige(Sp.ZPv(0), False, True)
                Call Fenster.EinAus(Me, False, True)
                Call CAD.BksSichernWsetzen()

                Call CAD.AltParameterSichern()

                Call CAD.ParameterSet("ATTREQ", 1)
                Call CAD.ParameterSet("ATTDIA", 1)

                positionen = L1_AktuellePosition.Split("-"c)

                For k = 0 To positionen.Length - 1
                    zeile = L1.Rows(CInt(positionen(k)))

                    z = zeile.Cells("L1_DateiNamen").Value & ".dwg"
                    benennung = zeile.Cells("L1_CadZeichnungsNamen").Value
                    benennung1 = zeile.Cells("L1_CadBezeichnung1").Value
                    benennung2 = zeile.Cells("L1_CadBezeichnung2").Value
                    Waermebehandlung = zeile.Cells("L1_CadWaermebehandlung").Value
                    Oberlaeche = zeile.Cells("L1_CadOberflaeche").Value
                    Massstab = zeile.Cells("L1_CadMassstab").Value
                    Werkstoff = zeile.Cells("L1_CadWerkstoff").Value
                    Gewicht = zeile.Cells("L1_CadGewicht").Value


                    z = zk & z
                    ' Forward slashes are used for the path, as in the LISP strings above.
                    z = z.Replace("\", "/")
                    ' LISP_ABBRUCH is reset before each insert.
                    LISP_ABBRUCH = False

                    Call Block.Einfügen(z, Nothing, -1, -1, benennung1, benennung, -1, 1, False, "", Nothing, {benennung, benennung1, benennung2, Waermebehandlung, Oberlaeche, Massstab, Werkstoff, Gewicht})

                Next
                Call CAD.StatusAnzeige("", False, True)

                Call CAD.AltParameterSetzen()
                Call CAD.BksSetzen()
                Call Fenster.EinAus(Me, True, True)

            End If
        End If
    End Sub

    Private Sub L1_Ts_Edit_Click(sender As Object, e As EventArgs) Handles L1_Ts_Edit.Click
        ' The calling key is stored under V_DE/StartVon before the editor opens; any exception
        ' from the dialog is ignored.
        Call Reg.Schreiben("V_DE", "StartVon", Key)

        Try
            Call InAnz("")
            Call DwgDatenEditor.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub L1_SuchenAb_Click(sender As Object, e As EventArgs) Handles L1_SuchenAb.Click
        ' True and False select the two search directions passed to SuchenStart.
        Call SuchenStart(True)
    End Sub

    Private Sub L1_SuchenAuf_Click(sender As Object, e As EventArgs) Handles L1_SuchenAuf.Click
        Call SuchenStart(False)
    End Sub
    Private Sub L1_SuchListe_TextChanged(sender As Object, e As EventArgs) Handles L1_SuchListe.TextChanged
        ' While aktuall is False, as during L1_Ts_Anlegen_Click, text changes are not stored.
        If aktuall Then Reg.Schreiben(Key, "SuchText", L1_SuchListe.Text)
    End Sub
    ''' <summary>
    ''' Dwg - File to 3dPrinter
    ''' </summary>
    Private Sub L1_Ts_3dDruck_Click(sender As Object, e As EventArgs) Handles L1_Ts_3dDruck.Click
        ' Select Case False runs the first Case whose expression is False, so the cases act as
        ' guard checks: no CAD instance above 1, or no file at the configured 3D printer program
        ' path, ends the handler with a message.
        Call InAnz("")
        Dim Datei As String

        '--------------------------------------------------------------------------
        Select Case False

            Case CAD.ObjektSuchen(True) > 1
                Call FehlerAnzeige(Sp.CAD(5), "I", "", Nothing, 410, 170)
                Return

            Case System.IO.File.Exists(OP_Programm_3dDruckerPfad.Text)
                Call OptionenTabÖffnen()
                Call FehlerAnzeige(Sp.ZPv(100), "I", "", Nothing, 410, 170)
                Return

        End Select
        '------------------------------------------------------------------------------------
        Datei = AktiveZeichnungPfad()

        ' An empty path ends the handler before the form is disabled.
        If Datei = "" Then Exit Sub

        ' The drawing is opened only when it is not already the active document.
        If Datei <> BCadObj.ActiveDocument.FullName Then CAD.DocOpen(Datei)

        Call Fenster.EinAus(Me, False, True)
        Call CAD.ParameterSet("CTAB", "MODEL")

        ' ".stl" is appended to the full name including ".dwg", so "Teil.dwg" becomes
        ' "Teil.dwg.stl".
        Datei = Datei & ".stl"
        Datei = Datei.Replace("\", "/")

        Call CAD.StatusAnzeige(Sp.ZPv(0) & " " & Sp.ZPv(101) & vbCrLf & vbCrLf & OP_Programm_3dDruckerPfad.Text & Datei, False, True)

        Call CAD.BksSichernWsetzen()

        Call CAD.AltParameterSichern()
        ' FACETRES is raised to 10 for finer facets in the export; AltParameterSetzen restores the
        ' old value at the end.
        Call CAD.ParameterSet("FACETRES", 10)


        Call CAD.Regen()
        ' An existing STL file is deleted before _STLOUT writes the new one.
        If System.IO.File.Exists(Datei) Then System.IO.File.Delete(Datei)

        ' HIER ist namen.namen.stl gemeint => StlOUT und 3dDrucker EXE Datei

        Call CAD.CommandSend("(command""_STLOUT"" ""_all"" """" ""_Y""  ""_D"" """ & Datei & """)", True)

        ' The CAD window is hidden while the printer program runs; Shell with Wait True and
        ' timeout -1 blocks until that program exits, then the window is shown again.
        BCadObj.Visible = False
        Shell("""" & OP_Programm_3dDruckerPfad.Text & """ """ & Datei & """", AppWinStyle.MaximizedFocus, True, -1)

        BCadObj.Visible = True


        Call CAD.AltParameterSetzen()
        Call CAD.BksSetzen()
        Call CAD.StatusAnzeige("", False, True)

        Call Fenster.EinAus(Me, True, True)

    End Sub


End Class
End Namespace
