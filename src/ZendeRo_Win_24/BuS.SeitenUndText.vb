' Manages the page list and the info panel of the BuS form, and handles its toolstrip menu
' commands. Pages are renamed, created and deleted as groups of files in the folder of the
' selected SVL row; a page's files are named by the page name, an underscore and a suffix, and its
' main file ends in "_.txt". The info fields of the selected item are kept in a "|"-separated
' ".info" file, which TextLesen loads and TextSichern rewrites after each change. The shared flag
' aktuall is switched off around changes made by code, so that the handlers which test it do not
' react to them.
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Namespace ZendeRo_Win_24
Partial Class BuS
    Inherits System.Windows.Forms.Form

    '###########################Basis SBez TextEdit##########################################################

    '###################UI

    Private Sub SNL_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles SNL.CellEndEdit

        ' Only a finished edit of the name column is handled. Setting aktuall to False first keeps
        ' other handlers that test it from reacting while rows and cells change here.
        If aktuall And SNLRowEdit IsNot Nothing And e.ColumnIndex = 0 Then
            aktuall = False

            ' The name cell goes back to read-only as soon as the edit ends, whatever the outcome
            ' below.
            SNLRowEdit.Cells("SNL_SP1").ReadOnly = True


            Dim n As Int16
            Dim NamNeu As String
            ' The old name comes from the page cell of the SVL row being edited. The new name is
            ' compared only after it has passed through SonderZeichenEntfernenErsetzen with "_".
            Dim NamAlt As String = CStr(SVLRowEdit.Cells("SVL_SNgewählt").Value)
            NamNeu = CStr(SNLRowEdit.Cells("SNL_SP1").Value)
            NamNeu = Fu.SonderZeichenEntfernenErsetzen(NamNeu, "_")
            ' Pfad is joined directly to file names below, so the SVL_Pfad value must already end
            ' with a path separator.
            Dim Pfad As String = CStr(SVL.SelectedRows(0).Cells("SVL_Pfad").Value)
            Dim Nam As String
            Dim Such As Array
            Select Case True
                Case e.ColumnIndex <> 0
                    SNLRowEdit = Nothing
                    SVLRowEdit = Nothing
                ' An empty name is refused, and the cell shows the old name again.
                Case NamNeu = ""
                    SNLRowEdit.Cells("SNL_SP1").Value = NamAlt
                    SNLRowEdit = Nothing
                    SVLRowEdit = Nothing
                Case NamNeu = NamAlt
                    SNLRowEdit = Nothing
                    SVLRowEdit = Nothing
                ' A page whose main file "<name>_.txt" already exists blocks the rename. For
                ' example, renaming "Motor" to "Welle" when "Welle_.txt" exists puts "Motor" back
                ' into the cell.
                Case File.Exists(Pfad & NamNeu & "_.txt")
                    SNLRowEdit.Cells("SNL_SP1").Value = NamAlt
                    SNLRowEdit = Nothing
                    SVLRowEdit = Nothing
                Case Else
                    ' A page consists of every file whose name is the page name, an underscore
                    ' and a suffix without a further underscore, so all of them are renamed
                    ' together. If one rename fails, the files renamed before it take the old
                    ' name again.
                    Such = Directory.GetFiles(Pfad, NamAlt & "_*.*")
                    Try
                        For n = 0 To Such.Length - 1
                            ' InStrRev is 1-based, so subtracting 1 gives the 0-based index of the
                            ' last underscore. Nam keeps that underscore and the suffix, for
                            ' example "_.txt" from "...\Motor_.txt".
                            Nam = Such(n).Substring(InStrRev(Such(n), "_") - 1)
                            ' The file is renamed only if its last underscore comes right after
                            ' the old name. For "Motor", "Motor_.txt" has its last "_" at index 5
                            ' (the name's length) and is renamed; "Motor_2_.txt" has it at 7,
                            ' belongs to page "Motor_2" and is skipped.
                            If Path.GetFileName(Such(n).Replace("\", "/")).LastIndexOf("_") = NamAlt.Length Then My.Computer.FileSystem.RenameFile(Such(n), NamNeu & Nam)
                        Next
                        SNLRowEdit.Cells("SNL_SP1").Value = NamNeu
                        SVLRowEdit.Cells("SVL_SNgewählt").Value = NamNeu
                        ' The toolstrip page list is indexed in step with the SNL rows, so the
                        ' same index names the same page.
                        mnuTsSNL.Items(SNLRowEdit.Index) = NamNeu
                    Catch ex As Exception
                        ' n still holds the index of the rename that failed, so only the files
                        ' before it are moved back. If the failure comes after the loop, n equals
                        ' Such.Length and every file is reverted.
                        For n = n - 1 To 0 Step -1
                            Nam = Such(n).Substring(InStrRev(Such(n), "_") - 1)
                            ' The same filter as above picks exactly the files that were renamed.
                            ' RenameFile takes only the new file name, so no path is added to the
                            ' second argument.
                            If Path.GetFileName(Such(n).Replace("\", "/")).LastIndexOf("_") = NamAlt.Length Then My.Computer.FileSystem.RenameFile(Pfad & NamNeu & Nam, NamAlt & Nam)
                        Next
                        SNLRowEdit.Cells("SNL_SP1").Value = NamAlt
                        MsgBox("Fehler beim Umbenennen der Dateien" & vbCrLf & ex.Message, vbExclamation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
                    End Try
                    ' Runs after a successful rename and after a rollback alike.
                    SVL_EinträgeSichern()
                    DIA_ListeAk(-1)

                    SNLRowEdit = Nothing
                    SVLRowEdit = Nothing
            End Select

            aktuall = True
        End If
    End Sub

    ''' <summary>
    ''' Finds the first name of the form "Neu-" plus four digits that no SNL row uses, writes a
    ''' default page file for it and selects it.
    ''' </summary>
    Private Sub mSNL_NeueSeite_Click(sender As Object, e As EventArgs) Handles mSNL_NeueSeite.Click
        Dim n As Int16
        Dim i As Int16 = 0
        Dim Pfad As String
        Dim Name As String = "Neu-0000"
        Dim DatZeilen As String()
        Dim Datei As String
        For n = 0 To SNL.Rows.Count - 1
            ' Setting n to -1 restarts the scan at row 0 after each hit, so any row may hold the
            ' next candidate. Rows "Neu-0000" and "Neu-0001" give "Neu-0002". With no rows, the
            ' loop doesn't run and the name stays "Neu-0000".
            Name = "Neu-" & i.ToString.PadLeft(4, "0"c)
            If Name = SNL.Rows(n).Cells("SNL_SP1").Value Then
                i += 1
                n = -1
            End If
        Next

        'Mit DefaultDaten in Datei schreiben
        DatZeilen = {Name, "frei", "4", "4", "0", "frei", "2", "PB1"}

        Pfad = SVL.SelectedRows(0).Cells("SVL_Pfad").Value.ToString
        ' The new page becomes the selected page of the current SVL row before the lists are
        ' rebuilt.
        SVL.SelectedRows(0).Cells("SVL_SNgewählt").Value = Name

        Datei = Pfad & Name & "_.txt"
        ' An existing file of that name is replaced, so the page starts with the default lines
        ' only.
        If File.Exists(Datei) Then File.Delete(Datei)
        File.WriteAllLines(Datei, DatZeilen)

        If SNL_ListeAK() Then DIA_ListeAk(-1)
        SVL_EinträgeSichern()
        AnzeigeAK()
        Reg.Schreiben(Key, "SNLopt", False)
        snlOptionenEA(True)
    End Sub

    Private Sub mSNL_Löschen_Click(sender As Object, e As EventArgs) Handles mSNL_Löschen.Click
        Try
            aktuall = False
            Dim n As Int16
            Dim Nam As String = SNL.SelectedCells(0).Value.ToString
            Dim Pfad As String = SVL.Rows(SVL.SelectedRows(0).Index).Cells("SVL_Pfad").Value.ToString

            ' Deletion goes ahead unless the user answers No.
            If Not (MsgBox(Sp.BuS(36) & vbCrLf & vbCrLf & vbTab & "(" & Nam & ")", vbQuestion + vbYesNo + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0)) = vbNo) Then

                Dim temp As Array
                Dim SNLRow As DataGridViewRow

                'Suchmuster
                temp = Directory.GetFiles(Pfad, Nam & "_*.*")
                For n = 0 To temp.Length - 1
                    ' Files go to the recycle bin. If the user cancels the dialog, an exception is
                    ' thrown and handled by the Catch below. Files of another page whose name
                    ' starts with this one and an underscore have a further underscore and stay.
                    If Path.GetFileName(temp(n).Replace("\", "/")).LastIndexOf("_") = Nam.Length Then My.Computer.FileSystem.DeleteFile(temp(n), UIOption.OnlyErrorDialogs, RecycleOption.SendToRecycleBin, UICancelOption.ThrowException)
                Next

                ' The grid row is removed only after every file has been deleted. An exception
                ' from a delete skips this step, and the row stays.
                SNLRow = SNL.Rows(SNL.SelectedCells(0).RowIndex)
                SNL.Rows.Remove(SNLRow)

                ' The third selected SVL cell takes the first remaining page name, or an empty
                ' string when no page is left.
                If SNL.Rows.Count > 0 Then
                    SVL.SelectedCells(2).Value = SNL.Rows(0).Cells("SNL_SP1").Value
                Else
                    SVL.SelectedCells(2).Value = ""
                End If


                If SNL_ListeAK() Then DIA_ListeAk(-1)
            End If
            ' Saving and refreshing also run when the user answered No.
            SVL_EinträgeSichern()
            AnzeigeAK()
            aktuall = True
        Catch ex As Exception
            MsgBox("Fehler beim Löschen der Dateien" & vbCrLf & ex.Message, vbQuestion + vbYesNo + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
            ' aktuall has to be reset here too, or the handlers that test it would stay switched
            ' off after an error.
            aktuall = True
        End Try

    End Sub

    Private Sub mSNL_Hilfe_Click(sender As Object, e As EventArgs) Handles mSNL_Hilfe.Click
        Fu.HilfeDateiStart("b-s_seitennamen.html")
    End Sub

    Private Sub mSNL_Auf_Click(sender As Object, e As EventArgs) Handles mSNL_Auf.Click
        snlOptionenEA(True)
    End Sub

    '####################### ICO
    Private Sub E_URL_KeyUp(sender As Object, e As KeyEventArgs) Handles E_I.KeyUp, E_ZeichnungNr.KeyUp, E_Bezeichnung1.KeyUp, E_Bezeichnung2.KeyUp, E_TeileMaß.KeyUp, E_URL.KeyUp, E_Breite.KeyUp, E_Höhe.KeyUp, E_Länge.KeyUp

        ' Enter without Ctrl moves the focus through a fixed cycle: E_I, E_ZeichnungNr (if
        ' visible), E_Bezeichnung1, E_Bezeichnung2, E_TeileMaß, E_URL (if visible, otherwise back
        ' to E_I), E_Breite, E_Höhe, E_Länge, and back to E_I. Each target has its whole text
        ' selected before it is focused.
        If e.KeyValue = Keys.Enter And e.Control = False Then
            Select Case sender.name
                Case "E_I"
                    ' The line break Enter typed before the caret is taken out before focus moves on.
                    E_I.Text = E_I.Text.Remove(E_I.SelectionStart - Environment.NewLine.Length, Environment.NewLine.Length)
                    If E_ZeichnungNr.Visible Then
                        E_ZeichnungNr.Select(0, 1000)
                        E_ZeichnungNr.Select()
                    Else
                        E_I.Select(0, 1000)
                        E_I.Select()
                    End If

                Case "E_ZeichnungNr"
                    E_Bezeichnung1.Select(0, 1000)
                    E_Bezeichnung1.Select()

                Case "E_Bezeichnung1"
                    E_Bezeichnung2.Select(0, 1000)
                    E_Bezeichnung2.Select()

                Case "E_Bezeichnung2"
                    E_TeileMaß.Select(0, 1000)
                    E_TeileMaß.Select()

                Case "E_TeileMaß"
                    If E_URL.Visible Then
                        E_URL.Select(0, 1000)
                        E_URL.Select()
                    Else
                        E_I.Select(0, 1000)
                        E_I.Select()
                    End If

                Case "E_URL"
                    E_Breite.Select(0, 20)
                    E_Breite.Select()

                Case "E_Breite"
                    ' An empty numeric field is given the value 0 before the focus moves on.
                    If E_Breite.Text = "" Then E_Breite.Value = 0
                    E_Höhe.Select(0, 20)
                    E_Höhe.Select()

                Case "E_Höhe"
                    If E_Höhe.Text = "" Then E_Höhe.Value = 0
                    E_Länge.Select(0, 20)
                    E_Länge.Select()

                Case "E_Länge"
                    If E_Länge.Text = "" Then E_Länge.Value = 0
                    E_I.Select(0, 1000)
                    E_I.Select()

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Each change is saved at once. When TextLesen fills the fields, it sets aktuall to False, so
    ''' loading does not write the file back.
    ''' </summary>
    Private Sub InfoEditTest_TextChanged(sender As Object, e As EventArgs) Handles E_I.TextChanged, E_ZeichnungNr.TextChanged, E_Bezeichnung1.TextChanged, E_Bezeichnung2.TextChanged, E_TeileMaß.TextChanged, E_URL.TextChanged, E_Breite.ValueChanged, E_Höhe.ValueChanged, E_Länge.ValueChanged
        If aktuall Then
            EingabeWechsel()
            TextSichern()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed drawing number and fills the part fields from the result. aktuall stays
    ''' False during this, so the field changes don't each trigger a save; TextSichern runs once at
    ''' the end, even if the lookup failed.
    ''' </summary>
    Private Sub ET_ZeichnungNrB_Click(sender As Object, e As EventArgs) Handles ET_ZeichnungNrB.Click
        If aktuall Then
            aktuall = False
            Dim PosTeileDaten As Definitionen.PosNrSatz
            PosTeileDaten = Listen.RefListeKundenSuchen(E_ZeichnungNr.Text, False)
            If Not (PosTeileDaten.Fehler) Then
                ' The number as typed is kept in Tag, because Text is replaced by the number from
                ' the lookup. The tooltip and the saved file show the Tag value.
                E_ZeichnungNr.Tag = E_ZeichnungNr.Text.Trim
                E_ZeichnungNr.Text = PosTeileDaten.ZeichnungNr.Trim
                E_Bezeichnung1.Text = PosTeileDaten.Bezeichnung1.Trim
                E_Bezeichnung2.Text = PosTeileDaten.Bezeichnung2.Trim
                E_TeileMaß.Text = PosTeileDaten.TeileMaß.Trim
                E_Länge.Value = PosTeileDaten.Länge
                E_Breite.Value = PosTeileDaten.Breite
                E_Höhe.Value = PosTeileDaten.Höhe
                E_KundenRefDaten = PosTeileDaten.KundenRefDaten

                If E_ZeichnungNr.Tag = "" Then
                    TT.SetToolTip(E_ZeichnungNr, "")
                Else
                    TT.SetToolTip(E_ZeichnungNr, "PM-Teile-Nr: " & E_ZeichnungNr.Tag)
                End If

            End If
            TextSichern()
            aktuall = True
        End If
    End Sub

    Private Sub InfoEditTest_LostFocus(sender As Object, e As EventArgs) Handles E_I.Leave, E_ZeichnungNr.Leave, E_Bezeichnung1.Leave, E_Bezeichnung2.Leave, E_TeileMaß.Leave, E_URL.Leave, E_Breite.Leave, E_Höhe.Leave, E_Länge.Leave
        If aktuall Then TextSichern() ' nur eins mal, sonst Mehrfach lauf durch mehr Controls LostFocus
    End Sub


    Private Sub E_URLB_Click(sender As Object, e As EventArgs) Handles E_URLB.Click
        Try
            Fu.Dateiöffnen(E_URL.Text)
        Catch ex As Exception
            MsgBox("Fehler beim Aufruf einer Webseite", vbMsgBoxSetForeground, Text)
        End Try
    End Sub

    Private Sub mnuTeHilfe_Click(sender As Object, e As EventArgs) Handles mnuTeHilfe.Click
        Fu.HilfeDateiStart("b-s_text.html")
    End Sub

    Private Sub TextSichern()
        Try
            ' The info file is the selected item's Tag value with ".info" appended.
            Dim Datei As String = DiaSelectObj.Tag.ToString & ".info"
            ' Eleven fields joined by "|" in a fixed order: info text, drawing number, two
            ' descriptions, dimensions text, width, height, length, URL, the Tag of E_ZeichnungNr
            ' and the customer reference data. TextLesen reads them back by these same indices.
            Dim Inhalt As String = E_I.Text & "|" & E_ZeichnungNr.Text & "|" & E_Bezeichnung1.Text & "|" & E_Bezeichnung2.Text & "|" & E_TeileMaß.Text & "|" & E_Breite.Value.ToString & "|" & E_Höhe.Value.ToString & "|" & E_Länge.Value.ToString & "|" & E_URL.Text & "|" & E_ZeichnungNr.Tag & "|" & E_KundenRefDaten
            ' A file that can't be written is reported, so the edits are not lost unseen.
            File.WriteAllText(Datei, Inhalt)
        Catch ex As Exception
            MsgBox("Fehler beim Speichern der Datei" & vbCrLf & ex.Message, vbExclamation + vbSystemModal + vbMsgBoxSetForeground, Sp.BuS(0))
        End Try
    End Sub

    Private Sub TextLesen()
        ' The previous value of aktuall is restored at the end, so a caller that had already
        ' switched it off still has it off afterwards.
        Dim AktuallAlt As Boolean = aktuall
        Try
            Dim Datei As String = DiaSelectObj.Tag & ".info"
            aktuall = False
            Dim Teile As Array
            Select Case File.Exists(Datei)
                ' Without an info file, every field is cleared and E_I gets its tooltip.
                Case False
                    E_URL.Text = ""
                    E_I.Text = ""
                    E_ZeichnungNr.Text = ""
                    E_ZeichnungNr.Tag = ""
                    E_Bezeichnung1.Text = ""
                    E_Bezeichnung2.Text = ""
                    E_TeileMaß.Text = ""
                    E_Breite.Value = 0
                    E_Höhe.Value = 0
                    E_Länge.Value = 0
                    E_KundenRefDaten = ""
                    TT.SetToolTip(E_I, Sp.BuS(50))
                Case True
                    ' Each field is read in its own Try, so a file with fewer parts still fills
                    ' the fields it has. For example, a file with nine parts sets the URL from
                    ' index 8 and leaves the Tag and the customer data empty.
                    Teile = File.ReadAllText(Datei).Split("|"c)
                    Try
                        E_I.Text = Teile(0)
                    Catch ex As Exception
                        E_I.Text = ""
                    End Try
                    Try
                        E_ZeichnungNr.Text = Teile(1)
                    Catch ex As Exception
                        E_ZeichnungNr.Text = ""
                    End Try
                    Try
                        E_Bezeichnung1.Text = Teile(2)
                    Catch ex As Exception
                        E_Bezeichnung1.Text = ""
                    End Try
                    Try
                        E_Bezeichnung2.Text = Teile(3)
                    Catch ex As Exception
                        E_Bezeichnung2.Text = ""
                    End Try
                    Try
                        E_TeileMaß.Text = Teile(4)
                    Catch ex As Exception
                        E_TeileMaß.Text = ""
                    End Try
                    Try
                        E_URL.Text = Teile(8)
                    Catch ex As Exception
                        E_URL.Text = ""
                    End Try
                    Try
                        E_Breite.Value = Fu.StringInDouble(Teile(5))
                    Catch ex As Exception
                        E_Breite.Value = 0
                    End Try
                    Try
                        E_Höhe.Value = Fu.StringInDouble(Teile(6))
                    Catch ex As Exception
                        E_Höhe.Text = "0"
                    End Try
                    Try
                        E_Länge.Value = Fu.StringInDouble(Teile(7))
                    Catch ex As Exception
                        E_Länge.Text = "0"
                    End Try
                    Try
                        E_ZeichnungNr.Tag = Teile(9)
                    Catch ex As Exception
                        E_ZeichnungNr.Tag = ""
                    End Try
                    Try
                        E_KundenRefDaten = Teile(10)
                    Catch ex As Exception
                        E_KundenRefDaten = ""
                    End Try
                    ' A start past the end of the text puts the caret after the last character.
                    E_I.SelectionStart = 1000
                    If E_ZeichnungNr.Tag = "" Then
                        TT.SetToolTip(E_ZeichnungNr, "")
                    Else
                        TT.SetToolTip(E_ZeichnungNr, "PM-Teile-Nr: " & E_ZeichnungNr.Tag)
                    End If
            End Select
        Catch ex As Exception
        End Try
        ' Runs after the outer Catch too, so aktuall is restored even if reading fails.
        aktuall = AktuallAlt
    End Sub

    ''' <summary>
    ''' Sets the field labels from the aliases in PosDatenSteuerung, falling back to the default
    ''' texts, and shows the text panels that the selected page's setting asks for.
    ''' </summary>
    Private Sub TextInfoAK()
        Dim Zeile As Boolean()
        Try
            Fu.LiWahlLesen()

            ' The Zeile and PosListe indices don't always match: width uses Zeile 6 with PosListe
            ' 7, height uses Zeile 7 with PosListe 8, and length uses Zeile 8 with PosListe 6.
            If Definitionen.PosDatenSteuerung.Zeile(6).NamenAlias = "" Then
                ET_Breite.Text = Sp.PosListe(7)
            Else
                ET_Breite.Text = Definitionen.PosDatenSteuerung.Zeile(6).NamenAlias
            End If

            If Definitionen.PosDatenSteuerung.Zeile(7).NamenAlias = "" Then
                ET_Höhe.Text = Sp.PosListe(8)
            Else
                ET_Höhe.Text = Definitionen.PosDatenSteuerung.Zeile(7).NamenAlias
            End If

            If Definitionen.PosDatenSteuerung.Zeile(8).NamenAlias = "" Then
                ET_Länge.Text = Sp.PosListe(6)
            Else
                ET_Länge.Text = Definitionen.PosDatenSteuerung.Zeile(8).NamenAlias
            End If


            If Definitionen.PosDatenSteuerung.Zeile(2).NamenAlias = "" Then
                ET_ZeichnungNr.Text = Sp.PosListe(2)
            Else
                ET_ZeichnungNr.Text = Definitionen.PosDatenSteuerung.Zeile(2).NamenAlias
            End If


            If Definitionen.PosDatenSteuerung.Zeile(3).NamenAlias = "" Then
                ET_Bezeichnung1.Text = Sp.PosListe(3)
            Else
                ET_Bezeichnung1.Text = Definitionen.PosDatenSteuerung.Zeile(3).NamenAlias
            End If

            If Definitionen.PosDatenSteuerung.Zeile(4).NamenAlias = "" Then
                ET_Bezeichnung2.Text = Sp.PosListe(4)
            Else
                ET_Bezeichnung2.Text = Definitionen.PosDatenSteuerung.Zeile(4).NamenAlias
            End If

            ET_TeileMaß.Text = "Maße"

            ' Setting 1 shows all three panels, setting 2 only PanelT2, and settings 0 and 3 none.
            Select Case CInt(SNL.SelectedRows(0).Cells("SNL_SP5").Value)
                Case 0
                    Zeile = {False, False, False}
                Case 1
                    Zeile = {True, True, True}
                Case 2
                    Zeile = {True, False, False}
                Case 3
                    Zeile = {False, False, False}
            End Select

            PanelT2.Visible = Zeile(0)
            PanelT3.Visible = Zeile(1)
            PanelT4.Visible = Zeile(2)

        Catch ex As Exception

        End Try
    End Sub

    '################################ Basis_kontextmenu TS #################################
    Private Sub mnuTsOK_Click(sender As Object, e As EventArgs) Handles mnuTsOK0.Click
        ' An item without an image goes to DiaAnlegen; one with an image goes to DiaEinfügen with
        ' False. mnuTsOK1 calls DiaEinfügen with True.
        If DiaSelectObj.Image Is Nothing Then
            DiaAnlegen(DiaSelectObj)
        Else
            DiaEinfügen(DiaSelectObj, False)
        End If
    End Sub

    Private Sub mnuTsOK1_Click(sender As Object, e As EventArgs) Handles mnuTsOK1.Click
        DiaEinfügen(DiaSelectObj, True)
    End Sub

    Private Sub mnuStVideo_Click(sender As Object, e As EventArgs) Handles mnuStVideo.Click
        ' The three arrays run in parallel: title, description text and embed markup at the same
        ' index belong to the same video.
        Video.Anzeigen(Me.Text, {"PM mechanical – Zusatz Programm  -  B&S Manager", "BRICSCAD und B&S Manager, Blöcke mit Infotext anlegen und einfügen.", "BRICSCAD und B&S Blöcke neu anordnen"},
                       {"Mit dem Block- & Symbol - Manager Befehl, können Sie Ihre Blöcke und Symbole komfortabel erstellen, einfügen, löschen, umbenennen, verschieben, anzeigen, allgemeine Infos und Positionsnummerndaten für die Erstellung von Stücklisten automatisch hinzufügen. ",
                         "Der B&S Manger für BRICSCAD ermöglich, die Blöcke sehr einfach und schnell mit Infotext anzulegen und wieder einzufügen. ",
                         "Der B&S Manger für BRICSCAD ermöglich, die Blöcke sehr einfach und schnell neu zu organisieren."},
                       {"<iframe width=""1034"" height=""582"" src=""https://www.youtube.com/embed/aNBAEqj5IcA"" title=""PM mechanical – B&amp;S Manager"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                        "<iframe width=""748"" height=""421"" src=""https://www.youtube.com/embed/RAM-3ggzwwA"" title=""BRICSCAD und B&amp;S Manager, Blöcke mit Infotext anlegen und einfügen."" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>",
                        "<iframe width=""638"" height=""360"" src=""https://www.youtube.com/embed/LTT5Z88hg20"" title=""BRICSCAD und B&amp;S Blöcke neu anordnen"" frameborder=""0"" allow=""accelerometer; autoplay; clipboard-write; encrypted-media; gyroscope; picture-in-picture; web-share"" allowfullscreen></iframe>"})
    End Sub

    Private Sub mnuTsErw_Click(sender As Object, e As EventArgs) Handles mnuTsErw.Click
        ' Skipped while aktuall is False. The option is stored, then the window is adjusted and
        ' its size saved.
        If aktuall Then
            Reg.Schreiben(Key, "TsErw", mnuTsErw.Checked)
            Fenster.Anpassen(Me, Key, 4)
            Fenster.GrößeSichern(Me, Key)
            Ein_Auf(False)
        End If
    End Sub

    Private Sub mnuTsFix_Click(sender As Object, e As EventArgs) Handles mnuTsFix.Click
        ' Unlike mnuTsErw, this handler doesn't test aktuall and doesn't save the window size.
        Reg.Schreiben(Key, "TsFix", mnuTsFix.Checked)

        Fenster.Anpassen(Me, Key, 4)
        Ein_Auf(False)
    End Sub


    Private Sub mnuTsSVL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSVL.SelectedIndexChanged ' 06.11.2017
        Dim n As Int16
        If aktuall Then
            ' Selects the first SVL row whose description equals the chosen menu text. The text is
            ' read through late binding on sender.
            For n = 0 To SVL.Rows.Count - 1
                If SVL.Rows(n).Cells("SVL_Bezeichnung").Value = sender.text Then
                    SVL.Rows(n).Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub mnuTsSNL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles mnuTsSNL.SelectedIndexChanged ' 06.11.2017
        Dim n As Int16
        If aktuall Then
            For n = 0 To SNL.Rows.Count - 1
                If SNL.Rows(n).Cells("SNL_SP1").Value = sender.text Then
                    ' The selection is cleared first, so only the matching page row stays
                    ' selected.
                    SNL.ClearSelection()
                    SNL.Rows(n).Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub


    Private Sub mnuTsHilf_Click(sender As Object, e As EventArgs) Handles mnuTsHilf.Click
        Fu.HilfeDateiStart("b-s_manager.html")

    End Sub

    Private Sub mnuTsMin_Click(sender As Object, e As EventArgs) Handles mnuTsMin.Click
        ' aktuall is off while the window state changes, so handlers that test it don't react to
        ' the minimize.
        aktuall = False
        Me.WindowState = FormWindowState.Minimized
        aktuall = True

    End Sub

    Private Sub mnuTsAus_Click(sender As Object, e As EventArgs) Handles mnuTsAus.Click
        Me.Close()
    End Sub

End Class
End Namespace
