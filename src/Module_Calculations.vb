''' <summary>
''' The optical formulas behind the results. D is the aperture and F the focal length in mm, N the
''' focal ratio F/D.
''' </summary>
Module ModuleCalculations

    ''' <summary>
    ''' Whole-sky counts of stars brighter than magnitudes 1 to 20.
    ''' </summary>
    Private ReadOnly starsBrighterThan() As Integer = {15, 48, 171, 513, 1602, 4800, 14000, 41000, _
        117000, 324000, 870000, 2270000, 5700000, 13800000, 32000000, 71000000, 150000000, _
        296000000, 560000000, 1000000000}

    Public Function keepDecPos(ByVal value As Single, ByVal decimals As Integer) As Single
        Return CSng(Math.Round(value, decimals))
    End Function

    Public Function calcFocalRatio(ByVal focallength As Single, ByVal aperture As Single) As Single
        Return focallength / aperture
    End Function

    ''' <summary>
    ''' Critical focus zone in µm for green light (0.55 µm).
    ''' </summary>
    Public Function calcCriticalFocusZone(ByVal focalRatio As Single) As Single
        Return 4.88 * 0.55 * focalRatio ^ 2
    End Function

    ''' <summary>
    ''' The eyepiece that gives a 7 mm exit pupil, the widest a dark-adapted eye takes.
    ''' </summary>
    Public Function calcMaxEyepieceFocalLength(ByVal focalRatio As Single) As Single
        Return 7 * focalRatio
    End Function

    Public Function calcMinEyepieceFocalLength(ByVal focallength As Single, ByVal maxMagnification As Single) As Single
        Return focallength / maxMagnification
    End Function

    ''' <summary>
    ''' Stores twice the aperture as the telescope's highest useful magnification.
    ''' </summary>
    Public Sub calcMaxMagnification(ByVal teleskop As Class_Telescope)
        teleskop.m_maxvergr = 2 * teleskop.m_aperture
    End Sub

    Public Function calcMinMagnification(ByVal focallength As Single, ByVal maxEyepieceFocalLength As Single) As Single
        Return focallength / maxEyepieceFocalLength
    End Function

    ''' <summary>
    ''' Resolution in arcseconds.
    ''' </summary>
    Public Function calcSeparationRayleigh(ByVal aperture As Single) As Single
        Return 138 / aperture
    End Function

    Public Function calcSeparationDawes(ByVal aperture As Single) As Single
        Return 116 / aperture
    End Function

    Public Function calcLimitMagnitude(ByVal aperture As Single) As Single
        Return 7.5 + 5 * Math.Log10(aperture / 10)
    End Function

    ''' <summary>
    ''' Stars of the whole sky brighter than the magnitude, rounded down; -1 outside 1 to 20.
    ''' </summary>
    Public Function calcStars(ByVal magnitude As Single) As Integer
        Dim wholeMagnitude As Integer = CInt(Math.Floor(magnitude))
        If wholeMagnitude < 1 Or wholeMagnitude > 20 Then Return -1
        Return starsBrighterThan(wholeMagnitude - 1)
    End Function

    ''' <summary>
    ''' Light gathered compared with a 7 mm eye pupil.
    ''' </summary>
    Public Function calcLightGathering(ByVal aperture As Single) As Single
        Return (aperture / 7) ^ 2
    End Function

    ''' <summary>
    ''' The smallest focal ratio at which a Fraunhofer achromat shows no false colour.
    ''' </summary>
    Public Function CalcBlendeDamitFraunhoferFarbrein(ByVal aperture As Single) As Single
        Return 0.122 * aperture
    End Function

    ''' <summary>
    ''' Diameter in µm of the Airy disc that a star lights on the chip, for a wavelength in nm.
    ''' </summary>
    Public Function lichtstaerke(ByVal wavelength As Single, ByVal aperture As Single, ByVal focallength As Single) As Single
        Return 2.44 * wavelength / 1000 * focallength / aperture
    End Function

    Public Function friendlyNameOfTelType(ByVal subtype As String) As String
        Select Case subtype
            Case "NEWTON" : Return "Newton reflector"
            Case "SCT" : Return "Schmidt-Cassegrain"
            Case "MCT" : Return "Maksutov-Cassegrain"
            Case "C" : Return "Cassegrain"
            Case "DK" : Return "Dall-Kirkham"
            Case "RC" : Return "Ritchey-Chretien"
            Case "MN" : Return "Maksutov-Newton"
            Case "SN" : Return "Schmidt-Newton"
            Case "KLEVTSOV" : Return "Klevtsov-Cassegrain"
            Case "KUTTER" : Return "Kutter Schiefspiegler"
            Case "YOLO" : Return "Yolo reflector"
            Case "APOFL" : Return "Fluorite apochromat"
            Case "APOSD" : Return "Super-low-dispersion apochromat"
            Case "APOED" : Return "ED apochromat"
            Case "APOPOPULAR" : Return "Budget apochromat"
            Case "FH" : Return "Fraunhofer achromat"
            Case "ACHROMAT" : Return "Achromat"
            Case "FHPOPULAR" : Return "Budget achromat"
            Case Else : Return subtype
        End Select
    End Function

    Public Function friendlyNameOfLenseType(ByVal type As String) As String
        Select Case type
            Case "PLOESSL" : Return "Ploessl"
            Case "ORTHO" : Return "Orthoscopic"
            Case "KELLNER" : Return "Kellner"
            Case "ERFLE" : Return "Erfle"
            Case "WA" : Return "Wide angle"
            Case "UWA" : Return "Ultra wide angle"
            Case "ZOOM" : Return "Zoom"
            Case Else : Return type
        End Select
    End Function

End Module
