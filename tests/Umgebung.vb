Imports Microsoft.Win32

''' <summary>
''' What every test starts from: clean settings with the program's defaults, no CAD connection,
''' no open window, and a fresh log of the CAD stand-in.
''' </summary>
Public Module Umgebung

    Public Log As String

    Public Sub Neu(Optional Punkte As String = "")
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree(Reg.Wurzel, False)
        Start.Vorgaben()
        Definitionen.BCadObj = Nothing
        Definitionen.LISP_ABBRUCH = False
        Log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BCAD_STANDIN_LOG", Log)
        Environment.SetEnvironmentVariable("BCAD_STANDIN_POINTS", Punkte)
    End Sub

    ''' <summary>What the CAD stand-in was sent, a line each.</summary>
    Public Function Gesendet() As String
        Return IO.File.ReadAllText(Log)
    End Function

    ''' <summary>Opens the window of Key as the program does and gives it back.</summary>
    Public Function Öffnen(Key As String) As Form
        Fenster.Starten(Key, "")
        Application.DoEvents()
        Return Application.OpenForms.Cast(Of Form).Last(Function(F) CallByName(F, "Key", CallType.Get) = Key)
    End Function

    ''' <summary>Answers the next message box or dialog that opens with Antwort.</summary>
    Public Sub Antworten(Antwort As DialogResult)
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim D = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(F) F.Modal)
                               If D Is Nothing Then Exit Sub
                               T.Stop()
                               D.DialogResult = Antwort
                           End Sub
        T.Start()
    End Sub

End Module
