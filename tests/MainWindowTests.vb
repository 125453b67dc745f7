''' <summary>
''' Drives the main window the way a user would and checks what each action shows. Most tests start
''' from MainWindowWithSample, which loads the sample equipment file through the File menu's dialog.
''' Choosing models then fills the result boxes, and modal dialogs are answered from inside
''' WithModal. Non-modal windows are found afterwards through OpenWindow. The expected figures
''' belong to the first sample telescope: 1000 mm at f/5.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub LoadingTheSampleFileFillsTheWindowAndKeepsWorkdir()
        Using window = MainWindowWithSample()
            For Each box In {window.ComboBox_SelectedTelescopeModel, window.ComboBox_SelectedBarlowModel,
                             window.ComboBox_SelectedEyepieceModel, window.ComboBox_SelectedCameraModel}
                ' The sample file holds two models of each kind, and each one becomes an item of
                ' its kind's combo box.
                Assert.Equal(2, box.Items.Count)
            Next
            Assert.Equal("Newton 200/1000", window.ComboBox_SelectedTelescopeModel.Items(0))
            ' No model is chosen yet, so the combo box shows the label's prompt instead of an
            ' item.
            Assert.Equal(window.Label_PleaseSelectATelescope.Text, window.ComboBox_SelectedTelescopeModel.Text)
            ' The bar counts the loaded cameras, so two cameras fill it to 2.
            Assert.Equal(2, window.ProgressBar_LoadedCameras.Value)
            Assert.Equal("2", window.Label_CountEyepieces.Text)
            ' The types box takes the loaded text, section marker lines included.
            Assert.Contains("START TELESCOPE", window.TextBox_EquipmentTypes.Text)
            ' Loading stores the folder of the chosen file under WORKDIR, so the next dialog can
            ' start there.
            Assert.Equal(IO.Path.GetDirectoryName(SampleFile), New Class_RegistryManager().getSubKey("WORKDIR"))
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheFileDialogLoadsNothing()
        Using window As New Form_BrasaRio
            window.Show()
            ' Cancel is found by its caption, because the dialog's buttons are reached only
            ' through its Controls collection.
            WithModal(Sub() window.LoadEquipmentToolStripMenuItem.PerformClick(),
                      Sub(dialog) dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick())
            ' With the dialog cancelled, the lists and the types box stay empty.
            Assert.Equal(0, window.ComboBox_SelectedTelescopeModel.Items.Count)
            Assert.Equal("", window.TextBox_EquipmentTypes.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingATelescopeShowsItsValues()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            ' Selecting index 0 in code raises the same change handler a click would, which fills
            ' every box below.
            Assert.Equal("Newton reflector", window.TextBox_SelectedTelescopeSubtype.Text)
            Assert.Equal("1000", window.TextBox_SelectedTelescopeFocalLength.Text)
            ' The expected values fit a 200 mm aperture, since 1000 / 5 = 200. From that, 400x is
            ' 2 x 200, 2.5 mm is 1000 / 400, and 0.69 and 0.58 are 138 / 200 and 116 / 200.
            Assert.Equal("5", window.TextBox_SelectedTelescopeFocalRatio.Text)
            Assert.Equal("67.1", window.TextBox_SelectedTelescopeCFZ.Text)
            Assert.Equal("35", window.TextBox_SelectedTelescopeMaxOcularFocalLength.Text)
            Assert.Equal("2.5", window.TextBox_SelectedTelescopeMinOcularFocalLength.Text)
            Assert.Equal("0.69", window.TextBox_SelectedTelescopeResRayleigh.Text)
            Assert.Equal("0.58", window.TextBox_SelectedTelescopeResDawes.Text)
            Assert.Equal("14", window.TextBox_SelectedTelescopeLimMag.Text)
            Assert.Equal("13800000", window.TextBox_Stars.Text)
            ' 816 is (200 / 7)², the light grasp against a 7 mm eye pupil.
            Assert.Equal("816", window.TextBox_LightGathering.Text)
            Assert.Equal("6.71", window.TextBox_Illumination_Telescope.Text)
            ' 29 is 1000 / 35 rounded, and 400 is the top of the range.
            Assert.Equal({"29", "400"}, {window.Label_MagnificationMin.Text, window.Label_MagnificationMax.Text})
            Assert.True(window.NumericUpDown_WaveLength.Enabled)
            ' The second telescope turns the manufacturer menu off again, so its state follows the
            ' chosen model.
            Assert.True(window.ContextMenuStrip_TelescopeManufacturer.Enabled)

            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 1
            Assert.False(window.ContextMenuStrip_TelescopeManufacturer.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAnEyepieceShowsTheVisualResults()
        Using window = MainWindowWithSample()
            ' The age sets the eye pupil: 30 years gives 7 mm here, and SelectionTests shows 50
            ' years giving 6 mm.
            window.NumericUpDown_YearOfBirth.Value = Now.Year - 30
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            window.ComboBox_SelectedEyepieceModel.SelectedIndex = 0
            ' 40x from 1000 mm implies a 25 mm eyepiece, and the progress bar takes the same
            ' number.
            Assert.Equal("40", window.TextBox_Magnification.Text)
            Assert.Equal(40, window.ProgressBar_Magnification.Value)
            Assert.Equal("7", window.TextBox_EyePupil.Text)
            ' 200 mm / 40x = 5 mm. This fits inside the 7 mm eye pupil, which is why the tooltip
            ' below reports a fit.
            Assert.Equal("5", window.TextBox_ExitPupil.Text)
            Assert.Equal("1.3", window.TextBox_VisualFOV_dec.Text)
            ' 1.3° is shown in degrees and minutes: 0.3 x 60 = 18'.
            Assert.Equal("1° 18'", window.TextBox_VisualFOV_deg.Text)
            Assert.Equal("The exit pupil fits your eye pupil.", window.ToolTip_ExitPupil.GetToolTip(window.TextBox_ExitPupil))

            ' 1000 mm / 40 mm gives 25x, below the telescope's lowest 29x: the bar stops at 29.
            window.ComboBox_SelectedEyepieceModel.SelectedIndex = 1
            Assert.Equal("25", window.TextBox_Magnification.Text)
            Assert.Equal(29, window.ProgressBar_Magnification.Value)
            Assert.Equal("2° 43'", window.TextBox_VisualFOV_deg.Text)
            ' At 25x the exit pupil is 200 / 25 = 8 mm, which is wider than the 7 mm eye pupil, so
            ' the tooltip warns instead.
            Assert.Contains("light is lost", window.ToolTip_ExitPupil.GetToolTip(window.TextBox_ExitPupil))
        End Using
    End Sub

    <Fact>
    Public Sub EditCopyPutsOnlyTheChosenSectionsOnTheClipboard()
        Using window = MainWindowWithSample()
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            ' Only the telescope is chosen, so the copied text holds that one section.
            window.CopyToolStripMenuItem.PerformClick()
            Dim text As String = Clipboard.GetText()
            Assert.Contains("=== TELESCOPE ===", text)
            Assert.Contains("Model: Newton 200/1000" & vbNewLine, text)
            ' Each field ends with vbNewLine, so the value is checked whole and not as a prefix of
            ' a longer number.
            Assert.Contains("Focal ratio [mm]: 5" & vbNewLine, text)
            Assert.DoesNotContain("=== EYEPIECE ===", text)
            Assert.DoesNotContain("=== CAMERA ===", text)
            Assert.DoesNotContain("=== BARLOW/REDUCER ===", text)
        End Using
    End Sub

    <Fact>
    Public Sub TheTypeInfoWindowAnswersForTheChosenTelescope()
        Using window = MainWindowWithSample()
            Dim title As String = "", description As String = ""
            ' showInfo captures title and description through the closure, because the info window
            ' is modal and must be closed inside WithModal before the menu click returns.
            Dim showInfo = Sub() WithModal(Sub() window.ToolStripMenuItem_ShowInfo.PerformClick(),
                                           Sub(info)
                                               title = info.Text
                                               description = CType(info, Form_TelescopeInfo).TextBox_Description.Text
                                               info.Close()
                                           End Sub)
            ' The second telescope's type has its own info text, which becomes the window's title
            ' and description.
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 1
            showInfo()
            Assert.Equal("Fraunhofer Achromat", title)
            Assert.Equal("Focal ratio recommented: 12.2", description)

            ' The first telescope's type has no info text, so the window falls back to a generic
            ' title and message.
            window.ComboBox_SelectedTelescopeModel.SelectedIndex = 0
            showInfo()
            Assert.Equal("About this telescope type", title)
            Assert.Equal("No information is available", description)
        End Using
    End Sub

    <Fact>
    Public Sub TheStatusHintFollowsTheMouseOverTheTypeBoxes()
        Using window = MainWindowWithSample()
            Dim raise = Sub(box As TextBox, name As String)
                            ' OnMouseEnter and OnMouseLeave are protected on Control, so they are
                            ' invoked by reflection to raise the events without a real mouse.
                            GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
                        End Sub
            ' The indicator starts at MSG_NO_NEWS, and entering either type box switches it to
            ' MSG_POPUP_AVAILABLE until the mouse leaves.
            Assert.Equal(MSG_NO_NEWS, window.ToolStripStatusLabel_Indicator.Text)
            raise(window.TextBox_SelectedTelescopeType, "OnMouseEnter")
            Assert.Equal(MSG_POPUP_AVAILABLE, window.ToolStripStatusLabel_Indicator.Text)
            raise(window.TextBox_SelectedTelescopeType, "OnMouseLeave")
            Assert.Equal(MSG_NO_NEWS, window.ToolStripStatusLabel_Indicator.Text)
            raise(window.TextBox_SelectedTelescopeSubtype, "OnMouseEnter")
            Assert.Equal(MSG_POPUP_AVAILABLE, window.ToolStripStatusLabel_Indicator.Text)
            raise(window.TextBox_SelectedTelescopeSubtype, "OnMouseLeave")
            Assert.Equal(MSG_NO_NEWS, window.ToolStripStatusLabel_Indicator.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheExposureCalculatorOpensWithNeutralFactorsWithoutACamera()
        Using window = MainWindowWithSample()
            ' With no camera chosen, the title says Default, the monochrome group stays enabled
            ' and each filter keeps the 100 s entered.
            Assert.Equal({"Exposure calculator - Default", True, "100", "100", "100"}, ExposureCalculator(window))
            ' The View menu entry opens the same calculator with the same state as the camera
            ' tab's button.
            Assert.Equal({"Exposure calculator - Default", True, "100", "100", "100"}, ExposureCalculator(window, viaMenu:=True))
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheProgramsTitleVersionAndCompany()
        Using window = MainWindowWithSample()
            ' The About box is modal, so its labels are read and the box is closed inside the
            ' answer callback.
            Dim seen As String() = Nothing
            WithModal(Sub() window.AboutBrasaRioToolStripMenuItem.PerformClick(),
                      Sub(dialog)
                          Dim about = CType(dialog, Form_AboutBox_BrasaRio)
                          seen = {about.Label_ProductName.Text, about.Label_Version.Text, about.Label_CompanyName.Text}
                          about.Close()
                      End Sub)
            Assert.Equal({"BrasaRio", "Version 1.0.0.0", "Cynelix Roof Observatory"}, seen)
        End Using
    End Sub

    <Fact>
    Public Sub HelpVisitShowsTheObservatorysHomepage()
        Using window = MainWindowWithSample()
            ' The browser opens without a modal loop, so it is picked out of the open forms after
            ' the click.
            window.VisitCynelixRoofObservatoryToolStripMenuItem.PerformClick()
            Dim browser = OpenWindow(Of Form_WebBrowser)()
            ' The browser's caption is the page it was opened on, here the fixed HOMEPAGE.
            Assert.Equal(Form_WebBrowser.HOMEPAGE, browser.Text)
            browser.Close()
        End Using
    End Sub

    <Fact>
    Public Sub FileExitClosesTheWindow()
        ' No Using block is needed here, because File > Exit disposes the window itself.
        Dim window = MainWindowWithSample()
        window.ExitToolStripMenuItem.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub
End Class
