Namespace VallaVio_24
Partial Class ProjektVerwaltung
    Inherits System.Windows.Forms.Form

    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Public WithEvents VorSchauBild As System.Windows.Forms.PictureBox
    Friend WithEvents DatenBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents PVDataSetBindingSource As System.Windows.Forms.BindingSource

    Public WithEvents L0 As System.Windows.Forms.TreeView
    Friend WithEvents L0_Ts1 As System.Windows.Forms.ToolStrip
    Friend WithEvents L1_Ts As System.Windows.Forms.ToolStrip
    Friend WithEvents L1_Ts_Öffnen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Schließen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Einfügen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Umbenennen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Löschen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Anlegen As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_DWT As System.Windows.Forms.ToolStripButton
    Friend WithEvents L1_Ts_Edit As System.Windows.Forms.ToolStripButton
    Public WithEvents L1 As System.Windows.Forms.DataGridView
    Friend WithEvents L1_CMS_NurAktiveAnzeigen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FSW_DWL As IO.FileSystemWatcher
    Friend WithEvents L1_Ts_KonstruktionsElementHinzu As ToolStripButton
    Friend WithEvents L1_Ts_BaugruppeAnlegen As ToolStripButton
    Friend WithEvents L1_Ts_Kopieren As ToolStripButton
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents L1_Ts_KonstruktionsElementAktualisieren As ToolStripButton
    Public WithEvents SC2 As SplitContainer
    Public WithEvents SC3 As SplitContainer
    Friend WithEvents L1_Ts_3dDruck As ToolStripButton
    Friend WithEvents L1_SuchenAuf As ToolStripButton
    Friend WithEvents OFD As OpenFileDialog
    Friend WithEvents FSW_L0 As IO.FileSystemWatcher
    Friend WithEvents FSW_DWG As IO.FileSystemWatcher
    Friend WithEvents Panel3 As Panel
End Class
End Namespace
