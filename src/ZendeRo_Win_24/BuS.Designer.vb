Namespace ZendeRo_Win_24
Partial Class BuS
    Inherits System.Windows.Forms.Form

    'Aufbau des Fensters: links die Bildliste (SLD), rechts Verzeichnisse (SVL), Seiten (SNL) und Eingabe (PanelEin)
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        TT = New ToolTip(components)
        ESC = New Button With {.Name = "ESC", .Size = New Size(0, 0), .TabStop = False}

        'Fensterleiste unten
        mnuTsOK0 = New ToolStripButton("OK") With {.Name = "mnuTsOK0"}
        mnuTsOK1 = New ToolStripButton("OK+") With {.Name = "mnuTsOK1"}
        mnuTsSVL = New ToolStripComboBox("mnuTsSVL") With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
        mnuTsSNL = New ToolStripComboBox("mnuTsSNL") With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
        mnuTsFehler = New ToolStripLabel("") With {.Name = "mnuTsFehler", .ForeColor = Color.Red}
        mnuTsAus = New ToolStripButton("X") With {.Name = "mnuTsAus", .Alignment = ToolStripItemAlignment.Right}
        mnuTsHilf = New ToolStripButton("?") With {.Name = "mnuTsHilf", .Alignment = ToolStripItemAlignment.Right}
        mnuTsMin = New ToolStripButton("_") With {.Name = "mnuTsMin", .Alignment = ToolStripItemAlignment.Right}
        mnuTsFix = New ToolStripButton("Fix") With {.Name = "mnuTsFix", .Alignment = ToolStripItemAlignment.Right, .CheckOnClick = True}
        mnuTsErw = New ToolStripButton("<>") With {.Name = "mnuTsErw", .Alignment = ToolStripItemAlignment.Right, .CheckOnClick = True}
        mnuStVideo = New ToolStripButton("Video") With {.Name = "mnuStVideo", .Alignment = ToolStripItemAlignment.Right}
        mnuTS = Leiste("mnuTS", DockStyle.Bottom, {mnuTsOK0, mnuTsOK1, mnuTsSVL, mnuTsSNL, mnuTsFehler, mnuTsAus, mnuTsHilf, mnuTsMin, mnuTsFix, mnuTsErw, mnuStVideo})

        'Bildliste
        mDIA_Einfügen = Knopf("mDIA_Einfügen", "Einfügen")
        mDIA_Erstellen = Knopf("mDIA_Erstellen", "Erstellen")
        mDIA_Öffnen = Knopf("mDIA_Öffnen", "Öffnen")
        mDIA_Löschen = Knopf("mDIA_Löschen", "Löschen")
        mDIA_Zoom = Knopf("mDIA_Zoom", "Zoom")
        mDIA_VerschiebenEin = Knopf("mDIA_VerschiebenEin", "Verschieben")
        mDIA_VerschiebenEin.CheckOnClick = True
        mDIA_TooltipsEin = Knopf("mDIA_TooltipsEin", "Infotext")
        mDIA_TooltipsEin.CheckOnClick = True
        mDIA_Hilfe = Knopf("mDIA_Hilfe", "?")
        mDIA = Leiste("mDIA", DockStyle.Top, {mDIA_Einfügen, mDIA_Erstellen, mDIA_Öffnen, mDIA_Löschen, mDIA_Zoom, mDIA_VerschiebenEin, mDIA_TooltipsEin, mDIA_Hilfe})
        SLD = New TableLayoutPanel With {.Name = "SLD", .Dock = DockStyle.Fill, .ColumnCount = 8, .RowCount = 8}
        For n = 1 To 8
            SLD.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 12.5F))
            SLD.RowStyles.Add(New RowStyle(SizeType.Percent, 12.5F))
        Next
        PB1 = Bild(1) : PB2 = Bild(2) : PB3 = Bild(3) : PB4 = Bild(4) : PB5 = Bild(5) : PB6 = Bild(6) : PB7 = Bild(7) : PB8 = Bild(8)
        PB9 = Bild(9) : PB10 = Bild(10) : PB11 = Bild(11) : PB12 = Bild(12) : PB13 = Bild(13) : PB14 = Bild(14) : PB15 = Bild(15) : PB16 = Bild(16)
        PB17 = Bild(17) : PB18 = Bild(18) : PB19 = Bild(19) : PB20 = Bild(20) : PB21 = Bild(21) : PB22 = Bild(22) : PB23 = Bild(23) : PB24 = Bild(24)
        PB25 = Bild(25) : PB26 = Bild(26) : PB27 = Bild(27) : PB28 = Bild(28) : PB29 = Bild(29) : PB30 = Bild(30) : PB31 = Bild(31) : PB32 = Bild(32)
        PB33 = Bild(33) : PB34 = Bild(34) : PB35 = Bild(35) : PB36 = Bild(36) : PB37 = Bild(37) : PB38 = Bild(38) : PB39 = Bild(39) : PB40 = Bild(40)
        PB41 = Bild(41) : PB42 = Bild(42) : PB43 = Bild(43) : PB44 = Bild(44) : PB45 = Bild(45) : PB46 = Bild(46) : PB47 = Bild(47) : PB48 = Bild(48)
        PB49 = Bild(49) : PB50 = Bild(50) : PB51 = Bild(51) : PB52 = Bild(52) : PB53 = Bild(53) : PB54 = Bild(54) : PB55 = Bild(55) : PB56 = Bild(56)
        PB57 = Bild(57) : PB58 = Bild(58) : PB59 = Bild(59) : PB60 = Bild(60) : PB61 = Bild(61) : PB62 = Bild(62) : PB63 = Bild(63) : PB64 = Bild(64)
        SLD_InfoText = New Label With {.Name = "SLD_InfoText", .AutoSize = True, .Visible = False, .BorderStyle = BorderStyle.FixedSingle, .BackColor = SystemColors.Info}
        Panel1 = New Panel With {.Name = "Panel1", .Dock = DockStyle.Fill}
        Panel1.Controls.Add(SLD_InfoText)
        Panel1.Controls.Add(SLD)

        'Verzeichnisliste
        SVL_Bezeichnung = New DataGridViewTextBoxColumn With {.Name = "SVL_Bezeichnung", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill}
        SVL_Pfad = New DataGridViewTextBoxColumn With {.Name = "SVL_Pfad", .Width = 200}
        SVL_SNgewählt = New DataGridViewTextBoxColumn With {.Name = "SVL_SNgewählt", .Visible = False}
        SVL = Liste("SVL", True)
        SVL.Columns.AddRange(SVL_Bezeichnung, SVL_Pfad, SVL_SNgewählt)
        mSVL_BibLad = Knopf("mSVL_BibLad", "Online")
        mSVL_Hinzu = Knopf("mSVL_Hinzu", "+")
        mSVL_Löschen = Knopf("mSVL_Löschen", "-")
        mSVL_Aktuell = Knopf("mSVL_Aktuell", "Aktuell")
        mSVL_Öffnen = Knopf("mSVL_Öffnen", "Öffnen")
        mSVL_Hilfe = Knopf("mSVL_Hilfe", "?")
        mSVL_Auf = Knopf("mSVL_Auf", "Liste")
        mSVL_Auf.Alignment = ToolStripItemAlignment.Right
        mSVL = Leiste("mSVL", DockStyle.Top, {mSVL_BibLad, mSVL_Hinzu, mSVL_Löschen, mSVL_Aktuell, mSVL_Öffnen, mSVL_Hilfe, mSVL_Auf})
        PanelSvl = New Panel With {.Name = "PanelSvl", .Dock = DockStyle.Top, .Height = 150}
        PanelSvl.Controls.Add(SVL)
        PanelSvl.Controls.Add(mSVL)

        'Seitenliste; Spalten in der Reihenfolge der Seitendatei (Zeile 0 bis 7)
        SNL_SP1 = New DataGridViewTextBoxColumn With {.Name = "SNL_SP1", .Width = 120}
        SNL_SP2 = Wahl("SNL_SP2", SNLwahlListe, 90)
        SNL_SP3 = Wahl("SNL_SP3", SNLwahlSZ, 55)
        SNL_SP4 = Wahl("SNL_SP4", SNLwahlSZ, 55)
        SNL_SP5 = New DataGridViewTextBoxColumn With {.Name = "SNL_SP5", .Visible = False}
        SNL_SP6 = Wahl("SNL_SP6", SNLwahlCo, 75)
        SNL_SP7 = New DataGridViewTextBoxColumn With {.Name = "SNL_SP7", .Visible = False}
        SNL_SP8 = New DataGridViewTextBoxColumn With {.Name = "SNL_SP8", .Visible = False}
        SNL = Liste("SNL", False)
        SNL.Columns.AddRange(SNL_SP1, SNL_SP2, SNL_SP3, SNL_SP4, SNL_SP5, SNL_SP6, SNL_SP7, SNL_SP8)
        mSNL_NeueSeite = Knopf("mSNL_NeueSeite", "Neu")
        mSNL_Umbenennen = Knopf("mSNL_Umbenennen", "Umbenennen")
        mSNL_Löschen = Knopf("mSNL_Löschen", "Löschen")
        mSNL_Hilfe = Knopf("mSNL_Hilfe", "?")
        mSNL_Auf = Knopf("mSNL_Auf", "Optionen")
        mSNL_Auf.Alignment = ToolStripItemAlignment.Right
        mSNL = Leiste("mSNL", DockStyle.Top, {mSNL_NeueSeite, mSNL_Umbenennen, mSNL_Löschen, mSNL_Hilfe, mSNL_Auf})
        PanelSvn = New Panel With {.Name = "PanelSvn", .Dock = DockStyle.Fill}
        PanelSvn.Controls.Add(SNL)
        PanelSvn.Controls.Add(mSNL)

        'Eingabe: Infotext (T1), Teiledaten (T2), Link (T3), Maße (T4)
        E_IT = New Label With {.Name = "E_IT", .Dock = DockStyle.Top, .Height = 16}
        E_I = New TextBox With {.Name = "E_I", .Dock = DockStyle.Fill, .Multiline = True, .ScrollBars = ScrollBars.Vertical}
        PanelT1 = New Panel With {.Name = "PanelT1", .Dock = DockStyle.Fill}
        PanelT1.Controls.Add(E_I)
        PanelT1.Controls.Add(E_IT)
        ET_ZeichnungNr = New Label With {.Name = "ET_ZeichnungNr"}
        E_ZeichnungNr = New TextBox With {.Name = "E_ZeichnungNr"}
        ET_ZeichnungNrB = New Button With {.Name = "ET_ZeichnungNrB", .Text = "?", .Size = New Size(24, 22), .Anchor = AnchorStyles.Top Or AnchorStyles.Right}
        ET_Bezeichnung1 = New Label With {.Name = "ET_Bezeichnung1"}
        E_Bezeichnung1 = New TextBox With {.Name = "E_Bezeichnung1"}
        ET_Bezeichnung2 = New Label With {.Name = "ET_Bezeichnung2"}
        E_Bezeichnung2 = New TextBox With {.Name = "E_Bezeichnung2"}
        ET_TeileMaß = New Label With {.Name = "ET_TeileMaß"}
        E_TeileMaß = New TextBox With {.Name = "E_TeileMaß"}
        PanelT2 = Feld("PanelT2", {ET_ZeichnungNr, E_ZeichnungNr, ET_Bezeichnung1, E_Bezeichnung1, ET_Bezeichnung2, E_Bezeichnung2, ET_TeileMaß, E_TeileMaß})
        E_ZeichnungNr.Width -= 28
        ET_ZeichnungNrB.Location = New Point(E_ZeichnungNr.Right + 3, 1)
        PanelT2.Controls.Add(ET_ZeichnungNrB)
        E_URLT = New Label With {.Name = "E_URLT"}
        E_URL = New TextBox With {.Name = "E_URL"}
        E_URLB = New Button With {.Name = "E_URLB", .Text = ">", .Size = New Size(24, 22), .Anchor = AnchorStyles.Top Or AnchorStyles.Right}
        PanelT3 = Feld("PanelT3", {E_URLT, E_URL})
        E_URL.Width -= 28
        E_URLB.Location = New Point(E_URL.Right + 3, 1)
        PanelT3.Controls.Add(E_URLB)
        ET_Breite = New Label With {.Name = "ET_Breite"}
        E_Breite = Zahl("E_Breite")
        ET_Höhe = New Label With {.Name = "ET_Höhe"}
        E_Höhe = Zahl("E_Höhe")
        ET_Länge = New Label With {.Name = "ET_Länge"}
        E_Länge = Zahl("E_Länge")
        PanelT4 = Feld("PanelT4", {ET_Breite, E_Breite, ET_Höhe, E_Höhe, ET_Länge, E_Länge})
        mnuTeHilfe = Knopf("mnuTeHilfe", "?")
        mnuTe_Auf = Knopf("mnuTe_Auf", "Eingabe")
        mnuTe_Auf.Alignment = ToolStripItemAlignment.Right
        mEin = Leiste("mEin", DockStyle.Top, {mnuTeHilfe, mnuTe_Auf})
        PanelEin = New Panel With {.Name = "PanelEin", .Dock = DockStyle.Bottom, .Height = 260}
        PanelEin.Controls.AddRange(New Control() {PanelT1, PanelT4, PanelT3, PanelT2, mEin})

        SC1 = New SplitContainer With {.Name = "SC1", .Dock = DockStyle.Fill, .Orientation = Orientation.Vertical, .FixedPanel = FixedPanel.Panel1, .SplitterDistance = 600}
        SC1.Panel1.Controls.Add(Panel1)
        SC1.Panel1.Controls.Add(mDIA)
        SC1.Panel2.Controls.AddRange(New Control() {PanelSvn, PanelSvl, PanelEin})

        ClientSize = New Size(900, 650)
        Controls.AddRange(New Control() {SC1, mnuTS, ESC})
        CancelButton = ESC
        HelpButton = True
        MinimizeBox = False
        MaximizeBox = False
        Name = "BuS"
    End Sub

    Private Function Leiste(Name As String, Lage As DockStyle, Teile As ToolStripItem()) As ToolStrip
        Dim L As New ToolStrip With {.Name = Name, .Dock = Lage, .GripStyle = ToolStripGripStyle.Hidden}
        L.Items.AddRange(Teile)
        Return L
    End Function

    Private Function Knopf(Name As String, Text As String) As ToolStripButton
        Return New ToolStripButton(Text) With {.Name = Name, .DisplayStyle = ToolStripItemDisplayStyle.Text}
    End Function

    Private Function Bild(n As Integer) As PictureBox
        Dim PB As New PictureBox With {.Name = "PB" & n, .Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Margin = New Padding(1), .AllowDrop = True}
        SLD.Controls.Add(PB, (n - 1) Mod 8, (n - 1) \ 8)
        Return PB
    End Function

    Private Function Liste(Name As String, NurLesen As Boolean) As DataGridView
        Return New DataGridView With {.Name = Name, .Dock = DockStyle.Fill, .ReadOnly = NurLesen, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .BackgroundColor = SystemColors.Window}
    End Function

    Private Function Wahl(Name As String, Werte As String(), Breite As Integer) As DataGridViewComboBoxColumn
        Dim Spalte As New DataGridViewComboBoxColumn With {.Name = Name, .Width = Breite, .Visible = False}
        Spalte.Items.AddRange(Werte)
        Return Spalte
    End Function

    Private Function Zahl(Name As String) As NumericUpDown
        Return New NumericUpDown With {.Name = Name, .Minimum = 0, .Maximum = 100000, .DecimalPlaces = 2}
    End Function

    ' Je eine Zeile Beschriftung und Feld, 24 Pixel hoch
    Private Function Feld(Name As String, Teile As Control()) As Panel
        Dim P As New Panel With {.Name = Name, .Dock = DockStyle.Top, .Width = 250, .Height = (Teile.Length \ 2) * 24 + 2}
        For n = 0 To Teile.Length - 1 Step 2
            Teile(n).SetBounds(2, (n \ 2) * 24 + 4, 95, 18)
            Teile(n + 1).SetBounds(100, (n \ 2) * 24 + 1, 146, 22)
            Teile(n + 1).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            P.Controls.Add(Teile(n))
            P.Controls.Add(Teile(n + 1))
        Next
        Return P
    End Function

End Class
End Namespace
