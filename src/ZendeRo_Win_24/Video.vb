' Fills an HTML template from the application folder with a title and one section per video,
' writes the result to the temp folder, opens it, and removes it after a pause.
Namespace ZendeRo_Win_24
Public Class Video


    Public Shared Sub Anzeigen(Titel As String, Untertitel() As String, Beschreibung() As String, Einbettung() As String)
        'Anzeigen eines Webvideos
        Dim Z As Short         'Zählervariable
        Dim Dateiname As String
        Dim Pfad As String
        Dim html As String
        Dim Satz As String
        Dim Satz1 As String
        Dim Satz2 As String
        Dim Satz3 As String

        Dateiname = "Video.html"

        Pfad = Reg.Lesen("Pfad", "App")
        ' If the template is missing, a message is shown and work continues with empty text.
        If IO.File.Exists(Pfad & Dateiname) Then
            html = IO.File.ReadAllText(Pfad & Dateiname)
        Else
            html = ""
            MsgBox("Nicht vorhanden. " & Pfad & Dateiname)
        End If

        html = html.Replace("*****TITEL*****", Titel)

        ' Non-breaking spaces keep the gaps around the dash in the heading.
        Satz1 = "<h1>*****ZÄHLER*****" & ChrW(160) & ChrW(160) & "-" & ChrW(160) & ChrW(160)    'Unterüberschrift
        Satz2 = "*****UNTERTITEL*****</h1>"               'Unterüberschrift
        Satz3 = "<h2>*****BESCHREIBUNG*****</h2>"         'Beschreibung
        Dim Einbettung1 As String = "<div class=""video-wrapper""> *****EINBETTUNG***** </div>"    'Einbetten des YT-Codes

        ' Untertitel sets the count. Beschreibung and Einbettung are read at the same index, so
        ' they need at least as many entries. Two subtitles give the headings "1. Video" and "2.
        ' Video".
        For Z = 0 To Untertitel.Length - 1
            Satz = Satz & Satz1.Replace("*****ZÄHLER*****", (Z + 1).ToString & ". Video") & Satz2.Replace("*****UNTERTITEL*****", Untertitel(Z)) & vbNewLine _
                                    & Satz3.Replace("*****BESCHREIBUNG*****", Beschreibung(Z)) & vbNewLine _
                                    & Einbettung1.Replace("*****EINBETTUNG*****", Einbettung(Z)) & vbNewLine _
                                    & "<h1>" & ChrW(160) & "</h1>"
        Next Z

        html = html.Replace("*****DATENSATZ*****", Satz)
        Pfad = Reg.Lesen("Pfad", "Temp")
        IO.File.WriteAllText(Pfad & Dateiname, html)

        Fu.Dateiöffnen(Pfad & Dateiname)
        ' Pausing before deletion keeps the file present while it is opened.
        Fu.Anhalten(3)

        If IO.File.Exists(Pfad & Dateiname) Then IO.File.Delete(Pfad & Dateiname)


    End Sub


End Class
End Namespace
