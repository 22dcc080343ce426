Namespace ZendeRo_Win_24
Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load sets the hand cursor on this strip. MouseMove on the strip and on its buttons brings
    ''' the window to the front.
    ''' </summary>
    Public WithEvents mnuTS As ToolStrip
    Public WithEvents mnuTsErw As ToolStripButton
    ''' <summary>
    ''' Its checked state is stored as "TsFix" and read back in Load. While it is checked, ESC does
    ''' not close the window.
    ''' </summary>
    Public WithEvents mnuTsFix As ToolStripButton
    Friend WithEvents mnuTsAus As ToolStripButton
    Friend WithEvents mnuTsHilf As ToolStripButton
    ''' <summary>
    ''' Minimizes with aktuall switched off, so the Move this causes is not stored.
    ''' </summary>
    Friend WithEvents mnuTsMin As ToolStripButton
    Public WithEvents SC1 As SplitContainer
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents ColorDialog2 As ColorDialog
    Public WithEvents mnuOnlineAnzeige As ToolStripButton
    Friend WithEvents ColorDialog3 As ColorDialog
    Friend WithEvents ColorDialog4 As ColorDialog
    ''' <summary>
    ''' The selected page is stored as "Tab" only after Shown. Shown also restores it.
    ''' </summary>
    Friend WithEvents TAB As TabControl
    Friend WithEvents tabInfo As TabPage
    Friend WithEvents Panel1 As Panel
    Public WithEvents InfoBeschreibung As TextBox
    Friend WithEvents tabSprache As TabPage
    Friend WithEvents TabSprach As Panel
    ''' <summary>
    ''' Stored as "mTT". On the next Load it turns the tooltips and the control box on or off.
    ''' </summary>
    Public WithEvents Sprache_TT As CheckBox
    Friend WithEvents Sprache_D As RadioButton
    Friend WithEvents Sprache_E As RadioButton
    Friend WithEvents tabCAD As TabPage
    Public WithEvents CAD_EinstellungenMenüWerkzeug As CheckBox
    Public WithEvents CAD_EinstellungenMenüEinlesen As Button
    Friend WithEvents CAD_TS As GroupBox
    ''' <summary>
    ''' Its value is stored as "TS_H". It is sent to the CAD program as TEXTSIZE only when it is
    ''' above 0.
    ''' </summary>
    Friend WithEvents CAD_TS_H As NumericUpDown
    ''' <summary>
    ''' Load fills it with the .ttf names from the system fonts folder. Its selection is stored as
    ''' "Fontfile" and given to the program's text style.
    ''' </summary>
    Friend WithEvents CAD_FontfileListe As ComboBox
    Friend WithEvents CAD_TS_Font As Label
    Friend WithEvents CAD_TS_SH As Label
    Friend WithEvents CAD_LS As GroupBox
    ''' <summary>
    ''' Characters 9 and 10 of each CAD_LSN_xx_L name form the setting key "LSN_xx", so renaming
    ''' these combo boxes breaks the mapping.
    ''' </summary>
    Friend WithEvents CAD_LSN_SY_L As ComboBox
    Friend WithEvents CAD_LSN_SY_T As Label
    Friend WithEvents CAD_LSN_NZ_L As ComboBox
    Friend WithEvents CAD_LSN_ZE_L As ComboBox
    Friend WithEvents CAD_LSN_ME_L As ComboBox
    Friend WithEvents CAD_LSN_NZ_T As Label
    Friend WithEvents CAD_LSN_RS_L As ComboBox
    Friend WithEvents CAD_LSN_RS_T As Label
    Friend WithEvents CAD_LSN_ZE_T As Label
    Friend WithEvents CAD_LSN_PN_L As ComboBox
    Friend WithEvents CAD_LSN_PN_T As Label
    Friend WithEvents CAD_LSN_ME_T As Label
    Friend WithEvents CAD_LSN_3E_L As ComboBox
    Friend WithEvents CAD_LSN_3E_T As Label
    Public WithEvents CAD_Error_setzen As Button
    Friend WithEvents tabVariabeln As TabPage
    Friend WithEvents tabVar As Panel
    ''' <summary>
    ''' Asks first, then deletes all settings and reloads the window with the defaults.
    ''' </summary>
    Friend WithEvents VaRegZurück As Button
    ''' <summary>
    ''' This value and the two other Va values below are each stored under a key equal to the
    ''' control's name.
    ''' </summary>
    Friend WithEvents VaMlÜs As NumericUpDown
    Public WithEvents VaMlÜsT As Label
    Friend WithEvents VaAbBemBem As NumericUpDown
    Public WithEvents VaAbBemBemT As Label
    Friend WithEvents VaAbVollBem As NumericUpDown
    Public WithEvents VaAbVollBemT As Label
    Friend WithEvents tabFenster As TabPage
End Class
End Namespace
