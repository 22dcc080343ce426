Namespace ZendeRo_Win_24
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis:  Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuOnlineAnzeige = New System.Windows.Forms.ToolStripButton()
        Me.Hinweis = New System.Windows.Forms.ToolStripLabel()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.TAB = New System.Windows.Forms.TabControl()
        Me.tabInfo = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.InfoBeschreibung = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.VaDwgInfoListe = New System.Windows.Forms.DataGridView()
        Me.SP1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SP3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VaDwgInfo = New System.Windows.Forms.Button()
        Me.tabSprache = New System.Windows.Forms.TabPage()
        Me.TabSprach = New System.Windows.Forms.Panel()
        Me.Sprache_TT = New System.Windows.Forms.CheckBox()
        Me.Sprache_D = New System.Windows.Forms.RadioButton()
        Me.Sprache_E = New System.Windows.Forms.RadioButton()
        Me.tabCAD = New System.Windows.Forms.TabPage()
        Me.CAD_StandardEinstellungenSetzen = New System.Windows.Forms.Button()
        Me.CAD_EinstellungenMenüWerkzeug = New System.Windows.Forms.CheckBox()
        Me.CAD_EinstellungenMenüEinlesen = New System.Windows.Forms.Button()
        Me.CAD_TS = New System.Windows.Forms.GroupBox()
        Me.CAD_TS_H = New System.Windows.Forms.NumericUpDown()
        Me.CAD_FontfileListe = New System.Windows.Forms.ComboBox()
        Me.CAD_TS_Font = New System.Windows.Forms.Label()
        Me.CAD_TS_SH = New System.Windows.Forms.Label()
        Me.CAD_LS = New System.Windows.Forms.GroupBox()
        Me.CAD_LSN_SY_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_SY_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_NZ_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_ZE_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_ME_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_NZ_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_RS_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_RS_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_ZE_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_PN_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_PN_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_ME_T = New System.Windows.Forms.Label()
        Me.CAD_LSN_3E_L = New System.Windows.Forms.ComboBox()
        Me.CAD_LSN_3E_T = New System.Windows.Forms.Label()
        Me.CAD_Error_setzen = New System.Windows.Forms.Button()
        Me.tabVariabeln = New System.Windows.Forms.TabPage()
        Me.tabVar = New System.Windows.Forms.Panel()
        Me.VaRegZurück = New System.Windows.Forms.Button()
        Me.VaMlÜs = New System.Windows.Forms.NumericUpDown()
        Me.VaMlÜsT = New System.Windows.Forms.Label()
        Me.VaAbBemBem = New System.Windows.Forms.NumericUpDown()
        Me.VaAbBemBemT = New System.Windows.Forms.Label()
        Me.VaAbVollBem = New System.Windows.Forms.NumericUpDown()
        Me.VaAbVollBemT = New System.Windows.Forms.Label()
        Me.tabFenster = New System.Windows.Forms.TabPage()
        Me.tabFen = New System.Windows.Forms.Panel()
        Me.FensterVorgabe_2 = New System.Windows.Forms.RadioButton()
        Me.FensterVorgabe_1 = New System.Windows.Forms.RadioButton()
        Me.FensterVorgabe_0 = New System.Windows.Forms.RadioButton()
        Me.FensterMagnet = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.FensterP_0 = New System.Windows.Forms.RadioButton()
        Me.FensterP_10 = New System.Windows.Forms.RadioButton()
        Me.FensterP_9 = New System.Windows.Forms.RadioButton()
        Me.FensterP_8 = New System.Windows.Forms.RadioButton()
        Me.FensterP_7 = New System.Windows.Forms.RadioButton()
        Me.FensterP_6 = New System.Windows.Forms.RadioButton()
        Me.FensterP_5 = New System.Windows.Forms.RadioButton()
        Me.FensterP_4 = New System.Windows.Forms.RadioButton()
        Me.FensterP_3 = New System.Windows.Forms.RadioButton()
        Me.FensterP_2 = New System.Windows.Forms.RadioButton()
        Me.FensterP_1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.FensterIO = New System.Windows.Forms.CheckBox()
        Me.tabUpdate = New System.Windows.Forms.TabPage()
        Me.UpdatePrüfenEinmal = New System.Windows.Forms.Button()
        Me.UpdateBeschreibung = New System.Windows.Forms.TextBox()
        Me.UpdateVV = New System.Windows.Forms.TextBox()
        Me.UpdateIV = New System.Windows.Forms.TextBox()
        Me.UpdateVVT = New System.Windows.Forms.Label()
        Me.UpdateIVT = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog2 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog3 = New System.Windows.Forms.ColorDialog()
        Me.ColorDialog4 = New System.Windows.Forms.ColorDialog()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.TAB.SuspendLayout()
        Me.tabInfo.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.VaDwgInfoListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSprache.SuspendLayout()
        Me.TabSprach.SuspendLayout()
        Me.tabCAD.SuspendLayout()
        Me.CAD_TS.SuspendLayout()
        CType(Me.CAD_TS_H, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CAD_LS.SuspendLayout()
        Me.tabVariabeln.SuspendLayout()
        Me.tabVar.SuspendLayout()
        CType(Me.VaMlÜs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VaAbBemBem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VaAbVollBem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFenster.SuspendLayout()
        Me.tabFen.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUpdate.SuspendLayout()
        Me.SuspendLayout()
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsFix, Me.mnuTsErw, Me.mnuOnlineAnzeige, Me.Hinweis})
        Me.mnuTS.Location = New System.Drawing.Point(1, 425)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(532, 42)
        Me.mnuTS.TabIndex = 75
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
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.Transparent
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
        Me.mnuTsErw.Visible = False
        '
        'mnuOnlineAnzeige
        '
        Me.mnuOnlineAnzeige.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuOnlineAnzeige.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuOnlineAnzeige.Image = My.Resources.Resources.online_ON
        Me.mnuOnlineAnzeige.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuOnlineAnzeige.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuOnlineAnzeige.Name = "mnuOnlineAnzeige"
        Me.mnuOnlineAnzeige.Size = New System.Drawing.Size(23, 32)
        Me.mnuOnlineAnzeige.Visible = False
        '
        'Hinweis
        '
        Me.Hinweis.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Hinweis.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Hinweis.Margin = New System.Windows.Forms.Padding(0, 5, 20, 5)
        Me.Hinweis.Name = "Hinweis"
        Me.Hinweis.Size = New System.Drawing.Size(49, 32)
        Me.Hinweis.Text = "Hinweis"
        Me.Hinweis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SC1.Panel1.Controls.Add(Me.TAB)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SC1.Panel2Collapsed = True
        Me.SC1.Size = New System.Drawing.Size(532, 424)
        Me.SC1.SplitterDistance = 395
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 79
        '
        'TAB
        '
        Me.TAB.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TAB.Controls.Add(Me.tabInfo)
        Me.TAB.Controls.Add(Me.tabSprache)
        Me.TAB.Controls.Add(Me.tabCAD)
        Me.TAB.Controls.Add(Me.tabVariabeln)
        Me.TAB.Controls.Add(Me.tabFenster)
        Me.TAB.Controls.Add(Me.tabUpdate)
        Me.TAB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TAB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TAB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAB.HotTrack = True
        Me.TAB.Location = New System.Drawing.Point(0, 0)
        Me.TAB.Margin = New System.Windows.Forms.Padding(0)
        Me.TAB.Name = "TAB"
        Me.TAB.Padding = New System.Drawing.Point(0, 0)
        Me.TAB.SelectedIndex = 0
        Me.TAB.Size = New System.Drawing.Size(532, 424)
        Me.TAB.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TAB.TabIndex = 20
        '
        'tabInfo
        '
        Me.tabInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabInfo.Controls.Add(Me.Panel1)
        Me.tabInfo.Location = New System.Drawing.Point(4, 28)
        Me.tabInfo.Name = "tabInfo"
        Me.tabInfo.Size = New System.Drawing.Size(524, 392)
        Me.tabInfo.TabIndex = 5
        Me.tabInfo.Text = "tabInfo"
        Me.tabInfo.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.InfoBeschreibung)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(524, 392)
        Me.Panel1.TabIndex = 37
        '
        'InfoBeschreibung
        '
        Me.InfoBeschreibung.AcceptsReturn = True
        Me.InfoBeschreibung.BackColor = System.Drawing.Color.White
        Me.InfoBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.InfoBeschreibung.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.InfoBeschreibung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBeschreibung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InfoBeschreibung.Location = New System.Drawing.Point(0, 0)
        Me.InfoBeschreibung.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBeschreibung.MaxLength = 0
        Me.InfoBeschreibung.Multiline = True
        Me.InfoBeschreibung.Name = "InfoBeschreibung"
        Me.InfoBeschreibung.ReadOnly = True
        Me.InfoBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.InfoBeschreibung.Size = New System.Drawing.Size(524, 179)
        Me.InfoBeschreibung.TabIndex = 35
        Me.InfoBeschreibung.Text = "InfoBeschreibung"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.VaDwgInfoListe)
        Me.Panel2.Controls.Add(Me.VaDwgInfo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 179)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(524, 213)
        Me.Panel2.TabIndex = 36
        '
        'VaDwgInfoListe
        '
        Me.VaDwgInfoListe.AllowUserToAddRows = False
        Me.VaDwgInfoListe.AllowUserToDeleteRows = False
        Me.VaDwgInfoListe.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.VaDwgInfoListe.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.VaDwgInfoListe.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.VaDwgInfoListe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaDwgInfoListe.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.VaDwgInfoListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.VaDwgInfoListe.ColumnHeadersVisible = False
        Me.VaDwgInfoListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SP1, Me.SP2, Me.SP3})
        Me.VaDwgInfoListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaDwgInfoListe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.VaDwgInfoListe.GridColor = System.Drawing.SystemColors.ControlLight
        Me.VaDwgInfoListe.Location = New System.Drawing.Point(0, 35)
        Me.VaDwgInfoListe.Margin = New System.Windows.Forms.Padding(0)
        Me.VaDwgInfoListe.Name = "VaDwgInfoListe"
        Me.VaDwgInfoListe.ReadOnly = True
        Me.VaDwgInfoListe.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.VaDwgInfoListe.RowHeadersVisible = False
        Me.VaDwgInfoListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.VaDwgInfoListe.Size = New System.Drawing.Size(524, 178)
        Me.VaDwgInfoListe.TabIndex = 48
        Me.VaDwgInfoListe.Visible = False
        '
        'SP1
        '
        Me.SP1.HeaderText = "SP1"
        Me.SP1.Name = "SP1"
        Me.SP1.ReadOnly = True
        Me.SP1.Width = 5
        '
        'SP2
        '
        Me.SP2.HeaderText = "SP2"
        Me.SP2.Name = "SP2"
        Me.SP2.ReadOnly = True
        Me.SP2.Width = 5
        '
        'SP3
        '
        Me.SP3.HeaderText = "SP3"
        Me.SP3.Name = "SP3"
        Me.SP3.ReadOnly = True
        Me.SP3.Width = 5
        '
        'VaDwgInfo
        '
        Me.VaDwgInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaDwgInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaDwgInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaDwgInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VaDwgInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaDwgInfo.Location = New System.Drawing.Point(8, 10)
        Me.VaDwgInfo.Name = "VaDwgInfo"
        Me.VaDwgInfo.Size = New System.Drawing.Size(508, 22)
        Me.VaDwgInfo.TabIndex = 47
        Me.VaDwgInfo.Text = "VaDwgInfo"
        Me.VaDwgInfo.UseVisualStyleBackColor = False
        '
        'tabSprache
        '
        Me.tabSprache.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabSprache.Controls.Add(Me.TabSprach)
        Me.tabSprache.Location = New System.Drawing.Point(4, 28)
        Me.tabSprache.Name = "tabSprache"
        Me.tabSprache.Size = New System.Drawing.Size(524, 392)
        Me.tabSprache.TabIndex = 1
        Me.tabSprache.Text = "tabSprache"
        '
        'TabSprach
        '
        Me.TabSprach.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.TabSprach.Controls.Add(Me.Sprache_TT)
        Me.TabSprach.Controls.Add(Me.Sprache_D)
        Me.TabSprach.Controls.Add(Me.Sprache_E)
        Me.TabSprach.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TabSprach.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabSprach.Location = New System.Drawing.Point(0, 0)
        Me.TabSprach.Name = "TabSprach"
        Me.TabSprach.Size = New System.Drawing.Size(524, 392)
        Me.TabSprach.TabIndex = 58
        '
        'Sprache_TT
        '
        Me.Sprache_TT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Sprache_TT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_TT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_TT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_TT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sprache_TT.Location = New System.Drawing.Point(8, 365)
        Me.Sprache_TT.Name = "Sprache_TT"
        Me.Sprache_TT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.Sprache_TT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sprache_TT.Size = New System.Drawing.Size(508, 22)
        Me.Sprache_TT.TabIndex = 60
        Me.Sprache_TT.Text = "Sprache_TT"
        Me.Sprache_TT.UseVisualStyleBackColor = False
        '
        'Sprache_D
        '
        Me.Sprache_D.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_D.Checked = True
        Me.Sprache_D.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_D.FlatAppearance.BorderSize = 0
        Me.Sprache_D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sprache_D.Image = My.Resources.Resources.EINST_SP_deu
        Me.Sprache_D.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sprache_D.Location = New System.Drawing.Point(142, 161)
        Me.Sprache_D.Name = "Sprache_D"
        Me.Sprache_D.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Sprache_D.Size = New System.Drawing.Size(95, 50)
        Me.Sprache_D.TabIndex = 56
        Me.Sprache_D.TabStop = True
        Me.Sprache_D.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Sprache_D.UseMnemonic = False
        Me.Sprache_D.UseVisualStyleBackColor = False
        '
        'Sprache_E
        '
        Me.Sprache_E.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Sprache_E.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Sprache_E.FlatAppearance.BorderSize = 0
        Me.Sprache_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Sprache_E.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sprache_E.Image = My.Resources.Resources.EINST_SP_EngUsa
        Me.Sprache_E.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Sprache_E.Location = New System.Drawing.Point(290, 161)
        Me.Sprache_E.Name = "Sprache_E"
        Me.Sprache_E.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Sprache_E.Size = New System.Drawing.Size(95, 50)
        Me.Sprache_E.TabIndex = 57
        Me.Sprache_E.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Sprache_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Sprache_E.UseMnemonic = False
        Me.Sprache_E.UseVisualStyleBackColor = False
        '
        'tabCAD
        '
        Me.tabCAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabCAD.Controls.Add(Me.CAD_StandardEinstellungenSetzen)
        Me.tabCAD.Controls.Add(Me.CAD_EinstellungenMenüWerkzeug)
        Me.tabCAD.Controls.Add(Me.CAD_EinstellungenMenüEinlesen)
        Me.tabCAD.Controls.Add(Me.CAD_TS)
        Me.tabCAD.Controls.Add(Me.CAD_LS)
        Me.tabCAD.Controls.Add(Me.CAD_Error_setzen)
        Me.tabCAD.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabCAD.Location = New System.Drawing.Point(4, 28)
        Me.tabCAD.Name = "tabCAD"
        Me.tabCAD.Size = New System.Drawing.Size(524, 392)
        Me.tabCAD.TabIndex = 0
        Me.tabCAD.Text = "tabCAD"
        '
        'CAD_StandardEinstellungenSetzen
        '
        Me.CAD_StandardEinstellungenSetzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_StandardEinstellungenSetzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_StandardEinstellungenSetzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_StandardEinstellungenSetzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_StandardEinstellungenSetzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_StandardEinstellungenSetzen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_StandardEinstellungenSetzen.Location = New System.Drawing.Point(9, 334)
        Me.CAD_StandardEinstellungenSetzen.Name = "CAD_StandardEinstellungenSetzen"
        Me.CAD_StandardEinstellungenSetzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_StandardEinstellungenSetzen.Size = New System.Drawing.Size(507, 22)
        Me.CAD_StandardEinstellungenSetzen.TabIndex = 79
        Me.CAD_StandardEinstellungenSetzen.Text = "CAD_StandardEinstellungenSetzen"
        Me.CAD_StandardEinstellungenSetzen.UseVisualStyleBackColor = False
        '
        'CAD_EinstellungenMenüWerkzeug
        '
        Me.CAD_EinstellungenMenüWerkzeug.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinstellungenMenüWerkzeug.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_EinstellungenMenüWerkzeug.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_EinstellungenMenüWerkzeug.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_EinstellungenMenüWerkzeug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_EinstellungenMenüWerkzeug.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CAD_EinstellungenMenüWerkzeug.Location = New System.Drawing.Point(334, 23)
        Me.CAD_EinstellungenMenüWerkzeug.Name = "CAD_EinstellungenMenüWerkzeug"
        Me.CAD_EinstellungenMenüWerkzeug.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.CAD_EinstellungenMenüWerkzeug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_EinstellungenMenüWerkzeug.Size = New System.Drawing.Size(182, 24)
        Me.CAD_EinstellungenMenüWerkzeug.TabIndex = 77
        Me.CAD_EinstellungenMenüWerkzeug.Text = "CAD_EinstellungenMenüWerkzeug"
        Me.CAD_EinstellungenMenüWerkzeug.UseVisualStyleBackColor = False
        '
        'CAD_EinstellungenMenüEinlesen
        '
        Me.CAD_EinstellungenMenüEinlesen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_EinstellungenMenüEinlesen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_EinstellungenMenüEinlesen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_EinstellungenMenüEinlesen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_EinstellungenMenüEinlesen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_EinstellungenMenüEinlesen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_EinstellungenMenüEinlesen.Location = New System.Drawing.Point(9, 24)
        Me.CAD_EinstellungenMenüEinlesen.Name = "CAD_EinstellungenMenüEinlesen"
        Me.CAD_EinstellungenMenüEinlesen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_EinstellungenMenüEinlesen.Size = New System.Drawing.Size(309, 24)
        Me.CAD_EinstellungenMenüEinlesen.TabIndex = 76
        Me.CAD_EinstellungenMenüEinlesen.Text = "CAD_EinstellungenMenü"
        Me.CAD_EinstellungenMenüEinlesen.UseVisualStyleBackColor = False
        '
        'CAD_TS
        '
        Me.CAD_TS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_H)
        Me.CAD_TS.Controls.Add(Me.CAD_FontfileListe)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_Font)
        Me.CAD_TS.Controls.Add(Me.CAD_TS_SH)
        Me.CAD_TS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_TS.Location = New System.Drawing.Point(9, 71)
        Me.CAD_TS.Name = "CAD_TS"
        Me.CAD_TS.Size = New System.Drawing.Size(507, 52)
        Me.CAD_TS.TabIndex = 75
        Me.CAD_TS.TabStop = False
        Me.CAD_TS.Text = "CAD_TS"
        '
        'CAD_TS_H
        '
        Me.CAD_TS_H.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_H.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CAD_TS_H.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_TS_H.DecimalPlaces = 1
        Me.CAD_TS_H.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_TS_H.Location = New System.Drawing.Point(444, 23)
        Me.CAD_TS_H.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CAD_TS_H.Name = "CAD_TS_H"
        Me.CAD_TS_H.Size = New System.Drawing.Size(57, 16)
        Me.CAD_TS_H.TabIndex = 66
        '
        'CAD_FontfileListe
        '
        Me.CAD_FontfileListe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_FontfileListe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_FontfileListe.DropDownWidth = 200
        Me.CAD_FontfileListe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_FontfileListe.FormattingEnabled = True
        Me.CAD_FontfileListe.Location = New System.Drawing.Point(141, 21)
        Me.CAD_FontfileListe.Name = "CAD_FontfileListe"
        Me.CAD_FontfileListe.Size = New System.Drawing.Size(193, 21)
        Me.CAD_FontfileListe.TabIndex = 63
        Me.CAD_FontfileListe.TabStop = False
        '
        'CAD_TS_Font
        '
        Me.CAD_TS_Font.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_Font.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_TS_Font.Location = New System.Drawing.Point(21, 21)
        Me.CAD_TS_Font.Name = "CAD_TS_Font"
        Me.CAD_TS_Font.Size = New System.Drawing.Size(121, 21)
        Me.CAD_TS_Font.TabIndex = 64
        Me.CAD_TS_Font.Text = "CAD_TS_Font"
        Me.CAD_TS_Font.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_TS_SH
        '
        Me.CAD_TS_SH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_TS_SH.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_TS_SH.Location = New System.Drawing.Point(357, 21)
        Me.CAD_TS_SH.Name = "CAD_TS_SH"
        Me.CAD_TS_SH.Size = New System.Drawing.Size(97, 21)
        Me.CAD_TS_SH.TabIndex = 65
        Me.CAD_TS_SH.Text = "CAD_TS_SH"
        Me.CAD_TS_SH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LS
        '
        Me.CAD_LS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_SY_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_SY_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_NZ_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ZE_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ME_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_NZ_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_RS_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_RS_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ZE_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_PN_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_PN_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_ME_T)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_3E_L)
        Me.CAD_LS.Controls.Add(Me.CAD_LSN_3E_T)
        Me.CAD_LS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_LS.Location = New System.Drawing.Point(7, 154)
        Me.CAD_LS.Name = "CAD_LS"
        Me.CAD_LS.Size = New System.Drawing.Size(510, 121)
        Me.CAD_LS.TabIndex = 74
        Me.CAD_LS.TabStop = False
        Me.CAD_LS.Text = "CAD_LS"
        '
        'CAD_LSN_SY_L
        '
        Me.CAD_LSN_SY_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_SY_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_SY_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_SY_L.FormattingEnabled = True
        Me.CAD_LSN_SY_L.Location = New System.Drawing.Point(208, 74)
        Me.CAD_LSN_SY_L.Name = "CAD_LSN_SY_L"
        Me.CAD_LSN_SY_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_SY_L.TabIndex = 74
        Me.CAD_LSN_SY_L.TabStop = False
        '
        'CAD_LSN_SY_T
        '
        Me.CAD_LSN_SY_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_SY_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_SY_T.Location = New System.Drawing.Point(34, 73)
        Me.CAD_LSN_SY_T.Name = "CAD_LSN_SY_T"
        Me.CAD_LSN_SY_T.Size = New System.Drawing.Size(218, 21)
        Me.CAD_LSN_SY_T.TabIndex = 75
        Me.CAD_LSN_SY_T.Text = "CAD_LSN_SY_T"
        Me.CAD_LSN_SY_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_NZ_L
        '
        Me.CAD_LSN_NZ_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_NZ_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_NZ_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_NZ_L.FormattingEnabled = True
        Me.CAD_LSN_NZ_L.Location = New System.Drawing.Point(208, 25)
        Me.CAD_LSN_NZ_L.Name = "CAD_LSN_NZ_L"
        Me.CAD_LSN_NZ_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_NZ_L.TabIndex = 62
        Me.CAD_LSN_NZ_L.TabStop = False
        '
        'CAD_LSN_ZE_L
        '
        Me.CAD_LSN_ZE_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_ZE_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_ZE_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_ZE_L.FormattingEnabled = True
        Me.CAD_LSN_ZE_L.Location = New System.Drawing.Point(208, 50)
        Me.CAD_LSN_ZE_L.Name = "CAD_LSN_ZE_L"
        Me.CAD_LSN_ZE_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_ZE_L.TabIndex = 64
        Me.CAD_LSN_ZE_L.TabStop = False
        '
        'CAD_LSN_ME_L
        '
        Me.CAD_LSN_ME_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_ME_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_ME_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_ME_L.FormattingEnabled = True
        Me.CAD_LSN_ME_L.Location = New System.Drawing.Point(444, 25)
        Me.CAD_LSN_ME_L.Name = "CAD_LSN_ME_L"
        Me.CAD_LSN_ME_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_ME_L.TabIndex = 66
        Me.CAD_LSN_ME_L.TabStop = False
        '
        'CAD_LSN_NZ_T
        '
        Me.CAD_LSN_NZ_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_NZ_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_NZ_T.Location = New System.Drawing.Point(33, 25)
        Me.CAD_LSN_NZ_T.Name = "CAD_LSN_NZ_T"
        Me.CAD_LSN_NZ_T.Size = New System.Drawing.Size(218, 21)
        Me.CAD_LSN_NZ_T.TabIndex = 63
        Me.CAD_LSN_NZ_T.Text = "CAD_LSN_NZ_T"
        Me.CAD_LSN_NZ_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_RS_L
        '
        Me.CAD_LSN_RS_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_RS_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_RS_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_RS_L.Enabled = False
        Me.CAD_LSN_RS_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_RS_L.FormattingEnabled = True
        Me.CAD_LSN_RS_L.Location = New System.Drawing.Point(442, 97)
        Me.CAD_LSN_RS_L.Name = "CAD_LSN_RS_L"
        Me.CAD_LSN_RS_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_RS_L.TabIndex = 72
        Me.CAD_LSN_RS_L.TabStop = False
        '
        'CAD_LSN_RS_T
        '
        Me.CAD_LSN_RS_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_RS_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_RS_T.Enabled = False
        Me.CAD_LSN_RS_T.Location = New System.Drawing.Point(267, 97)
        Me.CAD_LSN_RS_T.Name = "CAD_LSN_RS_T"
        Me.CAD_LSN_RS_T.Size = New System.Drawing.Size(220, 21)
        Me.CAD_LSN_RS_T.TabIndex = 73
        Me.CAD_LSN_RS_T.Text = "CAD_LSN_RS_T"
        Me.CAD_LSN_RS_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_ZE_T
        '
        Me.CAD_LSN_ZE_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_ZE_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_ZE_T.Location = New System.Drawing.Point(33, 49)
        Me.CAD_LSN_ZE_T.Name = "CAD_LSN_ZE_T"
        Me.CAD_LSN_ZE_T.Size = New System.Drawing.Size(218, 21)
        Me.CAD_LSN_ZE_T.TabIndex = 65
        Me.CAD_LSN_ZE_T.Text = "CAD_LSN_ZE_T"
        Me.CAD_LSN_ZE_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_PN_L
        '
        Me.CAD_LSN_PN_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_PN_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_PN_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_PN_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_PN_L.FormattingEnabled = True
        Me.CAD_LSN_PN_L.Location = New System.Drawing.Point(442, 73)
        Me.CAD_LSN_PN_L.Name = "CAD_LSN_PN_L"
        Me.CAD_LSN_PN_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_PN_L.TabIndex = 70
        Me.CAD_LSN_PN_L.TabStop = False
        '
        'CAD_LSN_PN_T
        '
        Me.CAD_LSN_PN_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_PN_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_PN_T.Location = New System.Drawing.Point(267, 73)
        Me.CAD_LSN_PN_T.Name = "CAD_LSN_PN_T"
        Me.CAD_LSN_PN_T.Size = New System.Drawing.Size(220, 21)
        Me.CAD_LSN_PN_T.TabIndex = 71
        Me.CAD_LSN_PN_T.Text = "CAD_LSN_PN_T"
        Me.CAD_LSN_PN_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_ME_T
        '
        Me.CAD_LSN_ME_T.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_ME_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_ME_T.Location = New System.Drawing.Point(269, 24)
        Me.CAD_LSN_ME_T.Name = "CAD_LSN_ME_T"
        Me.CAD_LSN_ME_T.Size = New System.Drawing.Size(218, 21)
        Me.CAD_LSN_ME_T.TabIndex = 67
        Me.CAD_LSN_ME_T.Text = "CAD_LSN_ME_T"
        Me.CAD_LSN_ME_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_LSN_3E_L
        '
        Me.CAD_LSN_3E_L.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_3E_L.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_LSN_3E_L.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CAD_LSN_3E_L.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_LSN_3E_L.FormattingEnabled = True
        Me.CAD_LSN_3E_L.Location = New System.Drawing.Point(442, 48)
        Me.CAD_LSN_3E_L.Name = "CAD_LSN_3E_L"
        Me.CAD_LSN_3E_L.Size = New System.Drawing.Size(45, 21)
        Me.CAD_LSN_3E_L.TabIndex = 68
        Me.CAD_LSN_3E_L.TabStop = False
        '
        'CAD_LSN_3E_T
        '
        Me.CAD_LSN_3E_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_LSN_3E_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_LSN_3E_T.Location = New System.Drawing.Point(267, 48)
        Me.CAD_LSN_3E_T.Name = "CAD_LSN_3E_T"
        Me.CAD_LSN_3E_T.Size = New System.Drawing.Size(220, 21)
        Me.CAD_LSN_3E_T.TabIndex = 69
        Me.CAD_LSN_3E_T.Text = "CAD_LSN_3E_T"
        Me.CAD_LSN_3E_T.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CAD_Error_setzen
        '
        Me.CAD_Error_setzen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CAD_Error_setzen.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.CAD_Error_setzen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CAD_Error_setzen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CAD_Error_setzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CAD_Error_setzen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CAD_Error_setzen.Location = New System.Drawing.Point(9, 366)
        Me.CAD_Error_setzen.Name = "CAD_Error_setzen"
        Me.CAD_Error_setzen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CAD_Error_setzen.Size = New System.Drawing.Size(507, 22)
        Me.CAD_Error_setzen.TabIndex = 61
        Me.CAD_Error_setzen.Text = "CAD_Error_setzen"
        Me.CAD_Error_setzen.UseVisualStyleBackColor = False
        '
        'tabVariabeln
        '
        Me.tabVariabeln.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.tabVariabeln.Controls.Add(Me.tabVar)
        Me.tabVariabeln.Location = New System.Drawing.Point(4, 28)
        Me.tabVariabeln.Name = "tabVariabeln"
        Me.tabVariabeln.Size = New System.Drawing.Size(524, 392)
        Me.tabVariabeln.TabIndex = 2
        Me.tabVariabeln.Text = "tabVariabeln"
        '
        'tabVar
        '
        Me.tabVar.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabVar.Controls.Add(Me.VaRegZurück)
        Me.tabVar.Controls.Add(Me.VaMlÜs)
        Me.tabVar.Controls.Add(Me.VaMlÜsT)
        Me.tabVar.Controls.Add(Me.VaAbBemBem)
        Me.tabVar.Controls.Add(Me.VaAbBemBemT)
        Me.tabVar.Controls.Add(Me.VaAbVollBem)
        Me.tabVar.Controls.Add(Me.VaAbVollBemT)
        Me.tabVar.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabVar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabVar.Location = New System.Drawing.Point(0, 0)
        Me.tabVar.Margin = New System.Windows.Forms.Padding(0)
        Me.tabVar.Name = "tabVar"
        Me.tabVar.Size = New System.Drawing.Size(524, 392)
        Me.tabVar.TabIndex = 16
        '
        'VaRegZurück
        '
        Me.VaRegZurück.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaRegZurück.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaRegZurück.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaRegZurück.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.VaRegZurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaRegZurück.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.VaRegZurück.Location = New System.Drawing.Point(8, 365)
        Me.VaRegZurück.Name = "VaRegZurück"
        Me.VaRegZurück.Size = New System.Drawing.Size(508, 22)
        Me.VaRegZurück.TabIndex = 151
        Me.VaRegZurück.Text = "VaRegZurück"
        Me.VaRegZurück.UseVisualStyleBackColor = False
        '
        'VaMlÜs
        '
        Me.VaMlÜs.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.VaMlÜs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaMlÜs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaMlÜs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaMlÜs.Location = New System.Drawing.Point(416, 11)
        Me.VaMlÜs.Name = "VaMlÜs"
        Me.VaMlÜs.Size = New System.Drawing.Size(102, 16)
        Me.VaMlÜs.TabIndex = 13
        '
        'VaMlÜsT
        '
        Me.VaMlÜsT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaMlÜsT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaMlÜsT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaMlÜsT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaMlÜsT.Location = New System.Drawing.Point(5, 9)
        Me.VaMlÜsT.Name = "VaMlÜsT"
        Me.VaMlÜsT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaMlÜsT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaMlÜsT.Size = New System.Drawing.Size(514, 20)
        Me.VaMlÜsT.TabIndex = 10
        Me.VaMlÜsT.Text = "VaMlÜsT"
        '
        'VaAbBemBem
        '
        Me.VaAbBemBem.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.VaAbBemBem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaAbBemBem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaAbBemBem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaAbBemBem.Location = New System.Drawing.Point(416, 61)
        Me.VaAbBemBem.Name = "VaAbBemBem"
        Me.VaAbBemBem.Size = New System.Drawing.Size(102, 16)
        Me.VaAbBemBem.TabIndex = 15
        '
        'VaAbBemBemT
        '
        Me.VaAbBemBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbBemBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaAbBemBemT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaAbBemBemT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaAbBemBemT.Location = New System.Drawing.Point(5, 61)
        Me.VaAbBemBemT.Name = "VaAbBemBemT"
        Me.VaAbBemBemT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaAbBemBemT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaAbBemBemT.Size = New System.Drawing.Size(514, 20)
        Me.VaAbBemBemT.TabIndex = 12
        Me.VaAbBemBemT.Text = "VaAbBemBemT"
        '
        'VaAbVollBem
        '
        Me.VaAbVollBem.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.VaAbVollBem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.VaAbVollBem.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaAbVollBem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaAbVollBem.Location = New System.Drawing.Point(416, 36)
        Me.VaAbVollBem.Name = "VaAbVollBem"
        Me.VaAbVollBem.Size = New System.Drawing.Size(102, 16)
        Me.VaAbVollBem.TabIndex = 14
        '
        'VaAbVollBemT
        '
        Me.VaAbVollBemT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VaAbVollBemT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.VaAbVollBemT.Cursor = System.Windows.Forms.Cursors.Default
        Me.VaAbVollBemT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaAbVollBemT.Location = New System.Drawing.Point(5, 35)
        Me.VaAbVollBemT.Name = "VaAbVollBemT"
        Me.VaAbVollBemT.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.VaAbVollBemT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.VaAbVollBemT.Size = New System.Drawing.Size(514, 20)
        Me.VaAbVollBemT.TabIndex = 11
        Me.VaAbVollBemT.Text = "VaAbVollBemT"
        '
        'tabFenster
        '
        Me.tabFenster.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabFenster.Controls.Add(Me.tabFen)
        Me.tabFenster.Location = New System.Drawing.Point(4, 28)
        Me.tabFenster.Name = "tabFenster"
        Me.tabFenster.Size = New System.Drawing.Size(524, 392)
        Me.tabFenster.TabIndex = 3
        Me.tabFenster.Text = "tabFenster"
        '
        'tabFen
        '
        Me.tabFen.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabFen.Controls.Add(Me.FensterVorgabe_2)
        Me.tabFen.Controls.Add(Me.FensterVorgabe_1)
        Me.tabFen.Controls.Add(Me.FensterVorgabe_0)
        Me.tabFen.Controls.Add(Me.FensterMagnet)
        Me.tabFen.Controls.Add(Me.Panel6)
        Me.tabFen.Controls.Add(Me.FensterIO)
        Me.tabFen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.tabFen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabFen.Location = New System.Drawing.Point(0, 0)
        Me.tabFen.Name = "tabFen"
        Me.tabFen.Size = New System.Drawing.Size(524, 392)
        Me.tabFen.TabIndex = 5
        '
        'FensterVorgabe_2
        '
        Me.FensterVorgabe_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterVorgabe_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterVorgabe_2.FlatAppearance.BorderSize = 0
        Me.FensterVorgabe_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterVorgabe_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FensterVorgabe_2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FensterVorgabe_2.Location = New System.Drawing.Point(10, 46)
        Me.FensterVorgabe_2.Name = "FensterVorgabe_2"
        Me.FensterVorgabe_2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterVorgabe_2.Size = New System.Drawing.Size(506, 18)
        Me.FensterVorgabe_2.TabIndex = 59
        Me.FensterVorgabe_2.Tag = "2"
        Me.FensterVorgabe_2.Text = "FensterVorgabe_2"
        Me.FensterVorgabe_2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FensterVorgabe_2.UseMnemonic = False
        Me.FensterVorgabe_2.UseVisualStyleBackColor = False
        '
        'FensterVorgabe_1
        '
        Me.FensterVorgabe_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterVorgabe_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterVorgabe_1.FlatAppearance.BorderSize = 0
        Me.FensterVorgabe_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterVorgabe_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FensterVorgabe_1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FensterVorgabe_1.Location = New System.Drawing.Point(10, 15)
        Me.FensterVorgabe_1.Name = "FensterVorgabe_1"
        Me.FensterVorgabe_1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterVorgabe_1.Size = New System.Drawing.Size(506, 18)
        Me.FensterVorgabe_1.TabIndex = 58
        Me.FensterVorgabe_1.Tag = "1"
        Me.FensterVorgabe_1.Text = "FensterVorgabe_1"
        Me.FensterVorgabe_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FensterVorgabe_1.UseMnemonic = False
        Me.FensterVorgabe_1.UseVisualStyleBackColor = False
        '
        'FensterVorgabe_0
        '
        Me.FensterVorgabe_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterVorgabe_0.Checked = True
        Me.FensterVorgabe_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterVorgabe_0.FlatAppearance.BorderSize = 0
        Me.FensterVorgabe_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterVorgabe_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FensterVorgabe_0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.FensterVorgabe_0.Location = New System.Drawing.Point(10, 83)
        Me.FensterVorgabe_0.Name = "FensterVorgabe_0"
        Me.FensterVorgabe_0.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterVorgabe_0.Size = New System.Drawing.Size(506, 18)
        Me.FensterVorgabe_0.TabIndex = 57
        Me.FensterVorgabe_0.TabStop = True
        Me.FensterVorgabe_0.Tag = "0"
        Me.FensterVorgabe_0.Text = "FensterVorgabe_0"
        Me.FensterVorgabe_0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.FensterVorgabe_0.UseMnemonic = False
        Me.FensterVorgabe_0.UseVisualStyleBackColor = False
        '
        'FensterMagnet
        '
        Me.FensterMagnet.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterMagnet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterMagnet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterMagnet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FensterMagnet.Location = New System.Drawing.Point(69, 323)
        Me.FensterMagnet.Name = "FensterMagnet"
        Me.FensterMagnet.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterMagnet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterMagnet.Size = New System.Drawing.Size(447, 20)
        Me.FensterMagnet.TabIndex = 42
        Me.FensterMagnet.Text = "FensterMagnet"
        Me.FensterMagnet.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.FensterP_0)
        Me.Panel6.Controls.Add(Me.FensterP_10)
        Me.Panel6.Controls.Add(Me.FensterP_9)
        Me.Panel6.Controls.Add(Me.FensterP_8)
        Me.Panel6.Controls.Add(Me.FensterP_7)
        Me.Panel6.Controls.Add(Me.FensterP_6)
        Me.Panel6.Controls.Add(Me.FensterP_5)
        Me.Panel6.Controls.Add(Me.FensterP_4)
        Me.Panel6.Controls.Add(Me.FensterP_3)
        Me.Panel6.Controls.Add(Me.FensterP_2)
        Me.Panel6.Controls.Add(Me.FensterP_1)
        Me.Panel6.Controls.Add(Me.PictureBox1)
        Me.Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel6.Location = New System.Drawing.Point(74, 131)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(388, 150)
        Me.Panel6.TabIndex = 38
        '
        'FensterP_0
        '
        Me.FensterP_0.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_0.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_0.Location = New System.Drawing.Point(172, 49)
        Me.FensterP_0.Name = "FensterP_0"
        Me.FensterP_0.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_0.TabIndex = 52
        Me.FensterP_0.TabStop = True
        Me.FensterP_0.UseVisualStyleBackColor = False
        '
        'FensterP_10
        '
        Me.FensterP_10.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_10.Location = New System.Drawing.Point(338, 84)
        Me.FensterP_10.Name = "FensterP_10"
        Me.FensterP_10.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_10.TabIndex = 51
        Me.FensterP_10.TabStop = True
        Me.FensterP_10.Tag = "10"
        Me.FensterP_10.UseVisualStyleBackColor = False
        '
        'FensterP_9
        '
        Me.FensterP_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_9.Location = New System.Drawing.Point(215, 84)
        Me.FensterP_9.Name = "FensterP_9"
        Me.FensterP_9.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_9.TabIndex = 50
        Me.FensterP_9.TabStop = True
        Me.FensterP_9.Tag = "9"
        Me.FensterP_9.UseVisualStyleBackColor = False
        '
        'FensterP_8
        '
        Me.FensterP_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_8.Location = New System.Drawing.Point(279, 46)
        Me.FensterP_8.Name = "FensterP_8"
        Me.FensterP_8.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_8.TabIndex = 49
        Me.FensterP_8.TabStop = True
        Me.FensterP_8.Tag = "8"
        Me.FensterP_8.UseVisualStyleBackColor = False
        '
        'FensterP_7
        '
        Me.FensterP_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_7.Location = New System.Drawing.Point(338, 12)
        Me.FensterP_7.Name = "FensterP_7"
        Me.FensterP_7.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_7.TabIndex = 48
        Me.FensterP_7.TabStop = True
        Me.FensterP_7.Tag = "7"
        Me.FensterP_7.UseVisualStyleBackColor = False
        '
        'FensterP_6
        '
        Me.FensterP_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_6.Location = New System.Drawing.Point(215, 12)
        Me.FensterP_6.Name = "FensterP_6"
        Me.FensterP_6.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_6.TabIndex = 47
        Me.FensterP_6.TabStop = True
        Me.FensterP_6.Tag = "6"
        Me.FensterP_6.UseVisualStyleBackColor = False
        '
        'FensterP_5
        '
        Me.FensterP_5.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_5.Location = New System.Drawing.Point(131, 84)
        Me.FensterP_5.Name = "FensterP_5"
        Me.FensterP_5.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_5.TabIndex = 46
        Me.FensterP_5.TabStop = True
        Me.FensterP_5.Tag = "5"
        Me.FensterP_5.UseVisualStyleBackColor = False
        '
        'FensterP_4
        '
        Me.FensterP_4.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_4.Location = New System.Drawing.Point(10, 84)
        Me.FensterP_4.Name = "FensterP_4"
        Me.FensterP_4.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_4.TabIndex = 45
        Me.FensterP_4.TabStop = True
        Me.FensterP_4.Tag = "4"
        Me.FensterP_4.UseVisualStyleBackColor = False
        '
        'FensterP_3
        '
        Me.FensterP_3.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_3.Location = New System.Drawing.Point(74, 46)
        Me.FensterP_3.Name = "FensterP_3"
        Me.FensterP_3.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_3.TabIndex = 44
        Me.FensterP_3.TabStop = True
        Me.FensterP_3.Tag = "3"
        Me.FensterP_3.UseVisualStyleBackColor = False
        '
        'FensterP_2
        '
        Me.FensterP_2.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_2.Location = New System.Drawing.Point(131, 12)
        Me.FensterP_2.Name = "FensterP_2"
        Me.FensterP_2.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_2.TabIndex = 43
        Me.FensterP_2.TabStop = True
        Me.FensterP_2.Tag = "2"
        Me.FensterP_2.UseVisualStyleBackColor = False
        '
        'FensterP_1
        '
        Me.FensterP_1.Appearance = System.Windows.Forms.Appearance.Button
        Me.FensterP_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterP_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterP_1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.FensterP_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.FensterP_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterP_1.Location = New System.Drawing.Point(10, 12)
        Me.FensterP_1.Name = "FensterP_1"
        Me.FensterP_1.Size = New System.Drawing.Size(39, 27)
        Me.FensterP_1.TabIndex = 6
        Me.FensterP_1.TabStop = True
        Me.FensterP_1.Tag = "1"
        Me.FensterP_1.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Einstellugen_Monitor
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(388, 150)
        Me.PictureBox1.TabIndex = 42
        Me.PictureBox1.TabStop = False
        '
        'FensterIO
        '
        Me.FensterIO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FensterIO.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.FensterIO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.FensterIO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.FensterIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FensterIO.Location = New System.Drawing.Point(69, 295)
        Me.FensterIO.Name = "FensterIO"
        Me.FensterIO.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.FensterIO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FensterIO.Size = New System.Drawing.Size(445, 20)
        Me.FensterIO.TabIndex = 9
        Me.FensterIO.Text = "FensterIO"
        Me.FensterIO.UseVisualStyleBackColor = False
        '
        'tabUpdate
        '
        Me.tabUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.tabUpdate.Controls.Add(Me.UpdatePrüfenEinmal)
        Me.tabUpdate.Controls.Add(Me.UpdateBeschreibung)
        Me.tabUpdate.Controls.Add(Me.UpdateVV)
        Me.tabUpdate.Controls.Add(Me.UpdateIV)
        Me.tabUpdate.Controls.Add(Me.UpdateVVT)
        Me.tabUpdate.Controls.Add(Me.UpdateIVT)
        Me.tabUpdate.Location = New System.Drawing.Point(4, 28)
        Me.tabUpdate.Name = "tabUpdate"
        Me.tabUpdate.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUpdate.Size = New System.Drawing.Size(524, 392)
        Me.tabUpdate.TabIndex = 6
        Me.tabUpdate.Text = "tabUpdate"
        '
        'UpdatePrüfenEinmal
        '
        Me.UpdatePrüfenEinmal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdatePrüfenEinmal.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdatePrüfenEinmal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UpdatePrüfenEinmal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.UpdatePrüfenEinmal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdatePrüfenEinmal.Location = New System.Drawing.Point(95, 365)
        Me.UpdatePrüfenEinmal.Name = "UpdatePrüfenEinmal"
        Me.UpdatePrüfenEinmal.Size = New System.Drawing.Size(334, 22)
        Me.UpdatePrüfenEinmal.TabIndex = 152
        Me.UpdatePrüfenEinmal.Text = "UpdatePrüfenEinmal"
        Me.UpdatePrüfenEinmal.UseVisualStyleBackColor = False
        '
        'UpdateBeschreibung
        '
        Me.UpdateBeschreibung.AcceptsReturn = True
        Me.UpdateBeschreibung.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateBeschreibung.BackColor = System.Drawing.Color.White
        Me.UpdateBeschreibung.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateBeschreibung.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.UpdateBeschreibung.Font = New System.Drawing.Font("Lucida Console", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateBeschreibung.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UpdateBeschreibung.Location = New System.Drawing.Point(8, 58)
        Me.UpdateBeschreibung.Margin = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.UpdateBeschreibung.MaxLength = 0
        Me.UpdateBeschreibung.Multiline = True
        Me.UpdateBeschreibung.Name = "UpdateBeschreibung"
        Me.UpdateBeschreibung.ReadOnly = True
        Me.UpdateBeschreibung.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UpdateBeschreibung.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.UpdateBeschreibung.Size = New System.Drawing.Size(508, 300)
        Me.UpdateBeschreibung.TabIndex = 36
        Me.UpdateBeschreibung.Text = "UpdateBeschreibung"
        Me.UpdateBeschreibung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.UpdateBeschreibung.WordWrap = False
        '
        'UpdateVV
        '
        Me.UpdateVV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateVV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateVV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateVV.Location = New System.Drawing.Point(140, 37)
        Me.UpdateVV.Name = "UpdateVV"
        Me.UpdateVV.ReadOnly = True
        Me.UpdateVV.Size = New System.Drawing.Size(372, 13)
        Me.UpdateVV.TabIndex = 42
        '
        'UpdateIV
        '
        Me.UpdateIV.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateIV.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.UpdateIV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateIV.Location = New System.Drawing.Point(140, 11)
        Me.UpdateIV.Name = "UpdateIV"
        Me.UpdateIV.ReadOnly = True
        Me.UpdateIV.Size = New System.Drawing.Size(372, 13)
        Me.UpdateIV.TabIndex = 41
        '
        'UpdateVVT
        '
        Me.UpdateVVT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateVVT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdateVVT.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpdateVVT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateVVT.Location = New System.Drawing.Point(8, 33)
        Me.UpdateVVT.Name = "UpdateVVT"
        Me.UpdateVVT.Size = New System.Drawing.Size(508, 20)
        Me.UpdateVVT.TabIndex = 40
        Me.UpdateVVT.Text = "UpdateVVT"
        Me.UpdateVVT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpdateIVT
        '
        Me.UpdateIVT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UpdateIVT.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.UpdateIVT.Cursor = System.Windows.Forms.Cursors.Default
        Me.UpdateIVT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateIVT.Location = New System.Drawing.Point(8, 8)
        Me.UpdateIVT.Name = "UpdateIVT"
        Me.UpdateIVT.Size = New System.Drawing.Size(508, 20)
        Me.UpdateIVT.TabIndex = 39
        Me.UpdateIVT.Text = "UpdateIVT"
        Me.UpdateIVT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(1, 422)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(532, 3)
        Me.Panel4.TabIndex = 169
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 170
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(534, 468)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Einstellungen"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = Key
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.TAB.ResumeLayout(False)
        Me.tabInfo.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.VaDwgInfoListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSprache.ResumeLayout(False)
        Me.TabSprach.ResumeLayout(False)
        Me.tabCAD.ResumeLayout(False)
        Me.CAD_TS.ResumeLayout(False)
        CType(Me.CAD_TS_H, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CAD_LS.ResumeLayout(False)
        Me.tabVariabeln.ResumeLayout(False)
        Me.tabVar.ResumeLayout(False)
        CType(Me.VaMlÜs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VaAbBemBem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VaAbVollBem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFenster.ResumeLayout(False)
        Me.tabFen.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUpdate.ResumeLayout(False)
        Me.tabUpdate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
