Namespace ZendeRo_Win_24
Partial Class Ansicht
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = _
            New System.ComponentModel.ComponentResourceManager(GetType(Ansicht))
        Me.mnuTS = New System.Windows.Forms.ToolStrip
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton
        Me.mnuTsAktu = New System.Windows.Forms.ToolStripButton
        Me.SC1 = New System.Windows.Forms.SplitContainer
        Me.Tab = New System.Windows.Forms.TabControl
        Me.TabAnsicht = New System.Windows.Forms.TabPage
        Me.VorwahlStandard = New System.Windows.Forms.Button
        Me.VorwahlDraufsicht = New System.Windows.Forms.Button
        Me.VorwahlAlle = New System.Windows.Forms.Button
        Me.AnsichtMasstab = New System.Windows.Forms.ComboBox
        Me.AnsichtMasstabT = New System.Windows.Forms.Label
        Me.AnsichtZusätzlich = New System.Windows.Forms.Button
        Me.AnsichtVonUnten = New System.Windows.Forms.Button
        Me.AnsichtVonOben = New System.Windows.Forms.Button
        Me.AnsichtVonVorne = New System.Windows.Forms.Button
        Me.AnsichtVonHinten = New System.Windows.Forms.Button
        Me.AnsichtVonRechts = New System.Windows.Forms.Button
        Me.AnsichtVonLinks = New System.Windows.Forms.Button
        Me.AnsichtWahl = New System.Windows.Forms.ToolStrip
        Me.AnsichtWahl1 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl2 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl3 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl4 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl5 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl6 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl7 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl8 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl9 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl10 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl11 = New System.Windows.Forms.ToolStripButton
        Me.AnsichtWahl12 = New System.Windows.Forms.ToolStripButton
        Me.TabSchnitt = New System.Windows.Forms.TabPage
        Me.SchnittWahl = New System.Windows.Forms.ToolStrip
        Me.SchnittWahl1 = New System.Windows.Forms.ToolStripButton
        Me.SchnittWahl2 = New System.Windows.Forms.ToolStripButton
        Me.SchnittWahl3 = New System.Windows.Forms.ToolStripButton
        Me.SchnittWahl4 = New System.Windows.Forms.ToolStripButton
        Me.SchnittStil = New System.Windows.Forms.Button
        Me.SchnittMasstab = New System.Windows.Forms.ComboBox
        Me.SchnittMasstabT = New System.Windows.Forms.Label
        Me.TabDetail = New System.Windows.Forms.TabPage
        Me.DetailRadiusM = New System.Windows.Forms.Button
        Me.DetailRadius = New System.Windows.Forms.NumericUpDown
        Me.DetailRadiusT = New System.Windows.Forms.Label
        Me.DetailWahl = New System.Windows.Forms.ToolStrip
        Me.DetailWahl1 = New System.Windows.Forms.ToolStripButton
        Me.DetailWahl2 = New System.Windows.Forms.ToolStripButton
        Me.DetailMasstab = New System.Windows.Forms.ComboBox
        Me.DetailMasstabT = New System.Windows.Forms.Label
        Me.DetailStil = New System.Windows.Forms.Button
        Me.TabBruch = New System.Windows.Forms.TabPage
        Me.BruchLinienWellenHöheM = New System.Windows.Forms.Button
        Me.BruchLinienWellenHöhe = New System.Windows.Forms.NumericUpDown
        Me.BruchLinienWellenHöheT = New System.Windows.Forms.Label
        Me.BruchLinienWellenAbstandM = New System.Windows.Forms.Button
        Me.BruchLinienWellenAbstand = New System.Windows.Forms.NumericUpDown
        Me.BruchLinienWellenAbstandT = New System.Windows.Forms.Label
        Me.BruchLinienÜberstandM = New System.Windows.Forms.Button
        Me.BruchLinienÜberstand = New System.Windows.Forms.NumericUpDown
        Me.BruchLinienÜberstandT = New System.Windows.Forms.Label
        Me.BruchLinienAbstandM = New System.Windows.Forms.Button
        Me.BruchLinienAbstand = New System.Windows.Forms.NumericUpDown
        Me.BruchLinienAbstandT = New System.Windows.Forms.Label
        Me.BruchWahlLinien = New System.Windows.Forms.ToolStrip
        Me.BruchWahlLinien1 = New System.Windows.Forms.ToolStripButton
        Me.BruchWahlLinien2 = New System.Windows.Forms.ToolStripButton
        Me.BruchWahlLinien3 = New System.Windows.Forms.ToolStripButton
        Me.BruchWahlLinien4 = New System.Windows.Forms.ToolStripButton
        Me.BruchWahl = New System.Windows.Forms.ToolStrip
        Me.BruchWahl1 = New System.Windows.Forms.ToolStripButton
        Me.BruchWahl2 = New System.Windows.Forms.ToolStripButton
        Me.OptionenAUTOVP = New System.Windows.Forms.CheckBox
        Me.OptionenMasstab = New System.Windows.Forms.ComboBox
        Me.OptionenScale = New System.Windows.Forms.Button
        Me.AnsichtAnordungA = New System.Windows.Forms.RadioButton
        Me.OptionenMasstabT = New System.Windows.Forms.Label
        Me.SichtbarTangential = New System.Windows.Forms.CheckBox
        Me.AnsichtAnordungE = New System.Windows.Forms.RadioButton
        Me.ViewAutoUpdate = New System.Windows.Forms.CheckBox
        Me.AFenster = New System.Windows.Forms.CheckBox
        Me.VerdeckTangential = New System.Windows.Forms.CheckBox
        Me.OptionenUrsprung = New System.Windows.Forms.Button
        Me.VerdecktKanten = New System.Windows.Forms.CheckBox
        Me.OptionenExport = New System.Windows.Forms.Button
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.miniToolStrip = New System.Windows.Forms.ToolStrip
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ESC = New System.Windows.Forms.Button
        Me.OptionenMassstabNeu = New System.Windows.Forms.Button
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Tab.SuspendLayout()
        Me.TabAnsicht.SuspendLayout()
        Me.AnsichtWahl.SuspendLayout()
        Me.TabSchnitt.SuspendLayout()
        Me.SchnittWahl.SuspendLayout()
        Me.TabDetail.SuspendLayout()
        CType(Me.DetailRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailWahl.SuspendLayout()
        Me.TabBruch.SuspendLayout()
        CType(Me.BruchLinienWellenHöhe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BruchLinienWellenAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BruchLinienÜberstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BruchLinienAbstand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BruchWahlLinien.SuspendLayout()
        Me.BruchWahl.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTsOK0, Me.mnuTsAktu})
        Me.mnuTS.Location = New System.Drawing.Point(1, 420)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(0)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(700, 42)
        Me.mnuTS.TabIndex = 81
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsFix
        '
        Me.mnuTsFix.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsFix.CheckOnClick = True
        Me.mnuTsFix.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsFix.Image = My.Resources.Resources.mnuTsFix0
        Me.mnuTsFix.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsFix.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsFix.Name = "mnuTsFix"
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsErw
        '
        Me.mnuTsErw.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsErw.CheckOnClick = True
        Me.mnuTsErw.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsErw.Image = My.Resources.Resources.mnuTsErw0
        Me.mnuTsErw.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsErw.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsErw.Name = "mnuTsErw"
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 32)
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 42)
        Me.mnuTsOK0.Text = "OK"
        '
        'mnuTsAktu
        '
        Me.mnuTsAktu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAktu.Image = My.Resources.Resources.mnuPV_aktuall
        Me.mnuTsAktu.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAktu.Margin = New System.Windows.Forms.Padding(20, 5, 0, 5)
        Me.mnuTsAktu.Name = "mnuTsAktu"
        Me.mnuTsAktu.Size = New System.Drawing.Size(23, 32)
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Margin = New System.Windows.Forms.Padding(0)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.SC1.Panel1.Controls.Add(Me.Tab)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.OptionenMassstabNeu)
        Me.SC1.Panel2.Controls.Add(Me.OptionenAUTOVP)
        Me.SC1.Panel2.Controls.Add(Me.OptionenMasstab)
        Me.SC1.Panel2.Controls.Add(Me.OptionenScale)
        Me.SC1.Panel2.Controls.Add(Me.AnsichtAnordungA)
        Me.SC1.Panel2.Controls.Add(Me.OptionenMasstabT)
        Me.SC1.Panel2.Controls.Add(Me.SichtbarTangential)
        Me.SC1.Panel2.Controls.Add(Me.AnsichtAnordungE)
        Me.SC1.Panel2.Controls.Add(Me.ViewAutoUpdate)
        Me.SC1.Panel2.Controls.Add(Me.AFenster)
        Me.SC1.Panel2.Controls.Add(Me.VerdeckTangential)
        Me.SC1.Panel2.Controls.Add(Me.OptionenUrsprung)
        Me.SC1.Panel2.Controls.Add(Me.VerdecktKanten)
        Me.SC1.Panel2.Controls.Add(Me.OptionenExport)
        Me.SC1.Size = New System.Drawing.Size(700, 419)
        Me.SC1.SplitterDistance = 410
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 82
        '
        'Tab
        '
        Me.Tab.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.Tab.Controls.Add(Me.TabAnsicht)
        Me.Tab.Controls.Add(Me.TabSchnitt)
        Me.Tab.Controls.Add(Me.TabDetail)
        Me.Tab.Controls.Add(Me.TabBruch)
        Me.Tab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab.HotTrack = True
        Me.Tab.ItemSize = New System.Drawing.Size(100, 28)
        Me.Tab.Location = New System.Drawing.Point(0, 0)
        Me.Tab.Margin = New System.Windows.Forms.Padding(0)
        Me.Tab.Name = "Tab"
        Me.Tab.Padding = New System.Drawing.Point(0, 0)
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(410, 419)
        Me.Tab.TabIndex = 164
        '
        'TabAnsicht
        '
        Me.TabAnsicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabAnsicht.Controls.Add(Me.VorwahlStandard)
        Me.TabAnsicht.Controls.Add(Me.VorwahlDraufsicht)
        Me.TabAnsicht.Controls.Add(Me.VorwahlAlle)
        Me.TabAnsicht.Controls.Add(Me.AnsichtMasstab)
        Me.TabAnsicht.Controls.Add(Me.AnsichtMasstabT)
        Me.TabAnsicht.Controls.Add(Me.AnsichtZusätzlich)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonUnten)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonOben)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonVorne)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonHinten)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonRechts)
        Me.TabAnsicht.Controls.Add(Me.AnsichtVonLinks)
        Me.TabAnsicht.Controls.Add(Me.AnsichtWahl)
        Me.TabAnsicht.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabAnsicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabAnsicht.Location = New System.Drawing.Point(4, 32)
        Me.TabAnsicht.Name = "TabAnsicht"
        Me.TabAnsicht.Size = New System.Drawing.Size(402, 383)
        Me.TabAnsicht.TabIndex = 0
        Me.TabAnsicht.Text = "TabAnsicht"
        '
        'VorwahlStandard
        '
        Me.VorwahlStandard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VorwahlStandard.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VorwahlStandard.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorwahlStandard.FlatAppearance.BorderSize = 0
        Me.VorwahlStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VorwahlStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VorwahlStandard.Location = New System.Drawing.Point(312, 34)
        Me.VorwahlStandard.Name = "VorwahlStandard"
        Me.VorwahlStandard.Size = New System.Drawing.Size(85, 22)
        Me.VorwahlStandard.TabIndex = 158
        Me.VorwahlStandard.Text = "VorwahlStandard"
        Me.VorwahlStandard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VorwahlStandard.UseVisualStyleBackColor = False
        '
        'VorwahlDraufsicht
        '
        Me.VorwahlDraufsicht.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VorwahlDraufsicht.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VorwahlDraufsicht.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorwahlDraufsicht.FlatAppearance.BorderSize = 0
        Me.VorwahlDraufsicht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VorwahlDraufsicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VorwahlDraufsicht.Location = New System.Drawing.Point(312, 9)
        Me.VorwahlDraufsicht.Name = "VorwahlDraufsicht"
        Me.VorwahlDraufsicht.Size = New System.Drawing.Size(85, 22)
        Me.VorwahlDraufsicht.TabIndex = 159
        Me.VorwahlDraufsicht.Text = "VorwahlDraufsicht"
        Me.VorwahlDraufsicht.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VorwahlDraufsicht.UseVisualStyleBackColor = False
        '
        'VorwahlAlle
        '
        Me.VorwahlAlle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VorwahlAlle.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VorwahlAlle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VorwahlAlle.FlatAppearance.BorderSize = 0
        Me.VorwahlAlle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VorwahlAlle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VorwahlAlle.Location = New System.Drawing.Point(312, 59)
        Me.VorwahlAlle.Name = "VorwahlAlle"
        Me.VorwahlAlle.Size = New System.Drawing.Size(85, 22)
        Me.VorwahlAlle.TabIndex = 160
        Me.VorwahlAlle.Text = "VorwahlAlle"
        Me.VorwahlAlle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.VorwahlAlle.UseVisualStyleBackColor = False
        '
        'AnsichtMasstab
        '
        Me.AnsichtMasstab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.AnsichtMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AnsichtMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtMasstab.Location = New System.Drawing.Point(230, 323)
        Me.AnsichtMasstab.MaxDropDownItems = 10
        Me.AnsichtMasstab.Name = "AnsichtMasstab"
        Me.AnsichtMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtMasstab.Size = New System.Drawing.Size(170, 21)
        Me.AnsichtMasstab.TabIndex = 38
        '
        'AnsichtMasstabT
        '
        Me.AnsichtMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.AnsichtMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtMasstabT.Location = New System.Drawing.Point(0, 323)
        Me.AnsichtMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.AnsichtMasstabT.Name = "AnsichtMasstabT"
        Me.AnsichtMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.AnsichtMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtMasstabT.Size = New System.Drawing.Size(402, 21)
        Me.AnsichtMasstabT.TabIndex = 37
        Me.AnsichtMasstabT.Text = "AnsichtMasstabT"
        Me.AnsichtMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AnsichtZusätzlich
        '
        Me.AnsichtZusätzlich.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtZusätzlich.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtZusätzlich.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtZusätzlich.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtZusätzlich.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtZusätzlich.Location = New System.Drawing.Point(0, 354)
        Me.AnsichtZusätzlich.Name = "AnsichtZusätzlich"
        Me.AnsichtZusätzlich.Size = New System.Drawing.Size(402, 23)
        Me.AnsichtZusätzlich.TabIndex = 156
        Me.AnsichtZusätzlich.TabStop = False
        Me.AnsichtZusätzlich.Text = "AnsichtZusätzlich"
        Me.AnsichtZusätzlich.UseVisualStyleBackColor = False
        '
        'AnsichtVonUnten
        '
        Me.AnsichtVonUnten.BackColor = System.Drawing.Color.White
        Me.AnsichtVonUnten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonUnten.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonUnten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonUnten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonUnten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Strikeout), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonUnten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonUnten.Image = My.Resources.Resources.Ansicht_Wahl_VU
        Me.AnsichtVonUnten.Location = New System.Drawing.Point(80, 187)
        Me.AnsichtVonUnten.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonUnten.Name = "AnsichtVonUnten"
        Me.AnsichtVonUnten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonUnten.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonUnten.TabIndex = 148
        Me.AnsichtVonUnten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonUnten.UseVisualStyleBackColor = False
        '
        'AnsichtVonOben
        '
        Me.AnsichtVonOben.BackColor = System.Drawing.Color.White
        Me.AnsichtVonOben.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.AnsichtVonOben.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonOben.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonOben.FlatAppearance.BorderSize = 0
        Me.AnsichtVonOben.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonOben.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonOben.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonOben.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonOben.Image = My.Resources.Resources.Ansicht_Wahl_VO
        Me.AnsichtVonOben.Location = New System.Drawing.Point(135, 138)
        Me.AnsichtVonOben.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonOben.Name = "AnsichtVonOben"
        Me.AnsichtVonOben.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonOben.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonOben.TabIndex = 147
        Me.AnsichtVonOben.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonOben.UseVisualStyleBackColor = False
        '
        'AnsichtVonVorne
        '
        Me.AnsichtVonVorne.BackColor = System.Drawing.Color.White
        Me.AnsichtVonVorne.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonVorne.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonVorne.FlatAppearance.BorderSize = 0
        Me.AnsichtVonVorne.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonVorne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonVorne.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonVorne.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonVorne.Image = My.Resources.Resources.Ansicht_Wahl_VV
        Me.AnsichtVonVorne.Location = New System.Drawing.Point(134, 189)
        Me.AnsichtVonVorne.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonVorne.Name = "AnsichtVonVorne"
        Me.AnsichtVonVorne.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonVorne.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonVorne.TabIndex = 33
        Me.AnsichtVonVorne.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonVorne.UseVisualStyleBackColor = False
        '
        'AnsichtVonHinten
        '
        Me.AnsichtVonHinten.BackColor = System.Drawing.Color.White
        Me.AnsichtVonHinten.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.AnsichtVonHinten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonHinten.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonHinten.FlatAppearance.BorderSize = 0
        Me.AnsichtVonHinten.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonHinten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonHinten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonHinten.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonHinten.Image = My.Resources.Resources.Ansicht_Wahl_VH
        Me.AnsichtVonHinten.Location = New System.Drawing.Point(134, 90)
        Me.AnsichtVonHinten.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonHinten.Name = "AnsichtVonHinten"
        Me.AnsichtVonHinten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonHinten.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonHinten.TabIndex = 19
        Me.AnsichtVonHinten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonHinten.UseVisualStyleBackColor = False
        '
        'AnsichtVonRechts
        '
        Me.AnsichtVonRechts.BackColor = System.Drawing.Color.White
        Me.AnsichtVonRechts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonRechts.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonRechts.FlatAppearance.BorderSize = 0
        Me.AnsichtVonRechts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonRechts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonRechts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonRechts.Image = My.Resources.Resources.Ansicht_Wahl_VR
        Me.AnsichtVonRechts.Location = New System.Drawing.Point(196, 137)
        Me.AnsichtVonRechts.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonRechts.Name = "AnsichtVonRechts"
        Me.AnsichtVonRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonRechts.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonRechts.TabIndex = 32
        Me.AnsichtVonRechts.Text = "←"
        Me.AnsichtVonRechts.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonRechts.UseVisualStyleBackColor = False
        '
        'AnsichtVonLinks
        '
        Me.AnsichtVonLinks.BackColor = System.Drawing.Color.White
        Me.AnsichtVonLinks.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtVonLinks.FlatAppearance.BorderColor = System.Drawing.SystemColors.MenuHighlight
        Me.AnsichtVonLinks.FlatAppearance.BorderSize = 0
        Me.AnsichtVonLinks.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtVonLinks.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtVonLinks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtVonLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AnsichtVonLinks.Image = My.Resources.Resources.Ansicht_Wahl_VL
        Me.AnsichtVonLinks.Location = New System.Drawing.Point(76, 137)
        Me.AnsichtVonLinks.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtVonLinks.Name = "AnsichtVonLinks"
        Me.AnsichtVonLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AnsichtVonLinks.Size = New System.Drawing.Size(30, 30)
        Me.AnsichtVonLinks.TabIndex = 34
        Me.AnsichtVonLinks.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AnsichtVonLinks.UseVisualStyleBackColor = False
        '
        'AnsichtWahl
        '
        Me.AnsichtWahl.AutoSize = False
        Me.AnsichtWahl.BackColor = System.Drawing.Color.White
        Me.AnsichtWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.AnsichtWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.AnsichtWahl.ImageScalingSize = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnsichtWahl1, Me.AnsichtWahl2, Me.AnsichtWahl3, Me.AnsichtWahl4, Me.AnsichtWahl5, Me.AnsichtWahl6, Me.AnsichtWahl7, Me.AnsichtWahl8, Me.AnsichtWahl9, Me.AnsichtWahl10, Me.AnsichtWahl11, Me.AnsichtWahl12})
        Me.AnsichtWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.AnsichtWahl.Location = New System.Drawing.Point(0, 0)
        Me.AnsichtWahl.Name = "AnsichtWahl"
        Me.AnsichtWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.AnsichtWahl.Size = New System.Drawing.Size(402, 303)
        Me.AnsichtWahl.TabIndex = 46
        '
        'AnsichtWahl1
        '
        Me.AnsichtWahl1.AutoSize = False
        Me.AnsichtWahl1.CheckOnClick = True
        Me.AnsichtWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl1.DoubleClickEnabled = True
        Me.AnsichtWahl1.Image = My.Resources.Resources.AnsichtWahl_OL
        Me.AnsichtWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl1.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl1.Name = "AnsichtWahl1"
        Me.AnsichtWahl1.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl1.Tag = "1"
        Me.AnsichtWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl2
        '
        Me.AnsichtWahl2.AutoSize = False
        Me.AnsichtWahl2.CheckOnClick = True
        Me.AnsichtWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl2.DoubleClickEnabled = True
        Me.AnsichtWahl2.Image = My.Resources.Resources.AnsichtWahl_OM
        Me.AnsichtWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl2.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl2.Name = "AnsichtWahl2"
        Me.AnsichtWahl2.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl2.Tag = "2"
        Me.AnsichtWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl3
        '
        Me.AnsichtWahl3.AutoSize = False
        Me.AnsichtWahl3.CheckOnClick = True
        Me.AnsichtWahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl3.DoubleClickEnabled = True
        Me.AnsichtWahl3.Image = My.Resources.Resources.AnsichtWahl_OR
        Me.AnsichtWahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl3.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl3.Name = "AnsichtWahl3"
        Me.AnsichtWahl3.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl3.Tag = "3"
        Me.AnsichtWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl4
        '
        Me.AnsichtWahl4.AutoSize = False
        Me.AnsichtWahl4.CheckOnClick = True
        Me.AnsichtWahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl4.DoubleClickEnabled = True
        Me.AnsichtWahl4.Enabled = False
        Me.AnsichtWahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl4.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl4.Name = "AnsichtWahl4"
        Me.AnsichtWahl4.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl4.Tag = "4"
        Me.AnsichtWahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl5
        '
        Me.AnsichtWahl5.AutoSize = False
        Me.AnsichtWahl5.CheckOnClick = True
        Me.AnsichtWahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl5.DoubleClickEnabled = True
        Me.AnsichtWahl5.Image = My.Resources.Resources.AnsichtWahl_ML
        Me.AnsichtWahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl5.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl5.Name = "AnsichtWahl5"
        Me.AnsichtWahl5.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl5.Tag = "5"
        Me.AnsichtWahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl6
        '
        Me.AnsichtWahl6.AutoSize = False
        Me.AnsichtWahl6.CheckOnClick = True
        Me.AnsichtWahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl6.DoubleClickEnabled = True
        Me.AnsichtWahl6.Enabled = False
        Me.AnsichtWahl6.Image = My.Resources.Resources.AnsichtWahl_MM
        Me.AnsichtWahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl6.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl6.Name = "AnsichtWahl6"
        Me.AnsichtWahl6.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl6.Tag = "6"
        Me.AnsichtWahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl7
        '
        Me.AnsichtWahl7.AutoSize = False
        Me.AnsichtWahl7.CheckOnClick = True
        Me.AnsichtWahl7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl7.DoubleClickEnabled = True
        Me.AnsichtWahl7.Image = My.Resources.Resources.AnsichtWahl_MR
        Me.AnsichtWahl7.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl7.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl7.Name = "AnsichtWahl7"
        Me.AnsichtWahl7.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl7.Tag = "7"
        Me.AnsichtWahl7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl8
        '
        Me.AnsichtWahl8.AutoSize = False
        Me.AnsichtWahl8.CheckOnClick = True
        Me.AnsichtWahl8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl8.DoubleClickEnabled = True
        Me.AnsichtWahl8.Image = My.Resources.Resources.AnsichtWahl_MRR
        Me.AnsichtWahl8.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl8.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl8.Name = "AnsichtWahl8"
        Me.AnsichtWahl8.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl8.Tag = "8"
        Me.AnsichtWahl8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl9
        '
        Me.AnsichtWahl9.AutoSize = False
        Me.AnsichtWahl9.CheckOnClick = True
        Me.AnsichtWahl9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl9.DoubleClickEnabled = True
        Me.AnsichtWahl9.Image = My.Resources.Resources.AnsichtWahl_UR
        Me.AnsichtWahl9.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl9.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl9.Name = "AnsichtWahl9"
        Me.AnsichtWahl9.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl9.Tag = "9"
        Me.AnsichtWahl9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl10
        '
        Me.AnsichtWahl10.AutoSize = False
        Me.AnsichtWahl10.CheckOnClick = True
        Me.AnsichtWahl10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl10.DoubleClickEnabled = True
        Me.AnsichtWahl10.Image = My.Resources.Resources.AnsichtWahl_UM
        Me.AnsichtWahl10.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl10.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl10.Name = "AnsichtWahl10"
        Me.AnsichtWahl10.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl10.Tag = "10"
        Me.AnsichtWahl10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl11
        '
        Me.AnsichtWahl11.AutoSize = False
        Me.AnsichtWahl11.CheckOnClick = True
        Me.AnsichtWahl11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl11.DoubleClickEnabled = True
        Me.AnsichtWahl11.Image = My.Resources.Resources.AnsichtWahl_UL
        Me.AnsichtWahl11.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl11.Margin = New System.Windows.Forms.Padding(5)
        Me.AnsichtWahl11.Name = "AnsichtWahl11"
        Me.AnsichtWahl11.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl11.Tag = "11"
        Me.AnsichtWahl11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AnsichtWahl12
        '
        Me.AnsichtWahl12.AutoSize = False
        Me.AnsichtWahl12.CheckOnClick = True
        Me.AnsichtWahl12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AnsichtWahl12.DoubleClickEnabled = True
        Me.AnsichtWahl12.Enabled = False
        Me.AnsichtWahl12.ImageTransparentColor = System.Drawing.Color.White
        Me.AnsichtWahl12.Margin = New System.Windows.Forms.Padding(10, 1, 1, 1)
        Me.AnsichtWahl12.Name = "AnsichtWahl12"
        Me.AnsichtWahl12.Size = New System.Drawing.Size(90, 90)
        Me.AnsichtWahl12.Tag = "12"
        Me.AnsichtWahl12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabSchnitt
        '
        Me.TabSchnitt.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabSchnitt.Controls.Add(Me.SchnittWahl)
        Me.TabSchnitt.Controls.Add(Me.SchnittStil)
        Me.TabSchnitt.Controls.Add(Me.SchnittMasstab)
        Me.TabSchnitt.Controls.Add(Me.SchnittMasstabT)
        Me.TabSchnitt.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabSchnitt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSchnitt.Location = New System.Drawing.Point(4, 32)
        Me.TabSchnitt.Name = "TabSchnitt"
        Me.TabSchnitt.Size = New System.Drawing.Size(402, 383)
        Me.TabSchnitt.TabIndex = 1
        Me.TabSchnitt.Text = "TabSchnitt"
        '
        'SchnittWahl
        '
        Me.SchnittWahl.AutoSize = False
        Me.SchnittWahl.BackColor = System.Drawing.Color.White
        Me.SchnittWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.SchnittWahl.ImageScalingSize = New System.Drawing.Size(95, 107)
        Me.SchnittWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SchnittWahl1, Me.SchnittWahl2, Me.SchnittWahl3, Me.SchnittWahl4})
        Me.SchnittWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.SchnittWahl.Location = New System.Drawing.Point(0, 0)
        Me.SchnittWahl.Name = "SchnittWahl"
        Me.SchnittWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.SchnittWahl.Size = New System.Drawing.Size(402, 156)
        Me.SchnittWahl.TabIndex = 166
        '
        'SchnittWahl1
        '
        Me.SchnittWahl1.AutoSize = False
        Me.SchnittWahl1.CheckOnClick = True
        Me.SchnittWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl1.DoubleClickEnabled = True
        Me.SchnittWahl1.Image = My.Resources.Resources.Ansicht_Schnitt_01
        Me.SchnittWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl1.Margin = New System.Windows.Forms.Padding(2, 20, 2, 2)
        Me.SchnittWahl1.Name = "SchnittWahl1"
        Me.SchnittWahl1.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl1.Tag = "1"
        Me.SchnittWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl2
        '
        Me.SchnittWahl2.AutoSize = False
        Me.SchnittWahl2.CheckOnClick = True
        Me.SchnittWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl2.DoubleClickEnabled = True
        Me.SchnittWahl2.Image = My.Resources.Resources.Ansicht_Schnitt_02
        Me.SchnittWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl2.Margin = New System.Windows.Forms.Padding(2, 20, 2, 2)
        Me.SchnittWahl2.Name = "SchnittWahl2"
        Me.SchnittWahl2.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl2.Tag = "2"
        Me.SchnittWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl3
        '
        Me.SchnittWahl3.AutoSize = False
        Me.SchnittWahl3.CheckOnClick = True
        Me.SchnittWahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl3.DoubleClickEnabled = True
        Me.SchnittWahl3.Image = My.Resources.Resources.Ansicht_Schnitt_03
        Me.SchnittWahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl3.Margin = New System.Windows.Forms.Padding(2, 20, 2, 2)
        Me.SchnittWahl3.Name = "SchnittWahl3"
        Me.SchnittWahl3.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl3.Tag = "3"
        Me.SchnittWahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittWahl4
        '
        Me.SchnittWahl4.AutoSize = False
        Me.SchnittWahl4.CheckOnClick = True
        Me.SchnittWahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SchnittWahl4.DoubleClickEnabled = True
        Me.SchnittWahl4.Image = My.Resources.Resources.Ansicht_Schnitt_04
        Me.SchnittWahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.SchnittWahl4.Margin = New System.Windows.Forms.Padding(2, 20, 2, 2)
        Me.SchnittWahl4.Name = "SchnittWahl4"
        Me.SchnittWahl4.Size = New System.Drawing.Size(95, 107)
        Me.SchnittWahl4.Tag = "4"
        Me.SchnittWahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SchnittStil
        '
        Me.SchnittStil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittStil.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchnittStil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchnittStil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchnittStil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittStil.Location = New System.Drawing.Point(0, 354)
        Me.SchnittStil.Name = "SchnittStil"
        Me.SchnittStil.Size = New System.Drawing.Size(402, 23)
        Me.SchnittStil.TabIndex = 153
        Me.SchnittStil.TabStop = False
        Me.SchnittStil.Text = "SchnittStil"
        Me.SchnittStil.UseVisualStyleBackColor = False
        '
        'SchnittMasstab
        '
        Me.SchnittMasstab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.SchnittMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchnittMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SchnittMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchnittMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittMasstab.Location = New System.Drawing.Point(228, 323)
        Me.SchnittMasstab.MaxDropDownItems = 10
        Me.SchnittMasstab.Name = "SchnittMasstab"
        Me.SchnittMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SchnittMasstab.Size = New System.Drawing.Size(171, 21)
        Me.SchnittMasstab.TabIndex = 165
        '
        'SchnittMasstabT
        '
        Me.SchnittMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SchnittMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchnittMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.SchnittMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SchnittMasstabT.Location = New System.Drawing.Point(0, 323)
        Me.SchnittMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.SchnittMasstabT.Name = "SchnittMasstabT"
        Me.SchnittMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.SchnittMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SchnittMasstabT.Size = New System.Drawing.Size(402, 21)
        Me.SchnittMasstabT.TabIndex = 164
        Me.SchnittMasstabT.Text = "SchnittMasstabT"
        Me.SchnittMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabDetail
        '
        Me.TabDetail.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabDetail.Controls.Add(Me.DetailRadiusM)
        Me.TabDetail.Controls.Add(Me.DetailRadius)
        Me.TabDetail.Controls.Add(Me.DetailRadiusT)
        Me.TabDetail.Controls.Add(Me.DetailWahl)
        Me.TabDetail.Controls.Add(Me.DetailMasstab)
        Me.TabDetail.Controls.Add(Me.DetailMasstabT)
        Me.TabDetail.Controls.Add(Me.DetailStil)
        Me.TabDetail.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabDetail.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDetail.Location = New System.Drawing.Point(4, 32)
        Me.TabDetail.Name = "TabDetail"
        Me.TabDetail.Size = New System.Drawing.Size(402, 383)
        Me.TabDetail.TabIndex = 2
        Me.TabDetail.Text = "TabDetail"
        '
        'DetailRadiusM
        '
        Me.DetailRadiusM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailRadiusM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailRadiusM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DetailRadiusM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailRadiusM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailRadiusM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadiusM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DetailRadiusM.Image = CType(resources.GetObject("DetailRadiusM.Image"), System.Drawing.Image)
        Me.DetailRadiusM.Location = New System.Drawing.Point(382, 321)
        Me.DetailRadiusM.Margin = New System.Windows.Forms.Padding(0)
        Me.DetailRadiusM.Name = "DetailRadiusM"
        Me.DetailRadiusM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailRadiusM.Size = New System.Drawing.Size(17, 20)
        Me.DetailRadiusM.TabIndex = 171
        Me.DetailRadiusM.TabStop = False
        Me.DetailRadiusM.UseVisualStyleBackColor = False
        '
        'DetailRadius
        '
        Me.DetailRadius.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailRadius.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DetailRadius.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.DetailRadius.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadius.Location = New System.Drawing.Point(228, 322)
        Me.DetailRadius.Margin = New System.Windows.Forms.Padding(0)
        Me.DetailRadius.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.DetailRadius.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.DetailRadius.Name = "DetailRadius"
        Me.DetailRadius.Size = New System.Drawing.Size(140, 18)
        Me.DetailRadius.TabIndex = 170
        Me.DetailRadius.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.DetailRadius.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'DetailRadiusT
        '
        Me.DetailRadiusT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailRadiusT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailRadiusT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DetailRadiusT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailRadiusT.Location = New System.Drawing.Point(0, 322)
        Me.DetailRadiusT.Margin = New System.Windows.Forms.Padding(3)
        Me.DetailRadiusT.Name = "DetailRadiusT"
        Me.DetailRadiusT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DetailRadiusT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailRadiusT.Size = New System.Drawing.Size(402, 18)
        Me.DetailRadiusT.TabIndex = 169
        Me.DetailRadiusT.Text = "DetailRadiusT"
        Me.DetailRadiusT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailWahl
        '
        Me.DetailWahl.AutoSize = False
        Me.DetailWahl.BackColor = System.Drawing.Color.White
        Me.DetailWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.DetailWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.DetailWahl.ImageScalingSize = New System.Drawing.Size(95, 107)
        Me.DetailWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DetailWahl1, Me.DetailWahl2})
        Me.DetailWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.DetailWahl.Location = New System.Drawing.Point(0, 0)
        Me.DetailWahl.Name = "DetailWahl"
        Me.DetailWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.DetailWahl.Size = New System.Drawing.Size(402, 152)
        Me.DetailWahl.TabIndex = 168
        '
        'DetailWahl1
        '
        Me.DetailWahl1.AutoSize = False
        Me.DetailWahl1.CheckOnClick = True
        Me.DetailWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DetailWahl1.DoubleClickEnabled = True
        Me.DetailWahl1.Image = My.Resources.Resources.Ansicht_Einzelheit_01
        Me.DetailWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.DetailWahl1.Margin = New System.Windows.Forms.Padding(90, 20, 1, 1)
        Me.DetailWahl1.Name = "DetailWahl1"
        Me.DetailWahl1.Size = New System.Drawing.Size(95, 107)
        Me.DetailWahl1.Tag = "1"
        Me.DetailWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DetailWahl2
        '
        Me.DetailWahl2.AutoSize = False
        Me.DetailWahl2.CheckOnClick = True
        Me.DetailWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DetailWahl2.DoubleClickEnabled = True
        Me.DetailWahl2.Image = My.Resources.Resources.Ansicht_Einzelheit_02
        Me.DetailWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.DetailWahl2.Margin = New System.Windows.Forms.Padding(20, 20, 1, 1)
        Me.DetailWahl2.Name = "DetailWahl2"
        Me.DetailWahl2.Size = New System.Drawing.Size(95, 107)
        Me.DetailWahl2.Tag = "2"
        Me.DetailWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DetailMasstab
        '
        Me.DetailMasstab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.DetailMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DetailMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailMasstab.Location = New System.Drawing.Point(228, 291)
        Me.DetailMasstab.MaxDropDownItems = 10
        Me.DetailMasstab.Name = "DetailMasstab"
        Me.DetailMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailMasstab.Size = New System.Drawing.Size(171, 21)
        Me.DetailMasstab.TabIndex = 167
        '
        'DetailMasstabT
        '
        Me.DetailMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.DetailMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailMasstabT.Location = New System.Drawing.Point(0, 291)
        Me.DetailMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.DetailMasstabT.Name = "DetailMasstabT"
        Me.DetailMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.DetailMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DetailMasstabT.Size = New System.Drawing.Size(402, 21)
        Me.DetailMasstabT.TabIndex = 166
        Me.DetailMasstabT.Text = "DetailMasstabT"
        Me.DetailMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailStil
        '
        Me.DetailStil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DetailStil.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.DetailStil.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DetailStil.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DetailStil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DetailStil.Location = New System.Drawing.Point(0, 353)
        Me.DetailStil.Name = "DetailStil"
        Me.DetailStil.Size = New System.Drawing.Size(402, 23)
        Me.DetailStil.TabIndex = 151
        Me.DetailStil.TabStop = False
        Me.DetailStil.Text = "DetailStil"
        Me.DetailStil.UseVisualStyleBackColor = False
        '
        'TabBruch
        '
        Me.TabBruch.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenHöheM)
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenHöhe)
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenHöheT)
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenAbstandM)
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenAbstand)
        Me.TabBruch.Controls.Add(Me.BruchLinienWellenAbstandT)
        Me.TabBruch.Controls.Add(Me.BruchLinienÜberstandM)
        Me.TabBruch.Controls.Add(Me.BruchLinienÜberstand)
        Me.TabBruch.Controls.Add(Me.BruchLinienÜberstandT)
        Me.TabBruch.Controls.Add(Me.BruchLinienAbstandM)
        Me.TabBruch.Controls.Add(Me.BruchLinienAbstand)
        Me.TabBruch.Controls.Add(Me.BruchLinienAbstandT)
        Me.TabBruch.Controls.Add(Me.BruchWahlLinien)
        Me.TabBruch.Controls.Add(Me.BruchWahl)
        Me.TabBruch.Location = New System.Drawing.Point(4, 32)
        Me.TabBruch.Name = "TabBruch"
        Me.TabBruch.Size = New System.Drawing.Size(402, 383)
        Me.TabBruch.TabIndex = 3
        Me.TabBruch.Text = "TabBruch"
        '
        'BruchLinienWellenHöheM
        '
        Me.BruchLinienWellenHöheM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenHöheM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienWellenHöheM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BruchLinienWellenHöheM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BruchLinienWellenHöheM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BruchLinienWellenHöheM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenHöheM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BruchLinienWellenHöheM.Image = CType(resources.GetObject("BruchLinienWellenHöheM.Image"), System.Drawing.Image)
        Me.BruchLinienWellenHöheM.Location = New System.Drawing.Point(385, 355)
        Me.BruchLinienWellenHöheM.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienWellenHöheM.Name = "BruchLinienWellenHöheM"
        Me.BruchLinienWellenHöheM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienWellenHöheM.Size = New System.Drawing.Size(17, 20)
        Me.BruchLinienWellenHöheM.TabIndex = 183
        Me.BruchLinienWellenHöheM.TabStop = False
        Me.BruchLinienWellenHöheM.UseVisualStyleBackColor = False
        Me.BruchLinienWellenHöheM.Visible = False
        '
        'BruchLinienWellenHöhe
        '
        Me.BruchLinienWellenHöhe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenHöhe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BruchLinienWellenHöhe.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BruchLinienWellenHöhe.DecimalPlaces = 1
        Me.BruchLinienWellenHöhe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenHöhe.Location = New System.Drawing.Point(228, 356)
        Me.BruchLinienWellenHöhe.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienWellenHöhe.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.BruchLinienWellenHöhe.Name = "BruchLinienWellenHöhe"
        Me.BruchLinienWellenHöhe.Size = New System.Drawing.Size(140, 18)
        Me.BruchLinienWellenHöhe.TabIndex = 182
        Me.BruchLinienWellenHöhe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BruchLinienWellenHöhe.Visible = False
        '
        'BruchLinienWellenHöheT
        '
        Me.BruchLinienWellenHöheT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenHöheT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienWellenHöheT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BruchLinienWellenHöheT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenHöheT.Location = New System.Drawing.Point(0, 355)
        Me.BruchLinienWellenHöheT.Margin = New System.Windows.Forms.Padding(3)
        Me.BruchLinienWellenHöheT.Name = "BruchLinienWellenHöheT"
        Me.BruchLinienWellenHöheT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BruchLinienWellenHöheT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienWellenHöheT.Size = New System.Drawing.Size(402, 18)
        Me.BruchLinienWellenHöheT.TabIndex = 181
        Me.BruchLinienWellenHöheT.Text = "BruchLinienWellenHöheT"
        Me.BruchLinienWellenHöheT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BruchLinienWellenHöheT.Visible = False
        '
        'BruchLinienWellenAbstandM
        '
        Me.BruchLinienWellenAbstandM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenAbstandM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienWellenAbstandM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BruchLinienWellenAbstandM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BruchLinienWellenAbstandM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BruchLinienWellenAbstandM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenAbstandM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BruchLinienWellenAbstandM.Image = CType(resources.GetObject("BruchLinienWellenAbstandM.Image"), System.Drawing.Image)
        Me.BruchLinienWellenAbstandM.Location = New System.Drawing.Point(385, 326)
        Me.BruchLinienWellenAbstandM.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienWellenAbstandM.Name = "BruchLinienWellenAbstandM"
        Me.BruchLinienWellenAbstandM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienWellenAbstandM.Size = New System.Drawing.Size(17, 20)
        Me.BruchLinienWellenAbstandM.TabIndex = 180
        Me.BruchLinienWellenAbstandM.TabStop = False
        Me.BruchLinienWellenAbstandM.UseVisualStyleBackColor = False
        Me.BruchLinienWellenAbstandM.Visible = False
        '
        'BruchLinienWellenAbstand
        '
        Me.BruchLinienWellenAbstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenAbstand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BruchLinienWellenAbstand.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BruchLinienWellenAbstand.DecimalPlaces = 1
        Me.BruchLinienWellenAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenAbstand.Location = New System.Drawing.Point(228, 327)
        Me.BruchLinienWellenAbstand.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienWellenAbstand.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.BruchLinienWellenAbstand.Name = "BruchLinienWellenAbstand"
        Me.BruchLinienWellenAbstand.Size = New System.Drawing.Size(140, 18)
        Me.BruchLinienWellenAbstand.TabIndex = 179
        Me.BruchLinienWellenAbstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BruchLinienWellenAbstand.Visible = False
        '
        'BruchLinienWellenAbstandT
        '
        Me.BruchLinienWellenAbstandT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienWellenAbstandT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienWellenAbstandT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BruchLinienWellenAbstandT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienWellenAbstandT.Location = New System.Drawing.Point(0, 326)
        Me.BruchLinienWellenAbstandT.Margin = New System.Windows.Forms.Padding(3)
        Me.BruchLinienWellenAbstandT.Name = "BruchLinienWellenAbstandT"
        Me.BruchLinienWellenAbstandT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BruchLinienWellenAbstandT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienWellenAbstandT.Size = New System.Drawing.Size(402, 18)
        Me.BruchLinienWellenAbstandT.TabIndex = 178
        Me.BruchLinienWellenAbstandT.Text = "BruchLinienWellenAbstand"
        Me.BruchLinienWellenAbstandT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BruchLinienWellenAbstandT.Visible = False
        '
        'BruchLinienÜberstandM
        '
        Me.BruchLinienÜberstandM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienÜberstandM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienÜberstandM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BruchLinienÜberstandM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BruchLinienÜberstandM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BruchLinienÜberstandM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienÜberstandM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BruchLinienÜberstandM.Image = CType(resources.GetObject("BruchLinienÜberstandM.Image"), System.Drawing.Image)
        Me.BruchLinienÜberstandM.Location = New System.Drawing.Point(385, 297)
        Me.BruchLinienÜberstandM.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienÜberstandM.Name = "BruchLinienÜberstandM"
        Me.BruchLinienÜberstandM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienÜberstandM.Size = New System.Drawing.Size(17, 20)
        Me.BruchLinienÜberstandM.TabIndex = 177
        Me.BruchLinienÜberstandM.TabStop = False
        Me.BruchLinienÜberstandM.UseVisualStyleBackColor = False
        Me.BruchLinienÜberstandM.Visible = False
        '
        'BruchLinienÜberstand
        '
        Me.BruchLinienÜberstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienÜberstand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BruchLinienÜberstand.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BruchLinienÜberstand.DecimalPlaces = 1
        Me.BruchLinienÜberstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienÜberstand.Location = New System.Drawing.Point(228, 298)
        Me.BruchLinienÜberstand.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienÜberstand.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.BruchLinienÜberstand.Name = "BruchLinienÜberstand"
        Me.BruchLinienÜberstand.Size = New System.Drawing.Size(140, 18)
        Me.BruchLinienÜberstand.TabIndex = 176
        Me.BruchLinienÜberstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BruchLinienÜberstand.Visible = False
        '
        'BruchLinienÜberstandT
        '
        Me.BruchLinienÜberstandT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienÜberstandT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienÜberstandT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BruchLinienÜberstandT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienÜberstandT.Location = New System.Drawing.Point(0, 297)
        Me.BruchLinienÜberstandT.Margin = New System.Windows.Forms.Padding(3)
        Me.BruchLinienÜberstandT.Name = "BruchLinienÜberstandT"
        Me.BruchLinienÜberstandT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BruchLinienÜberstandT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienÜberstandT.Size = New System.Drawing.Size(402, 18)
        Me.BruchLinienÜberstandT.TabIndex = 175
        Me.BruchLinienÜberstandT.Text = "BruchLinienÜberstandT"
        Me.BruchLinienÜberstandT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BruchLinienÜberstandT.Visible = False
        '
        'BruchLinienAbstandM
        '
        Me.BruchLinienAbstandM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienAbstandM.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienAbstandM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BruchLinienAbstandM.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BruchLinienAbstandM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BruchLinienAbstandM.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienAbstandM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BruchLinienAbstandM.Image = CType(resources.GetObject("BruchLinienAbstandM.Image"), System.Drawing.Image)
        Me.BruchLinienAbstandM.Location = New System.Drawing.Point(385, 268)
        Me.BruchLinienAbstandM.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienAbstandM.Name = "BruchLinienAbstandM"
        Me.BruchLinienAbstandM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienAbstandM.Size = New System.Drawing.Size(17, 20)
        Me.BruchLinienAbstandM.TabIndex = 174
        Me.BruchLinienAbstandM.TabStop = False
        Me.BruchLinienAbstandM.UseVisualStyleBackColor = False
        Me.BruchLinienAbstandM.Visible = False
        '
        'BruchLinienAbstand
        '
        Me.BruchLinienAbstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienAbstand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.BruchLinienAbstand.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.BruchLinienAbstand.DecimalPlaces = 1
        Me.BruchLinienAbstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienAbstand.Location = New System.Drawing.Point(228, 268)
        Me.BruchLinienAbstand.Margin = New System.Windows.Forms.Padding(0)
        Me.BruchLinienAbstand.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.BruchLinienAbstand.Name = "BruchLinienAbstand"
        Me.BruchLinienAbstand.Size = New System.Drawing.Size(140, 18)
        Me.BruchLinienAbstand.TabIndex = 173
        Me.BruchLinienAbstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.BruchLinienAbstand.Visible = False
        '
        'BruchLinienAbstandT
        '
        Me.BruchLinienAbstandT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BruchLinienAbstandT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.BruchLinienAbstandT.Cursor = System.Windows.Forms.Cursors.Default
        Me.BruchLinienAbstandT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BruchLinienAbstandT.Location = New System.Drawing.Point(0, 268)
        Me.BruchLinienAbstandT.Margin = New System.Windows.Forms.Padding(3)
        Me.BruchLinienAbstandT.Name = "BruchLinienAbstandT"
        Me.BruchLinienAbstandT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BruchLinienAbstandT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BruchLinienAbstandT.Size = New System.Drawing.Size(402, 18)
        Me.BruchLinienAbstandT.TabIndex = 172
        Me.BruchLinienAbstandT.Text = "BruchLinienAbstandT"
        Me.BruchLinienAbstandT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BruchLinienAbstandT.Visible = False
        '
        'BruchWahlLinien
        '
        Me.BruchWahlLinien.AutoSize = False
        Me.BruchWahlLinien.BackColor = System.Drawing.Color.White
        Me.BruchWahlLinien.GripMargin = New System.Windows.Forms.Padding(0)
        Me.BruchWahlLinien.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BruchWahlLinien.ImageScalingSize = New System.Drawing.Size(70, 50)
        Me.BruchWahlLinien.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BruchWahlLinien1, Me.BruchWahlLinien2, Me.BruchWahlLinien3, Me.BruchWahlLinien4})
        Me.BruchWahlLinien.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.BruchWahlLinien.Location = New System.Drawing.Point(0, 148)
        Me.BruchWahlLinien.Name = "BruchWahlLinien"
        Me.BruchWahlLinien.Padding = New System.Windows.Forms.Padding(0)
        Me.BruchWahlLinien.Size = New System.Drawing.Size(402, 88)
        Me.BruchWahlLinien.TabIndex = 170
        '
        'BruchWahlLinien1
        '
        Me.BruchWahlLinien1.AutoSize = False
        Me.BruchWahlLinien1.CheckOnClick = True
        Me.BruchWahlLinien1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahlLinien1.DoubleClickEnabled = True
        Me.BruchWahlLinien1.Image = My.Resources.Resources.Ansicht_Bruch_L1
        Me.BruchWahlLinien1.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahlLinien1.Margin = New System.Windows.Forms.Padding(30, 20, 10, 10)
        Me.BruchWahlLinien1.Name = "BruchWahlLinien1"
        Me.BruchWahlLinien1.Size = New System.Drawing.Size(70, 50)
        Me.BruchWahlLinien1.Tag = "1"
        Me.BruchWahlLinien1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BruchWahlLinien2
        '
        Me.BruchWahlLinien2.AutoSize = False
        Me.BruchWahlLinien2.CheckOnClick = True
        Me.BruchWahlLinien2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahlLinien2.DoubleClickEnabled = True
        Me.BruchWahlLinien2.Image = My.Resources.Resources.Ansicht_Bruch_L2
        Me.BruchWahlLinien2.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahlLinien2.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.BruchWahlLinien2.Name = "BruchWahlLinien2"
        Me.BruchWahlLinien2.Size = New System.Drawing.Size(70, 50)
        Me.BruchWahlLinien2.Tag = "2"
        Me.BruchWahlLinien2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BruchWahlLinien3
        '
        Me.BruchWahlLinien3.AutoSize = False
        Me.BruchWahlLinien3.CheckOnClick = True
        Me.BruchWahlLinien3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahlLinien3.DoubleClickEnabled = True
        Me.BruchWahlLinien3.Image = My.Resources.Resources.Ansicht_Bruch_L3
        Me.BruchWahlLinien3.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahlLinien3.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.BruchWahlLinien3.Name = "BruchWahlLinien3"
        Me.BruchWahlLinien3.Size = New System.Drawing.Size(70, 50)
        Me.BruchWahlLinien3.Tag = "3"
        Me.BruchWahlLinien3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BruchWahlLinien4
        '
        Me.BruchWahlLinien4.AutoSize = False
        Me.BruchWahlLinien4.CheckOnClick = True
        Me.BruchWahlLinien4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahlLinien4.DoubleClickEnabled = True
        Me.BruchWahlLinien4.Image = My.Resources.Resources.Ansicht_Bruch_L4
        Me.BruchWahlLinien4.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahlLinien4.Margin = New System.Windows.Forms.Padding(10, 20, 10, 10)
        Me.BruchWahlLinien4.Name = "BruchWahlLinien4"
        Me.BruchWahlLinien4.Size = New System.Drawing.Size(70, 50)
        Me.BruchWahlLinien4.Tag = "4"
        Me.BruchWahlLinien4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BruchWahl
        '
        Me.BruchWahl.AutoSize = False
        Me.BruchWahl.BackColor = System.Drawing.Color.White
        Me.BruchWahl.GripMargin = New System.Windows.Forms.Padding(0)
        Me.BruchWahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.BruchWahl.ImageScalingSize = New System.Drawing.Size(120, 120)
        Me.BruchWahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BruchWahl1, Me.BruchWahl2})
        Me.BruchWahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.BruchWahl.Location = New System.Drawing.Point(0, 0)
        Me.BruchWahl.Name = "BruchWahl"
        Me.BruchWahl.Padding = New System.Windows.Forms.Padding(0)
        Me.BruchWahl.Size = New System.Drawing.Size(402, 148)
        Me.BruchWahl.TabIndex = 169
        '
        'BruchWahl1
        '
        Me.BruchWahl1.AutoSize = False
        Me.BruchWahl1.CheckOnClick = True
        Me.BruchWahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahl1.DoubleClickEnabled = True
        Me.BruchWahl1.Image = My.Resources.Resources.Anscicht_Bruch_H
        Me.BruchWahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahl1.Margin = New System.Windows.Forms.Padding(50, 20, 10, 10)
        Me.BruchWahl1.Name = "BruchWahl1"
        Me.BruchWahl1.Size = New System.Drawing.Size(120, 120)
        Me.BruchWahl1.Tag = "1"
        Me.BruchWahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'BruchWahl2
        '
        Me.BruchWahl2.AutoSize = False
        Me.BruchWahl2.CheckOnClick = True
        Me.BruchWahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BruchWahl2.DoubleClickEnabled = True
        Me.BruchWahl2.Image = My.Resources.Resources.Anscicht_Bruch_V
        Me.BruchWahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.BruchWahl2.Margin = New System.Windows.Forms.Padding(50, 20, 10, 10)
        Me.BruchWahl2.Name = "BruchWahl2"
        Me.BruchWahl2.Size = New System.Drawing.Size(120, 120)
        Me.BruchWahl2.Tag = "2"
        Me.BruchWahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'OptionenAUTOVP
        '
        Me.OptionenAUTOVP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenAUTOVP.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenAUTOVP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenAUTOVP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenAUTOVP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenAUTOVP.Location = New System.Drawing.Point(6, 389)
        Me.OptionenAUTOVP.Margin = New System.Windows.Forms.Padding(1)
        Me.OptionenAUTOVP.Name = "OptionenAUTOVP"
        Me.OptionenAUTOVP.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.OptionenAUTOVP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenAUTOVP.Size = New System.Drawing.Size(276, 18)
        Me.OptionenAUTOVP.TabIndex = 169
        Me.OptionenAUTOVP.TabStop = False
        Me.OptionenAUTOVP.Text = "OptionenAUTOVP"
        Me.OptionenAUTOVP.UseVisualStyleBackColor = False
        '
        'OptionenMasstab
        '
        Me.OptionenMasstab.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenMasstab.BackColor = System.Drawing.SystemColors.Window
        Me.OptionenMasstab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenMasstab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.OptionenMasstab.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenMasstab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenMasstab.Location = New System.Drawing.Point(111, 23)
        Me.OptionenMasstab.MaxDropDownItems = 10
        Me.OptionenMasstab.Name = "OptionenMasstab"
        Me.OptionenMasstab.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenMasstab.Size = New System.Drawing.Size(170, 21)
        Me.OptionenMasstab.TabIndex = 167
        '
        'OptionenScale
        '
        Me.OptionenScale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenScale.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenScale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenScale.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenScale.Location = New System.Drawing.Point(6, 53)
        Me.OptionenScale.Name = "OptionenScale"
        Me.OptionenScale.Size = New System.Drawing.Size(276, 23)
        Me.OptionenScale.TabIndex = 158
        Me.OptionenScale.TabStop = False
        Me.OptionenScale.Text = "OptionenScale"
        Me.OptionenScale.UseVisualStyleBackColor = False
        '
        'AnsichtAnordungA
        '
        Me.AnsichtAnordungA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtAnordungA.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtAnordungA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AnsichtAnordungA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtAnordungA.FlatAppearance.BorderSize = 0
        Me.AnsichtAnordungA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtAnordungA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtAnordungA.Location = New System.Drawing.Point(6, 217)
        Me.AnsichtAnordungA.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtAnordungA.Name = "AnsichtAnordungA"
        Me.AnsichtAnordungA.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AnsichtAnordungA.Size = New System.Drawing.Size(276, 18)
        Me.AnsichtAnordungA.TabIndex = 41
        Me.AnsichtAnordungA.Text = "AnsichtAnordungA"
        Me.AnsichtAnordungA.UseVisualStyleBackColor = False
        '
        'OptionenMasstabT
        '
        Me.OptionenMasstabT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenMasstabT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenMasstabT.Cursor = System.Windows.Forms.Cursors.Default
        Me.OptionenMasstabT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenMasstabT.Location = New System.Drawing.Point(6, 22)
        Me.OptionenMasstabT.Margin = New System.Windows.Forms.Padding(3)
        Me.OptionenMasstabT.Name = "OptionenMasstabT"
        Me.OptionenMasstabT.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.OptionenMasstabT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OptionenMasstabT.Size = New System.Drawing.Size(276, 21)
        Me.OptionenMasstabT.TabIndex = 166
        Me.OptionenMasstabT.Text = "OptionenMasstabT"
        Me.OptionenMasstabT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SichtbarTangential
        '
        Me.SichtbarTangential.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SichtbarTangential.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SichtbarTangential.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SichtbarTangential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SichtbarTangential.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SichtbarTangential.Location = New System.Drawing.Point(6, 311)
        Me.SichtbarTangential.Margin = New System.Windows.Forms.Padding(1)
        Me.SichtbarTangential.Name = "SichtbarTangential"
        Me.SichtbarTangential.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.SichtbarTangential.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SichtbarTangential.Size = New System.Drawing.Size(276, 18)
        Me.SichtbarTangential.TabIndex = 155
        Me.SichtbarTangential.TabStop = False
        Me.SichtbarTangential.Text = "SichtbarTangential"
        Me.SichtbarTangential.UseVisualStyleBackColor = False
        '
        'AnsichtAnordungE
        '
        Me.AnsichtAnordungE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnsichtAnordungE.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AnsichtAnordungE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.AnsichtAnordungE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AnsichtAnordungE.FlatAppearance.BorderSize = 0
        Me.AnsichtAnordungE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AnsichtAnordungE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnsichtAnordungE.Location = New System.Drawing.Point(6, 191)
        Me.AnsichtAnordungE.Margin = New System.Windows.Forms.Padding(0)
        Me.AnsichtAnordungE.Name = "AnsichtAnordungE"
        Me.AnsichtAnordungE.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AnsichtAnordungE.Size = New System.Drawing.Size(276, 18)
        Me.AnsichtAnordungE.TabIndex = 40
        Me.AnsichtAnordungE.Text = "AnsichtAnordungE"
        Me.AnsichtAnordungE.UseVisualStyleBackColor = False
        '
        'ViewAutoUpdate
        '
        Me.ViewAutoUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewAutoUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.ViewAutoUpdate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ViewAutoUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ViewAutoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewAutoUpdate.Location = New System.Drawing.Point(6, 363)
        Me.ViewAutoUpdate.Margin = New System.Windows.Forms.Padding(1)
        Me.ViewAutoUpdate.Name = "ViewAutoUpdate"
        Me.ViewAutoUpdate.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ViewAutoUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ViewAutoUpdate.Size = New System.Drawing.Size(276, 18)
        Me.ViewAutoUpdate.TabIndex = 43
        Me.ViewAutoUpdate.TabStop = False
        Me.ViewAutoUpdate.Text = "ViewAutoUpdate"
        Me.ViewAutoUpdate.UseVisualStyleBackColor = False
        '
        'AFenster
        '
        Me.AFenster.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AFenster.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.AFenster.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AFenster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AFenster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AFenster.Location = New System.Drawing.Point(6, 259)
        Me.AFenster.Margin = New System.Windows.Forms.Padding(1)
        Me.AFenster.Name = "AFenster"
        Me.AFenster.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.AFenster.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AFenster.Size = New System.Drawing.Size(276, 18)
        Me.AFenster.TabIndex = 42
        Me.AFenster.TabStop = False
        Me.AFenster.Text = "AFenster"
        Me.AFenster.UseVisualStyleBackColor = False
        '
        'VerdeckTangential
        '
        Me.VerdeckTangential.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerdeckTangential.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VerdeckTangential.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VerdeckTangential.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VerdeckTangential.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerdeckTangential.Location = New System.Drawing.Point(6, 337)
        Me.VerdeckTangential.Margin = New System.Windows.Forms.Padding(1)
        Me.VerdeckTangential.Name = "VerdeckTangential"
        Me.VerdeckTangential.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VerdeckTangential.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VerdeckTangential.Size = New System.Drawing.Size(276, 18)
        Me.VerdeckTangential.TabIndex = 149
        Me.VerdeckTangential.TabStop = False
        Me.VerdeckTangential.Text = "VerdeckTangential"
        Me.VerdeckTangential.UseVisualStyleBackColor = False
        '
        'OptionenUrsprung
        '
        Me.OptionenUrsprung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenUrsprung.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenUrsprung.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenUrsprung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenUrsprung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenUrsprung.Image = My.Resources.Resources.AnsichtExplode
        Me.OptionenUrsprung.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OptionenUrsprung.Location = New System.Drawing.Point(6, 150)
        Me.OptionenUrsprung.Name = "OptionenUrsprung"
        Me.OptionenUrsprung.Size = New System.Drawing.Size(276, 23)
        Me.OptionenUrsprung.TabIndex = 161
        Me.OptionenUrsprung.TabStop = False
        Me.OptionenUrsprung.Text = "OptionenUrsprung"
        Me.OptionenUrsprung.UseVisualStyleBackColor = False
        '
        'VerdecktKanten
        '
        Me.VerdecktKanten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerdecktKanten.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VerdecktKanten.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VerdecktKanten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VerdecktKanten.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VerdecktKanten.Location = New System.Drawing.Point(6, 285)
        Me.VerdecktKanten.Margin = New System.Windows.Forms.Padding(1)
        Me.VerdecktKanten.Name = "VerdecktKanten"
        Me.VerdecktKanten.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VerdecktKanten.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VerdecktKanten.Size = New System.Drawing.Size(276, 18)
        Me.VerdecktKanten.TabIndex = 31
        Me.VerdecktKanten.TabStop = False
        Me.VerdecktKanten.Text = "VerdecktKanten"
        Me.VerdecktKanten.UseVisualStyleBackColor = False
        '
        'OptionenExport
        '
        Me.OptionenExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenExport.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenExport.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenExport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenExport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionenExport.Location = New System.Drawing.Point(6, 119)
        Me.OptionenExport.Name = "OptionenExport"
        Me.OptionenExport.Size = New System.Drawing.Size(276, 23)
        Me.OptionenExport.TabIndex = 157
        Me.OptionenExport.TabStop = False
        Me.OptionenExport.Text = "OptionenExport"
        Me.OptionenExport.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.IsBalloon = True
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'miniToolStrip
        '
        Me.miniToolStrip.AutoSize = False
        Me.miniToolStrip.BackColor = System.Drawing.Color.White
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.miniToolStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.ImageScalingSize = New System.Drawing.Size(90, 90)
        Me.miniToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.miniToolStrip.Location = New System.Drawing.Point(0, 276)
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.Padding = New System.Windows.Forms.Padding(0)
        Me.miniToolStrip.Size = New System.Drawing.Size(411, 277)
        Me.miniToolStrip.TabIndex = 46
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(1, 417)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 3)
        Me.Panel1.TabIndex = 83
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 86
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'OptionenMassstabNeu
        '
        Me.OptionenMassstabNeu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionenMassstabNeu.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.OptionenMassstabNeu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OptionenMassstabNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OptionenMassstabNeu.Location = New System.Drawing.Point(6, 80)
        Me.OptionenMassstabNeu.Name = "OptionenMassstabNeu"
        Me.OptionenMassstabNeu.Size = New System.Drawing.Size(276, 23)
        Me.OptionenMassstabNeu.TabIndex = 170
        Me.OptionenMassstabNeu.TabStop = False
        Me.OptionenMassstabNeu.Text = "OptionenMassstabNeu"
        Me.OptionenMassstabNeu.UseVisualStyleBackColor = False
        '
        'Ansicht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(702, 463)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ansicht"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.Text = "Ansicht"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Tab.ResumeLayout(False)
        Me.TabAnsicht.ResumeLayout(False)
        Me.AnsichtWahl.ResumeLayout(False)
        Me.AnsichtWahl.PerformLayout()
        Me.TabSchnitt.ResumeLayout(False)
        Me.SchnittWahl.ResumeLayout(False)
        Me.SchnittWahl.PerformLayout()
        Me.TabDetail.ResumeLayout(False)
        CType(Me.DetailRadius, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailWahl.ResumeLayout(False)
        Me.DetailWahl.PerformLayout()
        Me.TabBruch.ResumeLayout(False)
        CType(Me.BruchLinienWellenHöhe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BruchLinienWellenAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BruchLinienÜberstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BruchLinienAbstand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BruchWahlLinien.ResumeLayout(False)
        Me.BruchWahlLinien.PerformLayout()
        Me.BruchWahl.ResumeLayout(False)
        Me.BruchWahl.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
