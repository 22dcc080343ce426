Namespace My.Resources
    ''' <summary>The program's pictures (Resources.resx); each is a blank placeholder.</summary>
    Friend Module Resources

        ''' <summary>
        ''' One ResourceManager, created when the module is first used, serves every property. It
        ''' looks for the embedded resources under the base name "Resources" in this assembly and
        ''' resolves each name for the current UI culture, falling back to the neutral resources.
        ''' </summary>
        Private Manager As New Global.System.Resources.ResourceManager("Resources", GetType(Resources).Assembly)

        ''' <summary>
        ''' Every property below goes through this function with its own key, so a change to the
        ''' lookup or to the cast affects all pictures at once.
        ''' </summary>
        Private Function Bild(Name As String) As Bitmap
            ' GetObject returns Nothing for a name it does not know, and CType then passes Nothing
            ' on instead of throwing. An entry that exists but is not a Bitmap makes CType throw
            ' InvalidCastException. If no resources exist under the base name, GetObject throws
            ' MissingManifestResourceException.
            Return CType(Manager.GetObject(Name), Bitmap)
        End Function

        ''' <summary>
        ''' The lookup uses this string, not the property name, so the key must match the resource
        ''' entry letter for letter, including its spelling and case. Renaming only the property
        ''' leaves the lookup unchanged.
        ''' </summary>
        Friend ReadOnly Property Anscicht_Bruch_H As Bitmap
            Get
                Return Bild("Anscicht_Bruch_H")
            End Get
        End Property

        ''' <summary>
        ''' This is the partner of Anscicht_Bruch_H. The two keys differ only in their last letter,
        ''' so mixing them up gives the other picture with no error.
        ''' </summary>
        Friend ReadOnly Property Anscicht_Bruch_V As Bitmap
            Get
                Return Bild("Anscicht_Bruch_V")
            End Get
        End Property

        ''' <summary>
        ''' No property caches its result. Each read makes a new GetObject call, so a caller that
        ''' shows the same picture many times can keep its own reference.
        ''' </summary>
        Friend ReadOnly Property AnsichtExplode As Bitmap
            Get
                Return Bild("AnsichtExplode")
            End Get
        End Property

        ''' <summary>
        ''' The AnsichtWahl_ pictures share one prefix and a position suffix. Nothing here builds a
        ''' key from parts, so each new position needs its own resource entry and its own property.
        ''' </summary>
        Friend ReadOnly Property AnsichtWahl_ML As Bitmap
            Get
                Return Bild("AnsichtWahl_ML")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_MM As Bitmap
            Get
                Return Bild("AnsichtWahl_MM")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_MR As Bitmap
            Get
                Return Bild("AnsichtWahl_MR")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_MRR As Bitmap
            Get
                Return Bild("AnsichtWahl_MRR")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_OL As Bitmap
            Get
                Return Bild("AnsichtWahl_OL")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_OM As Bitmap
            Get
                Return Bild("AnsichtWahl_OM")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_OR As Bitmap
            Get
                Return Bild("AnsichtWahl_OR")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_UL As Bitmap
            Get
                Return Bild("AnsichtWahl_UL")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_UM As Bitmap
            Get
                Return Bild("AnsichtWahl_UM")
            End Get
        End Property

        Friend ReadOnly Property AnsichtWahl_UR As Bitmap
            Get
                Return Bild("AnsichtWahl_UR")
            End Get
        End Property

        ''' <summary>
        ''' The four break-line pictures differ only in their number. A fifth one would need both a
        ''' resource entry and a property, because keys are never built from numbers.
        ''' </summary>
        Friend ReadOnly Property Ansicht_Bruch_L1 As Bitmap
            Get
                Return Bild("Ansicht_Bruch_L1")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Bruch_L2 As Bitmap
            Get
                Return Bild("Ansicht_Bruch_L2")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Bruch_L3 As Bitmap
            Get
                Return Bild("Ansicht_Bruch_L3")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Bruch_L4 As Bitmap
            Get
                Return Bild("Ansicht_Bruch_L4")
            End Get
        End Property

        ''' <summary>
        ''' The two-digit suffix is part of the key, so a name such as "Ansicht_Einzelheit_1" would
        ''' find nothing and return Nothing.
        ''' </summary>
        Friend ReadOnly Property Ansicht_Einzelheit_01 As Bitmap
            Get
                Return Bild("Ansicht_Einzelheit_01")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Einzelheit_02 As Bitmap
            Get
                Return Bild("Ansicht_Einzelheit_02")
            End Get
        End Property

        ''' <summary>
        ''' Ansicht_Schnitt_01 to _04 follow the same two-digit key pattern as the detail pictures
        ''' above.
        ''' </summary>
        Friend ReadOnly Property Ansicht_Schnitt_01 As Bitmap
            Get
                Return Bild("Ansicht_Schnitt_01")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Schnitt_02 As Bitmap
            Get
                Return Bild("Ansicht_Schnitt_02")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Schnitt_03 As Bitmap
            Get
                Return Bild("Ansicht_Schnitt_03")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Schnitt_04 As Bitmap
            Get
                Return Bild("Ansicht_Schnitt_04")
            End Get
        End Property

        ''' <summary>
        ''' The six Ansicht_Wahl_V keys end in one letter each (H, L, O, R, U, V). A wrong letter
        ''' returns Nothing, not an exception.
        ''' </summary>
        Friend ReadOnly Property Ansicht_Wahl_VH As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VH")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Wahl_VL As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VL")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Wahl_VO As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VO")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Wahl_VR As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VR")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Wahl_VU As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VU")
            End Get
        End Property

        Friend ReadOnly Property Ansicht_Wahl_VV As Bitmap
            Get
                Return Bild("Ansicht_Wahl_VV")
            End Get
        End Property

        ''' <summary>
        ''' The two language pictures differ only in their key. The caller decides which one is
        ''' shown.
        ''' </summary>
        Friend ReadOnly Property EINST_SP_EngUsa As Bitmap
            Get
                Return Bild("EINST_SP_EngUsa")
            End Get
        End Property

        Friend ReadOnly Property EINST_SP_deu As Bitmap
            Get
                Return Bild("EINST_SP_deu")
            End Get
        End Property

        Friend ReadOnly Property Einstellugen_Monitor As Bitmap
            Get
                Return Bild("Einstellugen_Monitor")
            End Get
        End Property

        ''' <summary>
        ''' Schraffur_01 to _06 are looked up one by one. Code that picks a hatch by number has to
        ''' map the number to one of these six properties itself.
        ''' </summary>
        Friend ReadOnly Property Schraffur_01 As Bitmap
            Get
                Return Bild("Schraffur_01")
            End Get
        End Property

        Friend ReadOnly Property Schraffur_02 As Bitmap
            Get
                Return Bild("Schraffur_02")
            End Get
        End Property

        Friend ReadOnly Property Schraffur_03 As Bitmap
            Get
                Return Bild("Schraffur_03")
            End Get
        End Property

        Friend ReadOnly Property Schraffur_04 As Bitmap
            Get
                Return Bild("Schraffur_04")
            End Get
        End Property

        Friend ReadOnly Property Schraffur_05 As Bitmap
            Get
                Return Bild("Schraffur_05")
            End Get
        End Property

        Friend ReadOnly Property Schraffur_06 As Bitmap
            Get
                Return Bild("Schraffur_06")
            End Get
        End Property

        Friend ReadOnly Property mnuPV_Entfernen As Bitmap
            Get
                Return Bild("mnuPV_Entfernen")
            End Get
        End Property

        Friend ReadOnly Property mnuPV_Hinzu As Bitmap
            Get
                Return Bild("mnuPV_Hinzu")
            End Get
        End Property

        ''' <summary>
        ''' This key contains ö and ß. The source file must keep these characters exactly, or the
        ''' string no longer matches the entry name.
        ''' </summary>
        Friend ReadOnly Property mnuPV_KonAuflöß As Bitmap
            Get
                Return Bild("mnuPV_KonAuflöß")
            End Get
        End Property

        Friend ReadOnly Property mnuPV_KonHinzu As Bitmap
            Get
                Return Bild("mnuPV_KonHinzu")
            End Get
        End Property

        Friend ReadOnly Property mnuPV_aktuall As Bitmap
            Get
                Return Bild("mnuPV_aktuall")
            End Get
        End Property

        Friend ReadOnly Property mnuStVideo As Bitmap
            Get
                Return Bild("mnuStVideo")
            End Get
        End Property

        Friend ReadOnly Property mnuTsAus As Bitmap
            Get
                Return Bild("mnuTsAus")
            End Get
        End Property

        ''' <summary>
        ''' BuS.snlOptionenEA shows mnuTsErw0 when the option columns are switched on and mnuTsErw1
        ''' when they are switched off.
        ''' </summary>
        Friend ReadOnly Property mnuTsErw0 As Bitmap
            Get
                Return Bild("mnuTsErw0")
            End Get
        End Property

        Friend ReadOnly Property mnuTsErw1 As Bitmap
            Get
                Return Bild("mnuTsErw1")
            End Get
        End Property

        Friend ReadOnly Property mnuTsFix0 As Bitmap
            Get
                Return Bild("mnuTsFix0")
            End Get
        End Property

        ''' <summary>
        ''' BuS swaps mnuTsGroß and mnuTsKlein on its list and input toggles. mnuTsKlein is shown
        ''' while a panel is open, mnuTsGroß while it is closed.
        ''' </summary>
        Friend ReadOnly Property mnuTsGroß As Bitmap
            Get
                Return Bild("mnuTsGroß")
            End Get
        End Property

        Friend ReadOnly Property mnuTsHil As Bitmap
            Get
                Return Bild("mnuTsHil")
            End Get
        End Property

        Friend ReadOnly Property mnuTsKlein As Bitmap
            Get
                Return Bild("mnuTsKlein")
            End Get
        End Property

        Friend ReadOnly Property mnuTsMin As Bitmap
            Get
                Return Bild("mnuTsMin")
            End Get
        End Property

        Friend ReadOnly Property mnuTsOK As Bitmap
            Get
                Return Bild("mnuTsOK")
            End Get
        End Property

        Friend ReadOnly Property mnuTsOK1 As Bitmap
            Get
                Return Bild("mnuTsOK1")
            End Get
        End Property

        ''' <summary>
        ''' A picture added to the resource file can be reached from code only once a matching
        ''' property like this one exists here.
        ''' </summary>
        Friend ReadOnly Property online_ON As Bitmap
            Get
                Return Bild("online_ON")
            End Get
        End Property

    End Module
End Namespace
