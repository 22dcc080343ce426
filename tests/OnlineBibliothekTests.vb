Imports System.IO

Public Class OnlineBibliothekTests

    ''' <summary>A fresh empty folder, ending in a path separator.</summary>
    Private Shared Function NeuerOrdner() As String
        ' The GUID in "N" format has no hyphens, so every call gives a new folder name, and the
        ' trailing separator lets tests append names by plain concatenation, as in Ziel &
        ' "Musterprojekt".
        Dim P As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(P)
        Return P
    End Function

    ''' <summary>
    ''' Once a modal form is shown, Handeln works in it (the dialog, or the message box that came
    ''' first); Öffnen opens the dialog as a caller does. Gives back the form Handeln got.
    ''' </summary>
    Private Shared Function Zeigen(Programm As String, Handeln As Action(Of Form), Optional Öffnen As Action = Nothing) As Form
        ' The program key is written before the timer starts and before anything opens, so it is
        ' already stored when Öffnen or the dialog runs.
        Reg.Schreiben("OB", "Programm", Programm)
        Dim Aktiv As Form = Nothing
        ' ShowDialog keeps the message loop running, so this 50 ms timer still ticks while the
        ' call below blocks, and that is how Handeln reaches the modal form.
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               ' LastOrDefault takes the most recently opened visible modal form,
                               ' so a message box shown before the dialog is handled first.
                               Dim D = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
                               If D Is Nothing Then Exit Sub
                               ' The timer stops before Handeln runs, so Handeln acts on exactly
                               ' one form even if it opens further windows or outlasts a tick.
                               T.Stop()
                               Aktiv = D
                               Handeln(D)
                           End Sub
        T.Start()
        ' With Öffnen, the caller's action is what raises the dialog; otherwise a new
        ' OnlineBibliothek is shown here and disposed by Using.
        If Öffnen IsNot Nothing Then
            Öffnen()
        Else
            Using Dialog As New OnlineBibliothek
                Dialog.ShowDialog()
            End Using
        End If
        ' Stays Nothing if no visible modal form appeared before the blocking call returned.
        Return Aktiv
    End Function

    ''' <summary>Picks the entry in the dialog's list and clicks OK.</summary>
    Private Shared Function Wählen(Eintrag As String) As Action(Of Form)
        Return Sub(D)
                   ' The cast throws if the first modal form is not an OnlineBibliothek, so Wählen
                   ' only suits runs where no message box comes first.
                   Dim B = CType(D, OnlineBibliothek)
                   B.Liste.SelectedItem = Eintrag
                   B.OK.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub O1_ProjektErscheintUnterDownload()
        Umgebung.Neu()
        Dim Ziel = NeuerOrdner()
        Reg.Schreiben("Pfad", "PmDownload", Ziel)
        Dim PV As ProjektVerwaltung = Umgebung.Öffnen("V_OE")
        Dim D = Zeigen("PM", Wählen("Musterprojekt"), Sub() PV.L0_Ts_Download.PerformClick())
        Assert.IsType(Of OnlineBibliothek)(D)
        Assert.Contains("Musterprojekt", PV.L0.Nodes.Cast(Of TreeNode).Select(Function(K) K.Text))
        Assert.Contains("Normteile", CType(D, OnlineBibliothek).Liste.Items.Cast(Of String))
        Assert.True(File.Exists(Ziel & "Musterprojekt" & Path.DirectorySeparatorChar & "Halter.dwg"))
        Assert.Equal("BCAD-STANDIN", File.ReadLines(Ziel & "Musterprojekt" & Path.DirectorySeparatorChar & "Halter.dwg").First)
        ' Only the chosen project may be created in the target folder.
        Assert.Single(Directory.GetDirectories(Ziel))
    End Sub

    <Fact>
    Public Sub O2_BibliothekErscheintAlsOrdnerUnterBlock()
        Umgebung.Neu()
        Dim Block = NeuerOrdner()
        Reg.Schreiben("Pfad", "Block", Block)
        Directory.CreateDirectory(Block & "Zubehör")
        ' VerzeichnisListe holds name|path pairs, each closed by "|"; here it holds just Zubehör
        ' before the library is loaded.
        Reg.Schreiben("P_BS", "VerzeichnisListe", "Zubehör|" & Block & "Zubehör\|")
        Dim F As BuS = Umgebung.Öffnen("P_BS")
        Zeigen("BS", Wählen("Normteile"), Sub() F.mSVL_BibLad.PerformClick())
        Dim Ordner = Block & "Normteile" & Path.DirectorySeparatorChar
        For Each Datei In {"Normteile_.txt", "Normteile_1.dwg", "Normteile_1.wmf", "Normteile_1.info", "Normteile_2.wmf"}
            Assert.True(File.Exists(Ordner & Datei), Datei)
        Next
        Assert.Equal("Normteile", F.SVL.SelectedRows(0).Cells("SVL_Bezeichnung").Value)
        Assert.Contains("Normteile|", CStr(Reg.Lesen("P_BS", "VerzeichnisListe")))
        Assert.Equal("Normteile", F.SNL.SelectedRows(0).Cells("SNL_SP1").Value)
        Assert.NotNull(F.PB1.Image)
        Assert.EndsWith("Normteile_1", CStr(F.PB1.Tag))
        ' Loading the same library a second time must not add another entry, and the list keeps
        ' Normteile ahead of Zubehör.
        Zeigen("BS", Wählen("Normteile"), Sub() F.mSVL_BibLad.PerformClick())
        Assert.Equal({"Normteile", "Zubehör"}, F.SVL.Rows.Cast(Of DataGridViewRow).Select(Function(R) CStr(R.Cells("SVL_Bezeichnung").Value)))
    End Sub

    <Fact>
    Public Sub O3_FehlendeAdresseMeldetUndKopiertNichts()
        Umgebung.Neu()
        Dim Ziel = NeuerOrdner()
        Reg.Schreiben("Pfad", "PmDownload", Ziel)
        ' Adresse points to a folder that does not exist, so the dialog has nothing to copy.
        Reg.Schreiben("OB", "Adresse", Ziel & "gibtsnicht" & Path.DirectorySeparatorChar)
        ' With no Öffnen, the first modal form caught is a message rather than the dialog, and
        ' setting DialogResult closes it.
        Dim Meldung = Zeigen("PM", Sub(D) D.DialogResult = DialogResult.OK)
        Assert.NotNull(Meldung)
        Assert.IsNotType(Of OnlineBibliothek)(Meldung)
        Assert.Equal(Sp.OB(0), Meldung.Text)
        Assert.Empty(Directory.GetFileSystemEntries(Ziel))
    End Sub

End Class
