Imports System.Globalization

Namespace ZendeRo_Win_24
''' <summary>
''' Small helpers of all windows: pauses, help pages, pictures, message boxes, number and text
''' conversions and LISP point lists.
''' </summary>
Public Module Fu

    ''' <summary>Waits the given seconds while the windows keep working.</summary>
    Public Sub Anhalten(Sek As Double)
        Dim Ende As Date = Now.AddSeconds(Sek)
        Do While Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Opens a help page from the program's folder in the browser.</summary>
    Public Sub HilfeDateiStart(Datei As String)
        Dateiöffnen(Reg.Lesen("Pfad", "App") & Datei)
    End Sub

    ''' <summary>Opens a file or address with the program the system has for it (xdg-open under Unix).</summary>
    Public Sub Dateiöffnen(Datei As String)
        Try
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & Datei.Replace("\", "/") & """") With {.UseShellExecute = False})
            Else
                Process.Start(New ProcessStartInfo(Datei) With {.UseShellExecute = True})
            End If
        Catch ex As Exception
            FehlerMeldung(Sp.Fe(8) & " " & Datei)
        End Try
    End Sub

    ''' <summary>Shows a picture of the program's folder in PB; its Tag keeps the full path.</summary>
    Public Sub BildAnzeigen(Datei As String, PB As PictureBox, Einpassen As Boolean, Rahmen As Boolean)
        Dim Pfad As String = Reg.Lesen("Pfad", "App") & Datei
        PB.Tag = Pfad
        If Einpassen Then PB.SizeMode = PictureBoxSizeMode.Zoom
        If Rahmen Then PB.BorderStyle = BorderStyle.FixedSingle
        PB.Image = If(IO.File.Exists(Pfad), Image.FromFile(Pfad), Nothing)
    End Sub

    ''' <summary>Shows the picture file named by Tag enlarged in the zoom window.</summary>
    Public Sub ZoomBildAnzeigen(Tag As Object, Farbe As Color, Besitzer As Form)
        If Tag Is Nothing OrElse Not IO.File.Exists(Tag.ToString) Then Exit Sub
        ZoomWmf.Bild.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Tag.ToString)))
        ZoomWmf.BackColor = Farbe
        ZoomWmf.Show(Besitzer)
    End Sub

    ''' <summary>
    ''' The drawing scale chosen in the scale window (O_MA/Massstab, "1:2" etc.) as the factor of
    ''' drawing units per paper unit ("1:2" gives 2), and shown on the button.
    ''' </summary>
    Public Function MassStab(Knopf As ToolStripButton) As Double
        Dim M As String = Reg.Lesen("O_MA", "Massstab")
        Dim T() As String = M.Split(":"c)
        Knopf.Text = M
        Return StringInDouble(T(1)) / StringInDouble(T(0))
    End Function

    ''' <summary>A number from a text with "," or "." as decimal sign; 0 for no number.</summary>
    Public Function StringInDouble(s As Object) As Double
        Dim d As Double
        Dim t As String = CStr(s).Replace(" ", "").Replace("""", "").Replace(",", ".")
        If Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d
        Return 0
    End Function

    ''' <summary>A number as LISP reads it: "." as decimal sign.</summary>
    Public Function DoubleInString(d As Double) As String
        Return d.ToString(CultureInfo.InvariantCulture)
    End Function

    Public Function GradInBogenmass(Grad As Double) As Double
        Return Grad * Math.PI / 180
    End Function

    Public Function BogenmassInGrad(Bogen As Double) As Double
        Return Bogen * 180 / Math.PI
    End Function

    ''' <summary>A LISP point: "(list 1.5 2 0)".</summary>
    Public Function LispListErstellen(x As Double, y As Double, z As Double, Optional Liste As Boolean = True) As String
        Return "(list " & DoubleInString(x) & " " & DoubleInString(y) & " " & DoubleInString(z) & ")"
    End Function

    ''' <summary>The coordinates of a point object as a LISP list; Anzahl -1 takes all of them.</summary>
    Public Function ObjektInList(Punkt As Object, Anzahl As Integer) As String
        Dim Werte As New List(Of String)
        For i = 0 To If(Anzahl = -1, UBound(Punkt), Anzahl - 1)
            Werte.Add(DoubleInString(CDbl(Punkt(i))))
        Next
        Return "(list " & String.Join(" ", Werte) & ")"
    End Function

    ''' <summary>Removes the characters that file and block names can't hold ("¦" stays).</summary>
    Public Function NamenFilter(s As String) As String
        Return SonderZeichenEntfernenErsetzen(s, "")
    End Function

    ''' <summary>Replaces the characters that file names can't hold; Nothing stays Nothing.</summary>
    Public Function SonderZeichenEntfernenErsetzen(s As String, Ersatz As String) As String
        If s Is Nothing Then Return Nothing
        For Each c In "\/:*?""<>|"
            s = s.Replace(c, Ersatz)
        Next
        Return s
    End Function

    ''' <summary>The aliases of the part-data fields; none is set, so each label keeps its Sp.PosListe text.</summary>
    Public Sub LiWahlLesen()
        PosDatenSteuerung.Zeile = Enumerable.Repeat(New PosSpalte With {.NamenAlias = ""}, 9).ToArray()
    End Sub

    ''' <summary>
    ''' A message box. Art: F question, A warning, I information; JN adds Yes/No (with F also
    ''' Cancel). Size and alignment are the owner's wish and left to the system.
    ''' </summary>
    Public Function FehlerAnzeige(Text As String, Art As String, Titel As String, Besitzer As Form, Breite As Integer, Höhe As Integer,
                                  Optional Ausrichtung As ContentAlignment = ContentAlignment.MiddleLeft) As DialogResult
        Dim Knöpfe As MessageBoxButtons = MessageBoxButtons.OK
        Dim Symbol As MessageBoxIcon = MessageBoxIcon.Information
        If Art.StartsWith("F") Then Symbol = MessageBoxIcon.Question
        If Art.StartsWith("A") Then Symbol = MessageBoxIcon.Warning
        If Art.EndsWith("JN") Then Knöpfe = If(Art.StartsWith("F"), MessageBoxButtons.YesNoCancel, MessageBoxButtons.YesNo)
        Return MessageBox.Show(Besitzer, Text, Titel, Knöpfe, Symbol)
    End Function

    Public Sub FehlerMeldung(Text As String)
        MessageBox.Show(Text, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    ''' <summary>The factor of a view scale text: "1:2" gives 0.5, "2:1" gives 2.</summary>
    Public Function MassStabFaktor(M As String) As Double
        Dim T() As String = M.Split(":"c)
        Return StringInDouble(T(0)) / StringInDouble(T(1))
    End Function

End Module
End Namespace
