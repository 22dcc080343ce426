' Declares, as one part of the partial form class Ansicht, the fields holding its controls and a
' few constants and state values, with no methods of its own. The controls group into tab pages
' for Schnitt, Detail and Bruch, each with a ToolStrip of choice buttons, a scale ComboBox or
' numeric settings, and style or preset buttons, all hosted by the TabControl named Tab.
Namespace ZendeRo_Win_24
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Ansicht
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class bind event handlers to these controls with Handles clauses, and
    ''' those bindings move along whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents AnsichtWahl10 As ToolStripButton
    Friend WithEvents AnsichtWahl11 As ToolStripButton
    Friend WithEvents AnsichtWahl12 As ToolStripButton
    Friend WithEvents TabSchnitt As TabPage
    Friend WithEvents SchnittWahl As ToolStrip
    Friend WithEvents SchnittWahl1 As ToolStripButton
    Friend WithEvents SchnittWahl2 As ToolStripButton
    Friend WithEvents SchnittWahl3 As ToolStripButton
    Friend WithEvents SchnittWahl4 As ToolStripButton
    Friend WithEvents SchnittStil As Button
    Friend WithEvents SchnittMasstab As ComboBox
    Friend WithEvents SchnittMasstabT As Label
    Friend WithEvents TabDetail As TabPage
    Friend WithEvents DetailWahl As ToolStrip
    Friend WithEvents DetailWahl1 As ToolStripButton
    Friend WithEvents DetailWahl2 As ToolStripButton
    Friend WithEvents DetailMasstab As ComboBox
    Friend WithEvents DetailMasstabT As Label
    Friend WithEvents DetailStil As Button
    Friend WithEvents OptionenAUTOVP As CheckBox
    Friend WithEvents DetailRadiusT As Label
    Friend WithEvents DetailRadius As NumericUpDown
    Friend WithEvents DetailRadiusM As Button
    Friend WithEvents VorwahlStandard As Button
    Friend WithEvents VorwahlDraufsicht As Button
    Friend WithEvents VorwahlAlle As Button
    Friend WithEvents TabBruch As TabPage
    Friend WithEvents Tab As TabControl
    Friend WithEvents BruchWahl As ToolStrip
    Friend WithEvents BruchWahl1 As ToolStripButton
    Friend WithEvents BruchWahl2 As ToolStripButton
    Friend WithEvents BruchWahlLinien As ToolStrip
    Friend WithEvents BruchWahlLinien1 As ToolStripButton
    Friend WithEvents BruchWahlLinien2 As ToolStripButton
    Friend WithEvents BruchWahlLinien3 As ToolStripButton
    Friend WithEvents BruchWahlLinien4 As ToolStripButton
    ''' <summary>
    ''' Each numeric setting comes as three controls sharing one stem: a Button with suffix M, the
    ''' NumericUpDown itself and a Label with suffix T.
    ''' </summary>
    Friend WithEvents BruchLinienWellenHöheM As Button
    Friend WithEvents BruchLinienWellenHöhe As NumericUpDown
    Friend WithEvents BruchLinienWellenHöheT As Label
    Friend WithEvents BruchLinienWellenAbstandM As Button
    Friend WithEvents BruchLinienWellenAbstand As NumericUpDown
    Friend WithEvents BruchLinienWellenAbstandT As Label
    Friend WithEvents BruchLinienÜberstandM As Button
    Friend WithEvents BruchLinienÜberstand As NumericUpDown
    Friend WithEvents BruchLinienÜberstandT As Label
    Friend WithEvents BruchLinienAbstandM As Button
    Friend WithEvents BruchLinienAbstand As NumericUpDown
    Friend WithEvents BruchLinienAbstandT As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ESC As Button
    Friend WithEvents mnuTsAktu As ToolStripButton
    Friend WithEvents OptionenMassstabNeu As Button

    ''' <summary>
    ''' A Const is implicitly Shared, so other code can read this key through the class name without
    ''' a form instance.
    ''' </summary>
    Public Const Key As String = "V_AN"

#Region "Variablen"
    ''' <summary>
    ''' Being a compile-time constant of the enum type, this border style cannot change at run time.
    ''' </summary>
    Private Const FensterArt As FormBorderStyle = FormBorderStyle.FixedSingle

    ''' <summary>
    ''' As a public Boolean field it starts as False and any caller may set it.
    ''' </summary>
    Public aktuall As Boolean

    ''' <summary>
    ''' Typed as System.Array, so the element type is not fixed here, and the field stays Nothing
    ''' until something assigns it.
    ''' </summary>
    Private ListeMass As Array

#End Region

End Class
End Namespace
