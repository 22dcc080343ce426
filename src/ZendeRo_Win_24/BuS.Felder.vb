' Declares the controls of a resizable window and the fields it shares among its event handlers.
' The controls include several tool strips with buttons and combo boxes, a table layout panel
' holding picture boxes PB1 to PB64, text, numeric and label entry fields in a set of panels, and
' two groups of data grid columns. Most controls are declared WithEvents, so handler methods can
' attach to them through Handles clauses. The plain fields after the controls hold the selected
' and moved picture box, the move and double-click flags, and the window state saved before it
' changes.
Namespace ZendeRo_Win_24
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class BuS
    Inherits System.Windows.Forms.Form


    Friend WithEvents SLD_InfoText As Label
    Friend WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    ''' <summary>
    ''' SLD is a TableLayoutPanel, so the position of each picture box comes from the row and column
    ''' it sits in, not from its own Location.
    ''' </summary>
    Friend WithEvents SLD As TableLayoutPanel
    ''' <summary>
    ''' PB1 is declared first and PB64 to PB2 follow in falling order; the declaration order has no
    ''' effect, because controls are placed by where they are added, not by field order.
    ''' </summary>
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents PB64 As PictureBox
    Friend WithEvents PB63 As PictureBox
    Friend WithEvents PB62 As PictureBox
    Friend WithEvents PB61 As PictureBox
    Friend WithEvents PB60 As PictureBox
    Friend WithEvents PB59 As PictureBox
    Friend WithEvents PB58 As PictureBox
    Friend WithEvents PB57 As PictureBox
    Friend WithEvents PB56 As PictureBox
    Friend WithEvents PB55 As PictureBox
    Friend WithEvents PB54 As PictureBox
    Friend WithEvents PB53 As PictureBox
    Friend WithEvents PB52 As PictureBox
    Friend WithEvents PB51 As PictureBox
    Friend WithEvents PB50 As PictureBox
    Friend WithEvents PB49 As PictureBox
    Friend WithEvents PB48 As PictureBox
    Friend WithEvents PB47 As PictureBox
    Friend WithEvents PB46 As PictureBox
    Friend WithEvents PB45 As PictureBox
    Friend WithEvents PB44 As PictureBox
    Friend WithEvents PB43 As PictureBox
    Friend WithEvents PB42 As PictureBox
    Friend WithEvents PB41 As PictureBox
    Friend WithEvents PB40 As PictureBox
    Friend WithEvents PB39 As PictureBox
    Friend WithEvents PB38 As PictureBox
    Friend WithEvents PB37 As PictureBox
    Friend WithEvents PB36 As PictureBox
    Friend WithEvents PB35 As PictureBox
    Friend WithEvents PB34 As PictureBox
    Friend WithEvents PB33 As PictureBox
    Friend WithEvents PB32 As PictureBox
    Friend WithEvents PB31 As PictureBox
    Friend WithEvents PB30 As PictureBox
    Friend WithEvents PB29 As PictureBox
    Friend WithEvents PB28 As PictureBox
    Friend WithEvents PB27 As PictureBox
    Friend WithEvents PB26 As PictureBox
    Friend WithEvents PB25 As PictureBox
    Friend WithEvents PB24 As PictureBox
    Friend WithEvents PB23 As PictureBox
    Friend WithEvents PB22 As PictureBox
    Friend WithEvents PB21 As PictureBox
    Friend WithEvents PB20 As PictureBox
    Friend WithEvents PB19 As PictureBox
    Friend WithEvents PB18 As PictureBox
    Friend WithEvents PB17 As PictureBox
    Friend WithEvents PB16 As PictureBox
    Friend WithEvents PB15 As PictureBox
    Friend WithEvents PB14 As PictureBox
    Friend WithEvents PB13 As PictureBox
    Friend WithEvents PB12 As PictureBox
    Friend WithEvents PB11 As PictureBox
    Friend WithEvents PB10 As PictureBox
    Friend WithEvents PB9 As PictureBox
    Friend WithEvents PB8 As PictureBox
    Friend WithEvents PB7 As PictureBox
    Friend WithEvents PB6 As PictureBox
    Friend WithEvents PB5 As PictureBox
    Friend WithEvents PB4 As PictureBox
    Friend WithEvents PB3 As PictureBox
    Friend WithEvents PB2 As PictureBox
    Friend WithEvents mnuTsOK0 As ToolStripButton
    ''' <summary>
    ''' mnuTsSVL and mnuTsSNL are combo boxes hosted inside the mnuTS tool strip rather than
    ''' stand-alone controls.
    ''' </summary>
    Friend WithEvents mnuTsSVL As ToolStripComboBox
    Friend WithEvents mnuTsSNL As ToolStripComboBox
    Friend WithEvents mDIA As ToolStrip
    Friend WithEvents mDIA_Einfügen As ToolStripButton
    Friend WithEvents mDIA_Öffnen As ToolStripButton
    Friend WithEvents mDIA_Erstellen As ToolStripButton
    Friend WithEvents mDIA_Löschen As ToolStripButton
    Friend WithEvents mDIA_Zoom As ToolStripButton
    Friend WithEvents mDIA_Hilfe As ToolStripButton
    Friend WithEvents mDIA_VerschiebenEin As ToolStripButton
    Friend WithEvents mDIA_TooltipsEin As ToolStripButton
    Friend WithEvents mSVL_BibLad As ToolStripButton
    Friend WithEvents mSVL_Hinzu As ToolStripButton
    Friend WithEvents mSVL_Löschen As ToolStripButton
    Friend WithEvents mSVL_Aktuell As ToolStripButton
    Friend WithEvents mSVL_Hilfe As ToolStripButton
    Friend WithEvents mSVL_Öffnen As ToolStripButton
    Friend WithEvents mSNL As ToolStrip
    Friend WithEvents mSNL_NeueSeite As ToolStripButton
    Friend WithEvents mSNL_Umbenennen As ToolStripButton
    Friend WithEvents mSNL_Löschen As ToolStripButton
    Friend WithEvents mSNL_Hilfe As ToolStripButton
    Friend WithEvents E_Bezeichnung1 As TextBox
    Friend WithEvents E_I As TextBox
    Friend WithEvents E_ZeichnungNr As TextBox
    Friend WithEvents E_IT As Label
    Friend WithEvents ET_Bezeichnung1 As Label
    Friend WithEvents ET_ZeichnungNr As Label
    Friend WithEvents mnuTeHilfe As ToolStripButton
    Friend WithEvents PanelT1 As Panel
    Friend WithEvents ET_Länge As Label
    Friend WithEvents ET_Höhe As Label
    Friend WithEvents ET_Breite As Label
    ''' <summary>
    ''' The three NumericUpDown fields return Decimal values, and the control keeps each value
    ''' between its Minimum and Maximum.
    ''' </summary>
    Friend WithEvents E_Breite As NumericUpDown
    Friend WithEvents E_Länge As NumericUpDown
    Friend WithEvents E_Höhe As NumericUpDown
    Friend WithEvents E_URL As TextBox
    Friend WithEvents E_URLT As Label
    Friend WithEvents E_URLB As Button
    Friend WithEvents PanelT3 As Panel
    Friend WithEvents PanelT2 As Panel
    Friend WithEvents PanelT4 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents E_Bezeichnung2 As TextBox
    Friend WithEvents ET_Bezeichnung2 As Label
    Friend WithEvents PanelEin As Panel
    Friend WithEvents mSVL_Auf As ToolStripButton
    Friend WithEvents mnuTe_Auf As ToolStripButton
    Friend WithEvents Panel5 As Panel
    Friend WithEvents PanelSvn As Panel
    Friend WithEvents mSNL_Auf As ToolStripButton
    Friend WithEvents PanelSvl As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents E_TeileMaß As TextBox
    Friend WithEvents ET_TeileMaß As Label
    ''' <summary>
    ''' The three SVL columns are all plain text columns, so their cells accept any string without
    ''' checking against a list.
    ''' </summary>
    Friend WithEvents SVL_Bezeichnung As DataGridViewTextBoxColumn
    Friend WithEvents SVL_Pfad As DataGridViewTextBoxColumn
    Friend WithEvents SVL_SNgewählt As DataGridViewTextBoxColumn
    Friend WithEvents ET_ZeichnungNrB As Button
    Friend WithEvents ESC As Button
    Friend WithEvents SNL_SP1 As DataGridViewTextBoxColumn
    ''' <summary>
    ''' In the SNL combo box columns a cell value must match an entry in that column's item list, or
    ''' the DataGridView raises its DataError event when it shows the cell.
    ''' </summary>
    Friend WithEvents SNL_SP2 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP3 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP4 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP5 As DataGridViewTextBoxColumn
    Friend WithEvents SNL_SP6 As DataGridViewComboBoxColumn
    Friend WithEvents SNL_SP7 As DataGridViewTextBoxColumn
    Friend WithEvents SNL_SP8 As DataGridViewTextBoxColumn
    Friend WithEvents mnuStVideo As ToolStripButton
    Friend WithEvents mnuTsFehler As ToolStripLabel

    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Public aktuall As Boolean
    ''' <summary>
    ''' DiaSelectObj and DiaMoveObj hold references to picture boxes that already exist, not copies,
    ''' and both stay Nothing until they are assigned, so code that reads them has to allow for
    ''' Nothing.
    ''' </summary>
    Public DiaSelectObj As PictureBox                        ' Bild, ausgewählt 
    Public DiaMoveObj As PictureBox                        ' verschobenes Bild
    ''' <summary>
    ''' BilderVerschieben starts as False, so moving pictures is off until it is set.
    ''' </summary>
    Public BilderVerschieben As Boolean                       ' Option Bilder verschieben erlaubt (nur wenn eingeblendet)
    Public DoppelKlickOK As Boolean                       ' Keine weiteren Aktionen bei Doppelclick (erster Click kann trotzdem was ausgelöst haben)
    ''' <summary>
    ''' FensterVorBib starts as FormWindowState.Normal, the enum's zero value, until a state is
    ''' saved into it.
    ''' </summary>
    Public FensterVorBib As FormWindowState                   ' Fenstereigenschaft vorher THUMB für Fenster ein/ausblenden
    ''' <summary>
    ''' FensterArt is a compile-time constant, so a different border style means changing this line
    ''' and rebuilding.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable ' Sichbarkeit der Menüleiste
    ''' <summary>
    ''' EingabeFensterHöheMin is a Short, so it widens to Integer when it is compared with or
    ''' assigned to a control's Height.
    ''' </summary>
    Public Const EingabeFensterHöheMin As Short = 175
    Private PNS As Definitionen.PosNrSatz
    ''' <summary>
    ''' SNLRowEdit and SVLRowEdit keep a reference to a grid row; if that row is later removed from
    ''' its grid, the reference still exists but the row's Index becomes -1.
    ''' </summary>
    Private SNLRowEdit As System.Windows.Forms.DataGridViewRow
    Private SVLRowEdit As System.Windows.Forms.DataGridViewRow
    ''' <summary>
    ''' E_KundenRefDaten starts as Nothing rather than an empty string, though VB's = operator
    ''' treats Nothing and "" as equal.
    ''' </summary>
    Private E_KundenRefDaten As String                     ' Spalten Kundenreferenz Tabelle Lines aus DB_Kunde
End Class
End Namespace
