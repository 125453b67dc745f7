''' <summary>
''' Checks the results that appear when cameras, binning, a Barlow or reducer, wavelength and age
''' are combined with the sample telescopes and eyepieces. Every test starts from
''' MainWindowWithSample, and setting SelectedIndex, Checked or Value in code fires the same
''' handlers as the user would. The expected numbers follow from the sample data: a first camera of
''' 1600 x 1200 pixels of 7.4 µm on a 1000 mm telescope, and a 2x Barlow.
''' </summary>
Public Class SelectionTests
    <Fact>
    Public Sub ACameraOnATelescopeGivesTheCcdResultsAtTheChosenBinning()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            window.ComboBox_SelectedCameraModel.SelectedIndex = 0
            ' The first camera allows binning up to 3x3, and the list starts at 1x1.
            Assert.Equal({"1x1", "2x2", "3x3"}, window.ComboBox_BinningMax.Items.Cast(Of String)())
            Assert.Equal("1x1", window.ComboBox_BinningMax.Text)
            ' 206.265 x 7.4 / 1000 ≈ 1.53 arcseconds per pixel.
            Assert.Equal("1.53", window.TextBox_CCDImageScale.Text)
            ' 1600 x 1.526 / 60 ≈ 40.7 and 1200 x 1.526 / 60 ≈ 30.5 arcminutes.
            Assert.Equal("40.7 x 30.5", window.TextBox_FOVCCD.Text)
            ' 0.38 matches the telescope's 0.58" Dawes limit divided by the 1.53" pixel scale.
            Assert.Equal("0.38", window.TextBox_Oversampling.Text)
            Assert.Equal("1600 x 1200", window.TextBox_Photo_Dimensions.Text)

            ' 2x2 binning halves each side, to 800 x 600, and doubles the pixel scale to 3.05.
            window.ComboBox_BinningMax.SelectedIndex = 1
            Assert.Equal("800 x 600", window.TextBox_Photo_Dimensions.Text)
            Assert.Equal("3.05", window.TextBox_CCDImageScale.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ACameraAloneShowsItsChipButNoCcdResults()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedCameraModel.SelectedIndex = 0
            Assert.Equal("7.4", window.TextBox_SelectedCameraPixelSizeX.Text)
            ' 1600 x 7.4 µm = 11.84 mm and 1200 x 7.4 µm = 8.88 mm, which gives a 14.8 mm diagonal
            ' and 11.84 x 8.88 = 105.14 mm².
            Assert.Equal("14.8", window.TextBox_SelectedCameraChipDiagonal.Text)
            Assert.Equal("105.14", window.TextBox_SelectedCameraChipSurface.Text)
            Assert.Equal("4000", window.TextBox_SelectedCameraDynamics.Text)
            ' A range of 4000 needs 12 bits, since 2^12 = 4096 is the first power of two that
            ' reaches it.
            Assert.Equal("12", window.TextBox_SelectedCameraADConverterNeeded.Text)
            ' 2.5 x log10(4000) ≈ 9 magnitudes.
            Assert.Equal("9", window.TextBox_SelectedCameraSupMagOnSameFOV.Text)
            Assert.Equal("13333", window.TextBox_ADUValueForFlat.Text)
            Assert.True(window.ContextMenuStrip_CameraManufacturer.Enabled)
            ' Without a telescope there is no focal length, so the CCD results stay empty while
            ' the chip data is filled.
            Assert.Equal("", window.TextBox_CCDImageScale.Text)
            Assert.Equal("", window.TextBox_Photo_Dimensions.Text)

            window.ComboBox_SelectedCameraModel.SelectedIndex = 1
            ' The second camera allows only 2x2, so the binning list is rebuilt for each camera.
            Assert.Equal({"1x1", "2x2"}, window.ComboBox_BinningMax.Items.Cast(Of String)())
            Assert.False(window.ContextMenuStrip_CameraManufacturer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub TheExposureCalculatorUsesTheChosenCamerasFactors()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedCameraModel.SelectedIndex = 0
            ' The chosen camera names the calculator and scales the 100 s to 120, 100 and 150 s
            ' for red, green and blue.
            Assert.Equal({"Exposure calculator - Mono CCD 1600", True, "120", "100", "150"}, ExposureCalculator(window))
            window.ComboBox_SelectedCameraModel.SelectedIndex = 1
            ' Index 1 of the returned array is the monochrome group's Enabled flag, which the
            ' second camera turns off.
            Assert.False(CBool(ExposureCalculator(window)(1)))
        End Using
    End Sub

    <Fact>
    Public Sub TickingTheBarlowScalesTheFocalLengthAndClearingItRestoresIt()
        Using window = MainWindowWithSample()
            ' The Barlow group holds exactly one check box, and Single fails the test if that
            ' changes.
            Dim barlowUsed = window.GroupBox_Barlow.Controls.OfType(Of CheckBox)().Single()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            window.ComboBox_SelectedEyepieceModel.SelectedIndex = 0
            window.ComboBox_SelectedBarlowModel.SelectedIndex = 0
            Assert.Equal("2", window.TextBox_SelectedBarlowMultiplier.Text)
            Assert.Equal("1000", window.TextBox_SelectedTelescopeFocalLength.Text)

            ' Ticking the box multiplies the focal length: 1000 x 2 = 2000 mm, so f/10 and 2000 /
            ' 25 mm = 80x.
            barlowUsed.Checked = True
            Assert.Equal("2000", window.TextBox_SelectedTelescopeFocalLength.Text)
            Assert.Equal("10", window.TextBox_SelectedTelescopeFocalRatio.Text)
            Assert.Equal("80", window.TextBox_Magnification.Text)

            ' Changing the telescope while the box is ticked recomputes the magnification range
            ' and the progress bar's minimum with it.
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 1
            Assert.Equal("14", window.Label_MagnificationMin.Text)
            Assert.Equal(14, window.ProgressBar_Magnification.Minimum)

            ' The second model halves the focal length, 1000 x 0.5 = 500 mm, so 20x with the same
            ' eyepiece.
            window.ComboBox_SelectedBarlowModel.SelectedIndex = 1
            Assert.Equal("500", window.TextBox_SelectedTelescopeFocalLength.Text)
            Assert.Equal("20", window.TextBox_Magnification.Text)

            ' Clearing the box restores the plain 1000 mm and 40x.
            barlowUsed.Checked = False
            Assert.Equal("1000", window.TextBox_SelectedTelescopeFocalLength.Text)
            Assert.Equal("40", window.TextBox_Magnification.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheWavelengthChangesTheAiryDisc()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            window.NumericUpDown_WaveLength.Value = 650
            ' 7.93 equals 6.71 x 650 / 550, so the Airy disc figure scales in proportion to the
            ' wavelength.
            Assert.Equal("7.93", window.TextBox_Illumination_Telescope.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheYearOfBirthChangesTheEyePupil()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            window.ComboBox_SelectedEyepieceModel.SelectedIndex = 0
            ' Raising the age to 50 shrinks the eye pupil from 7 to 6 mm.
            window.NumericUpDown_YearOfBirth.Value = Now.Year - 50
            Assert.Equal("6", window.TextBox_EyePupil.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ThePhotoDimensionsWindowHasThePhotosSize()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedCameraModel.SelectedIndex = 0
            window.ComboBox_BinningMax.SelectedIndex = 1
            window.ToolStripMenuItem_PhotoDimensions_Show.PerformClick()
            Dim photo = OpenWindow(Of Form_Photo_Dimensions)()
            ' The photo window's client area matches the binned image, 800 x 600 pixels.
            Assert.Equal(New Drawing.Size(800, 600), photo.ClientSize)
            photo.Close()
        End Using
    End Sub

    <Fact>
    Public Sub TheRedScreenShowsTheRedBoxUntilItCloses()
        Using window = MainWindowWithSample()
            window.RedScreenToolStripMenuItem.PerformClick()
            Dim redBox = OpenWindow(Of Form_RedBox)()
            Assert.NotNull(redBox)
            ' The red box covers the full width of the primary screen.
            Assert.Equal(Screen.PrimaryScreen.Bounds.Width, redBox.Width)
            ' Closing the red screen also disposes the red box opened with it.
            OpenWindow(Of Form_RedScreen)().Close()
            Assert.True(redBox.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub VisitShowsTheManufacturersPage()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedEyepieceModel.SelectedIndex = 0
            window.ToolStripMenuItem_EyepieceManufacturer_Visit.PerformClick()
            Dim browser = OpenWindow(Of Form_WebBrowser)()
            ' The browser opens on the eyepiece manufacturer's page from the sample file, and that
            ' address becomes its caption.
            Assert.Equal("https://example.com/ploessl", browser.Text)
            browser.Close()
        End Using
    End Sub
End Class
