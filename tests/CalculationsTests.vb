''' <summary>
''' Checks the formulas of ModuleCalculations against values worked out by hand, using precision
''' arguments where Single rounding matters. For example, the critical focus zone for N = 5 is 4.88
''' × 0.55 × 25 = 67.1 µm, and the limit magnitude for D = 200 is 7.5 + 5·log10(20) ≈ 14.005. The
''' tests also check the star table lookup and the fallback of the name lookups.
''' </summary>
Public Class CalculationsTests
    ' A 200/1000 telescope: N = 5.
    <Fact>
    Public Sub TheFormulasGiveTheValuesWorkedOutByHand()
        Assert.Equal(1.23F, keepDecPos(1.2345F, 2))
        Assert.Equal(5.0F, calcFocalRatio(1000, 200))
        Assert.Equal(67.1F, calcCriticalFocusZone(5), 3)
        Assert.Equal(35.0F, calcMaxEyepieceFocalLength(5))
        Assert.Equal(2.5F, calcMinEyepieceFocalLength(1000, 400))
        Assert.Equal(28.571F, calcMinMagnification(1000, 35), 3)
        Assert.Equal(0.69F, calcSeparationRayleigh(200), 4)
        Assert.Equal(0.58F, calcSeparationDawes(200), 4)
        Assert.Equal(14.005F, calcLimitMagnitude(200), 3)
        Assert.Equal(816.33F, calcLightGathering(200), 2)
        Assert.Equal(12.2F, CalcBlendeDamitFraunhoferFarbrein(100), 4)
        Assert.Equal(6.71F, lichtstaerke(550, 200, 1000), 4)

        Dim telescope As New Class_Telescope With {.m_aperture = 200}
        calcMaxMagnification(telescope)
        Assert.Equal(400.0F, telescope.m_maxvergr)
    End Sub

    <Fact>
    Public Sub StarsComeFromTheTableAtTheMagnitudeRoundedDown()
        Assert.Equal(15, calcStars(1))
        ' calcStars rounds the magnitude down before it reads the table. 14.9 becomes 14 and reads
        ' entry 13 (13800000), and 20.5 becomes 20 and reads the last entry. Magnitudes 0.9 and 21
        ' fall outside 1 to 20, so they give -1.
        Assert.Equal(13800000, calcStars(14.9))
        Assert.Equal(1000000000, calcStars(20.5))
        Assert.Equal(-1, calcStars(0.9))
        Assert.Equal(-1, calcStars(21))
    End Sub

    <Fact>
    Public Sub UnknownCodesKeepTheirName()
        Assert.Equal("Fraunhofer achromat", friendlyNameOfTelType("FH"))
        Assert.Equal("CMEN", friendlyNameOfTelType("CMEN"))
        Assert.Equal("Ultra wide angle", friendlyNameOfLenseType("UWA"))
        Assert.Equal("HUYGENS", friendlyNameOfLenseType("HUYGENS"))
    End Sub
End Class
