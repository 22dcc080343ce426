Imports Microsoft.Win32

Namespace ZendeRo_Win_24
''' <summary>
''' The program's settings, kept as text in the current user's registry under
''' Software\ZendeRo_Win_24\Abschnitt.
''' </summary>
Public Module Reg

    Public Const Wurzel As String = "Software\ZendeRo_Win_24"

    ''' <summary>The stored value, or Nothing when it was never written.</summary>
    Public Function Lesen(Abschnitt As String, Name As String) As Object
        Using K As RegistryKey = Registry.CurrentUser.OpenSubKey(Wurzel & "\" & Abschnitt)
            If K Is Nothing Then Return Nothing
            Return K.GetValue(Name)
        End Using
    End Function

    Public Sub Schreiben(Abschnitt As String, Name As String, Wert As Object)
        Using K As RegistryKey = Registry.CurrentUser.CreateSubKey(Wurzel & "\" & Abschnitt)
            K.SetValue(Name, CStr(Wert))
        End Using
    End Sub

    ''' <summary>Writes the value only where nothing is stored yet.</summary>
    Public Sub Vorgabe(Abschnitt As String, Name As String, Standard As Object)
        If Lesen(Abschnitt, Name) Is Nothing Then Schreiben(Abschnitt, Name, Standard)
    End Sub

    ''' <summary>Removes all of the program's settings.</summary>
    Public Sub AllesLöschen()
        Registry.CurrentUser.DeleteSubKeyTree(Wurzel, False)
    End Sub

End Module
End Namespace
