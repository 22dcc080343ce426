Imports System.IO

Namespace ZendeRo_Win_24
''' <summary>The program's start: seeds the defaults and opens the window of the key given.</summary>
Public Module Start

    Public Sub Main(args As String())
        Application.EnableVisualStyles()
        Vorgaben()
        ' Only the first command-line argument is used; with none, the window key is "V_OE".
        Fenster.Starten(If(args.Length > 0, args(0), "V_OE"), "")
        ' Run without a form keeps the message loop alive after windows close; it ends only when
        ' Application.Exit is called.
        Application.Run()
    End Sub

    Public Sub Vorgaben()
        Dim S As Char = Path.DirectorySeparatorChar
        Dim Daten As String = Environment.GetFolderPath(Environment.SpecialFolder.Personal) & S & "ZendeRo" & S
        ' Each path is trimmed of trailing separators and given exactly one, so every stored
        ' folder ends in a single separator.
        Reg.Vorgabe("Pfad", "App", AppDomain.CurrentDomain.BaseDirectory.TrimEnd(S) & S)
        Reg.Vorgabe("Pfad", "Temp", Path.GetTempPath().TrimEnd(S) & S)
        Reg.Vorgabe("Pfad", "Block", Daten & "Block" & S)
        Reg.Vorgabe("Pfad", "PmDownload", Daten & "Download" & S)
        Directory.CreateDirectory(Reg.Lesen("Pfad", "Block"))
        Directory.CreateDirectory(Reg.Lesen("Pfad", "PmDownload"))
        Reg.Vorgabe("O_EI", "mTT", True)
        Reg.Vorgabe("Programm", "ProgArtWahl", 2)
        Reg.Vorgabe("O_MA", "Liste", "1:1|1:2|1:5|1:10|1:20|1:50|1:100|2:1|5:1|10:1")
        Reg.Vorgabe("O_MA", "Massstab", "1:1")
    End Sub

End Module
End Namespace
