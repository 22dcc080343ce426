' Declares the ProjektVerwaltung form's controls, components, a few constants and fields, and its
' constructor. The form combines split containers, a project tree, toolstrips, a file grid with
' its columns, a preview picture, option controls and file system watchers. Every control field is
' declared WithEvents, so Handles clauses in the class can attach to its events. Each control
' field stays Nothing until InitializeComponent builds it in the constructor. The string fields
' hold grid column names, a column separator and two header strings.
Namespace ZendeRo_Win_24
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields hold only references. They are filled when InitializeComponent runs, and
    ''' WithEvents rewires any Handles clauses whenever one is reassigned.
    ''' </summary>
    Friend WithEvents SC1 As SplitContainer
    Friend WithEvents mnuTS As ToolStrip
    Friend WithEvents mnuTsErw As ToolStripButton
    Friend WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsMin As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    Friend WithEvents TT As ToolTip
    Friend WithEvents VorSchauBild As PictureBox
    Friend WithEvents DatenBindingSource1 As BindingSource
    Friend WithEvents PVDataSetBindingSource As BindingSource
    Friend WithEvents L0 As TreeView
    Friend WithEvents L0_Ts1 As ToolStrip
    Friend WithEvents L1_Ts As ToolStrip
    Friend WithEvents L1_Ts_Öffnen As ToolStripButton
    Friend WithEvents L1_Ts_Schließen As ToolStripButton
    Friend WithEvents L1_Ts_Einfügen As ToolStripButton
    Friend WithEvents L1_Ts_Umbenennen As ToolStripButton
    Friend WithEvents L1_Ts_Löschen As ToolStripButton
    Friend WithEvents L1_Ts_Anlegen As ToolStripButton
    Friend WithEvents L1_Ts_DWT As ToolStripButton
    Friend WithEvents L1_Ts_Edit As ToolStripButton
    Friend WithEvents L1_CMS_NurAktiveAnzeigen As ToolStripMenuItem
    ''' <summary>
    ''' A FileSystemWatcher raises events when files change on disk. FSW_DWL, FSW_L0, FSW_DWG and
    ''' FSW_WMF are four separate watchers, each raising its own events.
    ''' </summary>
    Friend WithEvents FSW_DWL As IO.FileSystemWatcher
    Friend WithEvents L1_Ts_KonstruktionsElementHinzu As ToolStripButton
    Friend WithEvents L1_Ts_BaugruppeAnlegen As ToolStripButton
    Friend WithEvents L1_Ts_Kopieren As ToolStripButton
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents L1_Ts_KonstruktionsElementAktualisieren As ToolStripButton
    Friend WithEvents SC2 As SplitContainer
    Friend WithEvents SC3 As SplitContainer
    Friend WithEvents L1_Ts_3dDruck As ToolStripButton
    Friend WithEvents L1_SuchenAuf As ToolStripButton
    Friend WithEvents OFD As OpenFileDialog
    Friend WithEvents FSW_L0 As IO.FileSystemWatcher
    Friend WithEvents FSW_DWG As IO.FileSystemWatcher
    Friend WithEvents Panel3 As Panel
    Friend WithEvents OP_Programm_3dDruckerPfad As TextBox
    Friend WithEvents OP_Programm_3dDruckerV As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents OP_Programm_3dDruckerT As Label
    Friend WithEvents OP_BildEin As CheckBox
    Friend WithEvents OP_VerzeichnissEin As CheckBox
    Friend WithEvents XDWGFADECTL_text As Label
    Friend WithEvents XDWGFADECTL As TrackBar
    Friend WithEvents OP_DatenBankNeu As Button
    Friend WithEvents OP_ProjektPfadÖffnen As Button
    Friend WithEvents ESC As Button
    Friend WithEvents mnuTsFehler As ToolStripLabel
    Friend WithEvents L1_SuchenAb As ToolStripButton
    Friend WithEvents FSW_WMF As IO.FileSystemWatcher
    Friend WithEvents VSB_TS As ToolStrip
    Friend WithEvents TS_VSB_Erstellen As ToolStripButton
    Friend WithEvents TS_VSB_Löschen As ToolStripButton
    Friend WithEvents mnuTsStartBcad As ToolStripButton
    Friend WithEvents OP_Einstellungen As Button
    Friend WithEvents L1_Ts_Lösen As ToolStripButton
    Friend WithEvents OP_AlleSpaltenEin As Button
    ''' <summary>
    ''' L1_S and L1_Index are the only grid columns here whose names do not appear in LI below.
    ''' </summary>
    Friend WithEvents L1_S As DataGridViewImageColumn
    Friend WithEvents L1_Index As DataGridViewTextBoxColumn
    Friend WithEvents L1_DateiNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadBezeichnung1 As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadBezeichnung2 As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadZeichnungsNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadErstellerNamen As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadErstellDatum As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWaermebehandlung As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadOberflaeche As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadMassstab As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadWerkstoff As DataGridViewTextBoxColumn
    Friend WithEvents L1_CadGewicht As DataGridViewTextBoxColumn
    Friend WithEvents L1_Bemerkung As DataGridViewTextBoxColumn
    Friend WithEvents L1_SuchListe As ToolStripComboBox
    Friend WithEvents L0_Ts_NeuesProjekt As ToolStripButton
    Friend WithEvents L0_Ts_NeueProjektEbene As ToolStripButton
    Friend WithEvents L0_Ts_Umbenennen As ToolStripButton
    Friend WithEvents L0_Ts_Löschen As ToolStripButton
    Friend WithEvents L0_Ts2 As ToolStrip
    Friend WithEvents L0_Ts_ProjektPfadHinzu As ToolStripButton
    Friend WithEvents L0_Ts_ProjektPfadEntfernen As ToolStripButton
    Friend WithEvents L0_Ts_Liste As ToolStripDropDownButton
    Friend WithEvents Download As ToolStripMenuItem
    Friend WithEvents L0_Ts_Download As ToolStripButton
    Friend WithEvents L0_TS_SP01 As ToolStripSplitButton
    Friend WithEvents mnuStVideo As ToolStripButton

    ''' <summary>
    ''' Being Public Const, the value is fixed at compile time and can be read through the class
    ''' name without an instance.
    ''' </summary>
    Public Const Key As String = "V_OE"
    Public aktuall As Boolean
    ''' <summary>
    ''' Splitting on the single pipe gives an Array of 12 names, from index 0 "L1_DateiNamen" to
    ''' index 11 "L1_Bemerkung", in the same order as the column fields L1_DateiNamen through
    ''' L1_Bemerkung above. ReadOnly fixes only the reference, not the elements.
    ''' </summary>
    ReadOnly LI As Array = "L1_DateiNamen|L1_CadBezeichnung1|L1_CadBezeichnung2|L1_CadZeichnungsNamen|L1_CadErstellerNamen|L1_CadErstellDatum|L1_CadWaermebehandlung|L1_CadOberflaeche|L1_CadMassstab|L1_CadWerkstoff|L1_CadGewicht|L1_Bemerkung".Split("|")
    ''' <summary>
    ''' A two-character marker, unlike the single pipe that separates the names in LI.
    ''' </summary>
    ReadOnly TZ As String = "||" 'Tabellen Spalten Trennzeichen!
    ''' <summary>
    ''' ReadOnly only prevents assigning a new array. Its two elements can still be overwritten.
    ''' </summary>
    ReadOnly DateienKopf() As String = {"Do not change it!", "Example Engineering"}
    Public L1_AktuellePosition As String

    ''' <summary>
    ''' As a Const, the border style is a compile-time value. Sizable lets the user resize the
    ''' window.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.Sizable

    Public ErsteSpalteGewählt As Boolean

    ''' <summary>
    ''' InitializeComponent creates and wires every control. Any use of a control field must come
    ''' after this call, because each is Nothing before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
