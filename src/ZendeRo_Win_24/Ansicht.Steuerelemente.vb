Namespace ZendeRo_Win_24
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form




    ''' <summary>
    ''' WithEvents lets the Handles clauses in Ansicht.vb attach to these fields. Replacing one of
    ''' these fields at run time moves its handlers to the new object.
    ''' </summary>
    Public WithEvents mnuTS As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' The Checked states of mnuTsErw and mnuTsFix are stored under TsErw and TsFix and read back
    ''' on Load. While mnuTsFix is checked, ESC does not close the window.
    ''' </summary>
    Public WithEvents mnuTsErw As System.Windows.Forms.ToolStripButton
    Public WithEvents mnuTsFix As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsAus As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsHilf As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuTsMin As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A click here, or a double click on AnsichtWahl, starts AnsichtenErstellen.
    ''' </summary>
    Public WithEvents mnuTsOK0 As System.Windows.Forms.ToolStripButton
    Public WithEvents SC1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The Name of each option CheckBox is its storage key, through Optionen() and
    ''' Optionen_CheckedChanged. Renaming one starts it over from the default and leaves its old
    ''' value unused.
    ''' </summary>
    Public WithEvents AFenster As System.Windows.Forms.CheckBox
    Public WithEvents ViewAutoUpdate As System.Windows.Forms.CheckBox
    Public WithEvents VerdecktKanten As System.Windows.Forms.CheckBox
    Public WithEvents VerdeckTangential As System.Windows.Forms.CheckBox
    Public WithEvents SichtbarTangential As System.Windows.Forms.CheckBox
    Friend WithEvents OptionenExport As Button
    Friend WithEvents OptionenUrsprung As Button
    Friend WithEvents ViewSection As Button
    Friend WithEvents OptionenScale As Button
    Friend WithEvents miniToolStrip As ToolStrip
    ''' <summary>
    ''' OptionenMasstab and AnsichtMasstab get the same items from the O_MA list. Their Text is
    ''' turned into a scale factor for VIEWEDIT and VIEWBASE.
    ''' </summary>
    Public WithEvents OptionenMasstab As ComboBox
    Public WithEvents OptionenMasstabT As Label
    Friend WithEvents TabAnsicht As TabPage
    Public WithEvents AnsichtAnordungA As RadioButton
    Public WithEvents AnsichtMasstab As ComboBox
    Public WithEvents AnsichtAnordungE As RadioButton
    Public WithEvents AnsichtMasstabT As Label
    Friend WithEvents AnsichtZusätzlich As Button
    Friend WithEvents AnsichtVonUnten As Button
    Friend WithEvents AnsichtVonOben As Button
    ''' <summary>
    ''' The six AnsichtVon names must keep the 10-letter prefix "AnsichtVon", because the eleventh
    ''' character gives the direction code.
    ''' </summary>
    Friend WithEvents AnsichtVonVorne As Button
    Friend WithEvents AnsichtVonHinten As Button
    Friend WithEvents AnsichtVonRechts As Button
    Friend WithEvents AnsichtVonLinks As Button
    ''' <summary>
    ''' Each item must be a ToolStripButton, because the loops cast every item. The Tag of each item
    ''' holds its place number, 1 to 12.
    ''' </summary>
    Public WithEvents AnsichtWahl As ToolStrip
    Friend WithEvents AnsichtWahl1 As ToolStripButton
    Friend WithEvents AnsichtWahl2 As ToolStripButton
    Friend WithEvents AnsichtWahl3 As ToolStripButton
    Friend WithEvents AnsichtWahl4 As ToolStripButton
    Friend WithEvents AnsichtWahl5 As ToolStripButton
    Friend WithEvents AnsichtWahl6 As ToolStripButton
    Friend WithEvents AnsichtWahl7 As ToolStripButton
    Friend WithEvents AnsichtWahl8 As ToolStripButton
    Friend WithEvents AnsichtWahl9 As ToolStripButton
End Class
End Namespace
