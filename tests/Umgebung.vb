Imports Microsoft.Win32

''' <summary>
''' What every test starts from: clean settings with the program's defaults, no CAD connection,
''' no open window, and a fresh log of the CAD stand-in.
''' </summary>
Public Module Umgebung

    Public Log As String
    Public Geöffnet As String
    Public Beantwortet As Integer

    Public Sub Neu(Optional Punkte As String = "")
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        Registry.CurrentUser.DeleteSubKeyTree(Reg.Wurzel, False)
        Start.Vorgaben()
        Definitionen.BCadObj = Nothing
        Definitionen.LISP_ABBRUCH = False
        Beantwortet = 0
        Log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BCAD_STANDIN_LOG", Log)
        Environment.SetEnvironmentVariable("BCAD_STANDIN_POINTS", Punkte)
        ' A stand-in for the desktop's xdg-open: records each file opened, and its text.
        Geöffnet = IO.Path.GetTempFileName()
        Dim Ordner = IO.Path.GetDirectoryName(Geöffnet) & "/xdg"
        IO.Directory.CreateDirectory(Ordner)
        IO.File.WriteAllText(Ordner & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" >> " & Geöffnet & "; cat ""$1"" >> " & Geöffnet & vbLf)
        Shell("chmod +x " & Ordner & "/xdg-open", AppWinStyle.Hide, True)
        If Not Environment.GetEnvironmentVariable("PATH").StartsWith(Ordner) Then
            Environment.SetEnvironmentVariable("PATH", Ordner & ":" & Environment.GetEnvironmentVariable("PATH"))
        End If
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

    ''' <summary>Clicks a button of a tool strip as the mouse does (PerformClick raises no ItemClicked under Mono).</summary>
    Public Sub Klicken(Knopf As ToolStripItem)
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Knopf.Owner, {New ToolStripItemClickedEventArgs(Knopf)})
        Knopf.PerformClick()
    End Sub

    ''' <summary>Clicks a control as the mouse does.</summary>
    Public Sub Klick(Element As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Element, {EventArgs.Empty})
    End Sub

    ''' <summary>Answers the next message box or dialog that opens with Antwort.</summary>
    Public Sub Antworten(Antwort As DialogResult)
        Dim T As New Timer With {.Interval = 50}
        AddHandler T.Tick, Sub()
                               Dim D = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(F) F.Modal)
                               If D Is Nothing Then Exit Sub
                               T.Stop()
                               Beantwortet += 1
                               D.DialogResult = Antwort
                           End Sub
        T.Start()
    End Sub

End Module
