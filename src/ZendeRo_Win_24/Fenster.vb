Namespace ZendeRo_Win_24
''' <summary>
''' Opens the program's windows by key and keeps their place and size in the settings of that
''' key: L/T position, Wmin/Hmin plain and Wmax/Hmax extended size (TsErw), TsFix pinned on top.
''' </summary>
Public Module Fenster

    ''' <summary>Opens the window of Key; the caller's key is stored as its "Aufrufer".</summary>
    Public Sub Starten(Key As String, AufruferKey As String)
        Dim Frm As Form
        Select Case Key
            Case "Z_SR" : Frm = My.Forms.Schraffur
            Case "O_MA" : Frm = My.Forms.Massstab
            Case "O_EI" : Frm = My.Forms.Einstellungen
            Case "V_AN" : Frm = My.Forms.Ansicht
            Case "V_OE" : Frm = My.Forms.ProjektVerwaltung
            Case "P_BS" : Frm = My.Forms.BuS
            Case Else
                MsgBox(Key)
                Exit Sub
        End Select
        Reg.Schreiben(Key, "Aufrufer", AufruferKey)
        Frm.Show()
        Frm.Activate()
    End Sub

    ''' <summary>Places and sizes the window from its settings and shows it.</summary>
    Public Sub Anpassen(Frm As Form, Key As String, Art As Integer)
        Dim Erw As Boolean = CBool(If(Reg.Lesen(Key, "TsErw"), False))
        Dim L As Integer = CInt(If(Reg.Lesen(Key, "L"), 0))
        Dim T As Integer = CInt(If(Reg.Lesen(Key, "T"), 0))
        Dim Schirm As Rectangle = Screen.PrimaryScreen.WorkingArea
        Frm.StartPosition = FormStartPosition.Manual
        ' Width and height at once: a Resize between the two stored the old height.
        Frm.Size = New Size(CInt(Reg.Lesen(Key, If(Erw, "Wmax", "Wmin"))), CInt(Reg.Lesen(Key, If(Erw, "Hmax", "Hmin"))))
        Frm.Location = New Point(Math.Max(Schirm.Left, Math.Min(L, Schirm.Right - Frm.Width)),
                                 Math.Max(Schirm.Top, Math.Min(T, Schirm.Bottom - Frm.Height)))
        Frm.TopMost = CBool(If(Reg.Lesen(Key, "TsFix"), False))
        Frm.Visible = True
    End Sub

    ''' <summary>Stores the window's position (Move); the key is the form's own Key.</summary>
    Public Sub Schieben(Frm As Object)
        If Frm.WindowState <> FormWindowState.Normal Then Exit Sub
        Reg.Schreiben(Frm.Key, "L", Frm.Left)
        Reg.Schreiben(Frm.Key, "T", Frm.Top)
    End Sub

    ''' <summary>Stores the window's size as its extended or plain size.</summary>
    Public Sub GrößeSichern(Frm As Form, Key As String)
        If Frm.WindowState <> FormWindowState.Normal Then Exit Sub
        Dim Erw As Boolean = CBool(If(Reg.Lesen(Key, "TsErw"), False))
        Reg.Schreiben(Key, If(Erw, "Wmax", "Wmin"), Frm.Width)
        Reg.Schreiben(Key, If(Erw, "Hmax", "Hmin"), Frm.Height)
    End Sub

    ''' <summary>Brings the window to the front when the mouse is over it and it has no focus.</summary>
    Public Sub InVordergrund(Frm As Form, HatFokus As Boolean)
        If Not HatFokus And Form.ActiveForm IsNot Nothing Then Frm.Activate()
    End Sub

    ''' <summary>Hides the window while the user works in the CAD program, and shows it again.</summary>
    Public Sub EinAus(Frm As Form, Ein As Boolean, Aktivieren As Boolean)
        Frm.Visible = Ein
        If Ein And Aktivieren Then Frm.Activate()
    End Sub

    ''' <summary>Ends the program when the closed window was its last one.</summary>
    Public Sub WennMöglichSchließen(Frm As Form)
        For Each F As Form In Application.OpenForms
            If F IsNot Frm AndAlso F.Visible Then Exit Sub
        Next
        Application.ExitThread()
    End Sub

End Module
End Namespace
