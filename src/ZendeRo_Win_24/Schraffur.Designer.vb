Imports System.ComponentModel

Namespace ZendeRo_Win_24
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Schraffur
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Schraffur))
        Me.mnuTS = New System.Windows.Forms.ToolStrip()
        Me.mnuTsAus = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsHilf = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsMin = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK0 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsOK1 = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsFix = New System.Windows.Forms.ToolStripButton()
        Me.mnuTsErw = New System.Windows.Forms.ToolStripButton()
        Me.mnuTMassStab = New System.Windows.Forms.ToolStripButton()
        Me.mnuStVideo = New System.Windows.Forms.ToolStripButton()
        Me.SC1 = New System.Windows.Forms.SplitContainer()
        Me.Wahl = New System.Windows.Forms.ToolStrip()
        Me.Wahl1 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl2 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl3 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl4 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl5 = New System.Windows.Forms.ToolStripButton()
        Me.Wahl6 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SkizzenFaktor = New System.Windows.Forms.NumericUpDown()
        Me.SkizzenFaktor_T = New System.Windows.Forms.Label()
        Me.Abstand = New System.Windows.Forms.NumericUpDown()
        Me.Abstand_T = New System.Windows.Forms.Label()
        Me.Winkel = New System.Windows.Forms.NumericUpDown()
        Me.Winkel_T = New System.Windows.Forms.Label()
        Me.InfoBild = New System.Windows.Forms.PictureBox()
        Me.SchraffLaden = New System.Windows.Forms.Button()
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusPanele = New System.Windows.Forms.Panel()
        Me.ESC = New System.Windows.Forms.Button()
        Me.mnuTS.SuspendLayout()
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SC1.Panel1.SuspendLayout()
        Me.SC1.Panel2.SuspendLayout()
        Me.SC1.SuspendLayout()
        Me.Wahl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SkizzenFaktor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Abstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Winkel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuTS
        '
        Me.mnuTS.AutoSize = False
        Me.mnuTS.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mnuTS.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.mnuTS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.mnuTS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.mnuTS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTsAus, Me.mnuTsHilf, Me.mnuTsMin, Me.mnuTsOK0, Me.mnuTsOK1, Me.mnuTsFix, Me.mnuTsErw, Me.mnuTMassStab, Me.mnuStVideo})
        Me.mnuTS.Location = New System.Drawing.Point(1, 340)
        Me.mnuTS.Name = "mnuTS"
        Me.mnuTS.Padding = New System.Windows.Forms.Padding(2)
        Me.mnuTS.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.mnuTS.Size = New System.Drawing.Size(711, 42)
        Me.mnuTS.TabIndex = 76
        '
        'mnuTsAus
        '
        Me.mnuTsAus.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsAus.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsAus.Image = My.Resources.Resources.mnuTsAus
        Me.mnuTsAus.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsAus.Margin = New System.Windows.Forms.Padding(0, 5, 5, 5)
        Me.mnuTsAus.Name = "mnuTsAus"
        Me.mnuTsAus.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsHilf
        '
        Me.mnuTsHilf.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsHilf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsHilf.Image = My.Resources.Resources.mnuTsHil
        Me.mnuTsHilf.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsHilf.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsHilf.Name = "mnuTsHilf"
        Me.mnuTsHilf.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsMin
        '
        Me.mnuTsMin.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuTsMin.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsMin.Image = My.Resources.Resources.mnuTsMin
        Me.mnuTsMin.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsMin.Margin = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.mnuTsMin.Name = "mnuTsMin"
        Me.mnuTsMin.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTsOK0
        '
        Me.mnuTsOK0.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK0.Image = My.Resources.Resources.mnuTsOK
        Me.mnuTsOK0.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK0.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK0.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK0.Name = "mnuTsOK0"
        Me.mnuTsOK0.Size = New System.Drawing.Size(36, 38)
        '
        'mnuTsOK1
        '
        Me.mnuTsOK1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuTsOK1.Image = My.Resources.Resources.mnuTsOK1
        Me.mnuTsOK1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuTsOK1.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTsOK1.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuTsOK1.Name = "mnuTsOK1"
        Me.mnuTsOK1.Size = New System.Drawing.Size(36, 38)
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
        Me.mnuTsFix.Size = New System.Drawing.Size(23, 28)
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
        Me.mnuTsErw.Size = New System.Drawing.Size(23, 28)
        '
        'mnuTMassStab
        '
        Me.mnuTMassStab.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuTMassStab.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuTMassStab.Image = CType(resources.GetObject("mnuTMassStab.Image"), System.Drawing.Image)
        Me.mnuTMassStab.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuTMassStab.Margin = New System.Windows.Forms.Padding(15, 5, 0, 5)
        Me.mnuTMassStab.Name = "mnuTMassStab"
        Me.mnuTMassStab.Size = New System.Drawing.Size(106, 28)
        Me.mnuTMassStab.Text = "mnuTMassStab"
        '
        'mnuStVideo
        '
        Me.mnuStVideo.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.mnuStVideo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuStVideo.Image = My.Resources.Resources.mnuStVideo
        Me.mnuStVideo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuStVideo.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuStVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.mnuStVideo.Name = "mnuStVideo"
        Me.mnuStVideo.Size = New System.Drawing.Size(52, 38)
        '
        'SC1
        '
        Me.SC1.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.SC1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SC1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SC1.IsSplitterFixed = True
        Me.SC1.Location = New System.Drawing.Point(1, 1)
        Me.SC1.Name = "SC1"
        '
        'SC1.Panel1
        '
        Me.SC1.Panel1.Controls.Add(Me.Wahl)
        Me.SC1.Panel1.Controls.Add(Me.Panel1)
        '
        'SC1.Panel2
        '
        Me.SC1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SC1.Panel2.Controls.Add(Me.InfoBild)
        Me.SC1.Panel2.Controls.Add(Me.SchraffLaden)
        Me.SC1.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.SC1.Size = New System.Drawing.Size(711, 339)
        Me.SC1.SplitterDistance = 340
        Me.SC1.SplitterWidth = 3
        Me.SC1.TabIndex = 77
        '
        'Wahl
        '
        Me.Wahl.AutoSize = False
        Me.Wahl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Wahl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Wahl.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.Wahl.ImageScalingSize = New System.Drawing.Size(104, 77)
        Me.Wahl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Wahl1, Me.Wahl2, Me.Wahl3, Me.Wahl4, Me.Wahl5, Me.Wahl6})
        Me.Wahl.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.Wahl.Location = New System.Drawing.Point(0, 0)
        Me.Wahl.Margin = New System.Windows.Forms.Padding(5)
        Me.Wahl.Name = "Wahl"
        Me.Wahl.Padding = New System.Windows.Forms.Padding(5)
        Me.Wahl.Size = New System.Drawing.Size(340, 255)
        Me.Wahl.TabIndex = 1
        '
        'Wahl1
        '
        Me.Wahl1.AutoSize = False
        Me.Wahl1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl1.DoubleClickEnabled = True
        Me.Wahl1.Image = My.Resources.Resources.Schraffur_01
        Me.Wahl1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl1.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl1.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl1.Name = "Wahl1"
        Me.Wahl1.Size = New System.Drawing.Size(100, 100)
        Me.Wahl1.Tag = "1"
        Me.Wahl1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl2
        '
        Me.Wahl2.AutoSize = False
        Me.Wahl2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl2.DoubleClickEnabled = True
        Me.Wahl2.Image = My.Resources.Resources.Schraffur_02
        Me.Wahl2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl2.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl2.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl2.Name = "Wahl2"
        Me.Wahl2.Size = New System.Drawing.Size(100, 100)
        Me.Wahl2.Tag = "2"
        Me.Wahl2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl3
        '
        Me.Wahl3.AutoSize = False
        Me.Wahl3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl3.DoubleClickEnabled = True
        Me.Wahl3.Image = My.Resources.Resources.Schraffur_03
        Me.Wahl3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl3.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl3.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl3.Name = "Wahl3"
        Me.Wahl3.Size = New System.Drawing.Size(100, 100)
        Me.Wahl3.Tag = "3"
        Me.Wahl3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl4
        '
        Me.Wahl4.AutoSize = False
        Me.Wahl4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl4.DoubleClickEnabled = True
        Me.Wahl4.Image = My.Resources.Resources.Schraffur_04
        Me.Wahl4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl4.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl4.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl4.Name = "Wahl4"
        Me.Wahl4.Size = New System.Drawing.Size(100, 100)
        Me.Wahl4.Tag = "4"
        Me.Wahl4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl5
        '
        Me.Wahl5.AutoSize = False
        Me.Wahl5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl5.DoubleClickEnabled = True
        Me.Wahl5.Image = My.Resources.Resources.Schraffur_05
        Me.Wahl5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl5.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl5.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl5.Name = "Wahl5"
        Me.Wahl5.Size = New System.Drawing.Size(100, 100)
        Me.Wahl5.Tag = "5"
        Me.Wahl5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Wahl6
        '
        Me.Wahl6.AutoSize = False
        Me.Wahl6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Wahl6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Wahl6.DoubleClickEnabled = True
        Me.Wahl6.Image = My.Resources.Resources.Schraffur_06
        Me.Wahl6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Wahl6.ImageTransparentColor = System.Drawing.Color.White
        Me.Wahl6.Margin = New System.Windows.Forms.Padding(1)
        Me.Wahl6.Name = "Wahl6"
        Me.Wahl6.Size = New System.Drawing.Size(100, 100)
        Me.Wahl6.Tag = "6"
        Me.Wahl6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.SkizzenFaktor)
        Me.Panel1.Controls.Add(Me.SkizzenFaktor_T)
        Me.Panel1.Controls.Add(Me.Abstand)
        Me.Panel1.Controls.Add(Me.Abstand_T)
        Me.Panel1.Controls.Add(Me.Winkel)
        Me.Panel1.Controls.Add(Me.Winkel_T)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 255)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(340, 84)
        Me.Panel1.TabIndex = 0
        '
        'SkizzenFaktor
        '
        Me.SkizzenFaktor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SkizzenFaktor.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.SkizzenFaktor.DecimalPlaces = 1
        Me.SkizzenFaktor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SkizzenFaktor.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.SkizzenFaktor.Location = New System.Drawing.Point(127, 58)
        Me.SkizzenFaktor.Margin = New System.Windows.Forms.Padding(0)
        Me.SkizzenFaktor.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SkizzenFaktor.Name = "SkizzenFaktor"
        Me.SkizzenFaktor.Size = New System.Drawing.Size(203, 16)
        Me.SkizzenFaktor.TabIndex = 37
        Me.SkizzenFaktor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SkizzenFaktor.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'SkizzenFaktor_T
        '
        Me.SkizzenFaktor_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SkizzenFaktor_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SkizzenFaktor_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.SkizzenFaktor_T.Location = New System.Drawing.Point(9, 58)
        Me.SkizzenFaktor_T.Name = "SkizzenFaktor_T"
        Me.SkizzenFaktor_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SkizzenFaktor_T.Size = New System.Drawing.Size(322, 16)
        Me.SkizzenFaktor_T.TabIndex = 36
        Me.SkizzenFaktor_T.Text = "SkizzenFaktor_T"
        '
        'Abstand
        '
        Me.Abstand.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Abstand.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Abstand.DecimalPlaces = 1
        Me.Abstand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Abstand.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Abstand.Location = New System.Drawing.Point(128, 10)
        Me.Abstand.Margin = New System.Windows.Forms.Padding(0)
        Me.Abstand.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Abstand.Name = "Abstand"
        Me.Abstand.Size = New System.Drawing.Size(203, 16)
        Me.Abstand.TabIndex = 34
        Me.Abstand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Abstand.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'Abstand_T
        '
        Me.Abstand_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Abstand_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Abstand_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Abstand_T.Location = New System.Drawing.Point(9, 10)
        Me.Abstand_T.Name = "Abstand_T"
        Me.Abstand_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Abstand_T.Size = New System.Drawing.Size(322, 16)
        Me.Abstand_T.TabIndex = 33
        Me.Abstand_T.Text = "Abstand_T"
        '
        'Winkel
        '
        Me.Winkel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Winkel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Winkel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Winkel.Location = New System.Drawing.Point(128, 33)
        Me.Winkel.Margin = New System.Windows.Forms.Padding(0)
        Me.Winkel.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.Winkel.Name = "Winkel"
        Me.Winkel.Size = New System.Drawing.Size(203, 16)
        Me.Winkel.TabIndex = 31
        Me.Winkel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Winkel_T
        '
        Me.Winkel_T.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Winkel_T.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Winkel_T.Cursor = System.Windows.Forms.Cursors.Default
        Me.Winkel_T.Location = New System.Drawing.Point(9, 34)
        Me.Winkel_T.Name = "Winkel_T"
        Me.Winkel_T.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Winkel_T.Size = New System.Drawing.Size(322, 16)
        Me.Winkel_T.TabIndex = 30
        Me.Winkel_T.Text = "Winkel_T"
        '
        'InfoBild
        '
        Me.InfoBild.BackColor = System.Drawing.Color.White
        Me.InfoBild.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBild.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InfoBild.ForeColor = System.Drawing.SystemColors.ControlText
        Me.InfoBild.Location = New System.Drawing.Point(5, 5)
        Me.InfoBild.Margin = New System.Windows.Forms.Padding(0)
        Me.InfoBild.Name = "InfoBild"
        Me.InfoBild.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.InfoBild.Size = New System.Drawing.Size(358, 289)
        Me.InfoBild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.InfoBild.TabIndex = 39
        Me.InfoBild.TabStop = False
        '
        'SchraffLaden
        '
        Me.SchraffLaden.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.SchraffLaden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SchraffLaden.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.SchraffLaden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.SchraffLaden.Location = New System.Drawing.Point(5, 294)
        Me.SchraffLaden.Name = "SchraffLaden"
        Me.SchraffLaden.Size = New System.Drawing.Size(358, 40)
        Me.SchraffLaden.TabIndex = 153
        Me.SchraffLaden.Text = "SchraffLaden"
        Me.SchraffLaden.UseVisualStyleBackColor = False
        '
        'TT
        '
        Me.TT.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.TT.ToolTipTitle = "Info"
        '
        'StatusPanele
        '
        Me.StatusPanele.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.StatusPanele.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusPanele.Location = New System.Drawing.Point(1, 337)
        Me.StatusPanele.Name = "StatusPanele"
        Me.StatusPanele.Size = New System.Drawing.Size(711, 3)
        Me.StatusPanele.TabIndex = 81
        '
        'ESC
        '
        Me.ESC.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ESC.Location = New System.Drawing.Point(0, 0)
        Me.ESC.Name = "ESC"
        Me.ESC.Size = New System.Drawing.Size(0, 0)
        Me.ESC.TabIndex = 82
        Me.ESC.Text = "ESC"
        Me.ESC.UseVisualStyleBackColor = True
        '
        'Schraffur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.CancelButton = Me.ESC
        Me.ClientSize = New System.Drawing.Size(713, 383)
        Me.Controls.Add(Me.ESC)
        Me.Controls.Add(Me.StatusPanele)
        Me.Controls.Add(Me.SC1)
        Me.Controls.Add(Me.mnuTS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Schraffur"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Schraffur"
        Me.mnuTS.ResumeLayout(False)
        Me.mnuTS.PerformLayout()
        Me.SC1.Panel1.ResumeLayout(False)
        Me.SC1.Panel2.ResumeLayout(False)
        CType(Me.SC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SC1.ResumeLayout(False)
        Me.Wahl.ResumeLayout(False)
        Me.Wahl.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.SkizzenFaktor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Abstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Winkel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoBild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents mnuTS As ToolStrip

    Public WithEvents mnuTsErw As ToolStripButton

    Public WithEvents mnuTsFix As ToolStripButton

    Friend WithEvents mnuTsAus As ToolStripButton

    Friend WithEvents mnuTsHilf As ToolStripButton

    Friend WithEvents mnuTsMin As ToolStripButton

    Public WithEvents Wahl As ToolStrip

    Public WithEvents Wahl1 As ToolStripButton

    Public WithEvents Wahl2 As ToolStripButton

    Public WithEvents Wahl3 As ToolStripButton

    Public WithEvents Wahl4 As ToolStripButton

    Friend WithEvents Panel1 As Panel

    Friend WithEvents Winkel As NumericUpDown

    Public WithEvents Winkel_T As Label

    Friend WithEvents Abstand As NumericUpDown

    Public WithEvents Abstand_T As Label

    Friend WithEvents TT As ToolTip

    Public WithEvents InfoBild As PictureBox

    Public WithEvents SC1 As SplitContainer

    Public WithEvents Wahl5 As ToolStripButton

    Public WithEvents Wahl6 As ToolStripButton

    Friend WithEvents SkizzenFaktor As NumericUpDown

    Public WithEvents SkizzenFaktor_T As Label

    Public WithEvents mnuTsOK0 As ToolStripButton

    Public WithEvents mnuTsOK1 As ToolStripButton

    Friend WithEvents StatusPanele As Panel

    Friend WithEvents SchraffLaden As Button

    Friend WithEvents mnuTMassStab As ToolStripButton

    Friend WithEvents mnuStVideo As ToolStripButton

    Friend WithEvents ESC As Button
End Class
End Namespace
