' Drives the main window of an equipment calculator: it loads equipment files into the shared
' catalogue geraetschaft, lists their models in four combo boxes and, when models are chosen,
' fills in their data and derived optical and camera figures. Each combo box index k maps to
' catalogue entry k + 1, because new models are appended after those already listed. The selection
' handlers set telescopeSelected, eyepieceSelected, barlowSelected and cameraSelected, and the
' visual and CCD routines run only when their flags show both needed parts chosen. All three
' calculation routines get the focal length through calcFocallengthTelescopeWithBarlow. A
' telescope choice sets the magnification range and the Dawes figure that those routines read. The
' copy command turns the chosen sections into a text report on the clipboard, and the manufacturer
' menus open the browser window at an entry's address.
Partial Public Class Form_BrasaRio
    Inherits System.Windows.Forms.Form

#Region "Form"

    ''' <summary>
    ''' Sets the program going: the registry manager, an empty catalogue, the working directory
    ''' and the neutral status message.
    ''' </summary>
    Private Sub Form_BrasaRio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The registry manager must exist before the next lines read the stored folder, and the
        ' catalogue must exist before any load or selection handler touches geraetschaft.
        regMgr = New Class_RegistryManager
        geraetschaft = New ModuleEquipmentTypes.Class_EquipmentTypes
        ' WORKDIR holds the folder of the last file loaded through the Load Equipment menu; an
        ' empty value falls back to CM_InitialDirectory.
        TextBox_WorkingDir.Text = regMgr.getSubKey("WORKDIR")
        If TextBox_WorkingDir.Text = "" Then TextBox_WorkingDir.Text = CM_InitialDirectory
        ToolStripStatusLabel_Indicator.Text = MSG_NO_NEWS
    End Sub

#End Region

#Region "Menustrip - Extra"
    ''' <summary>
    ''' Lets the user pick one or more equipment files and loads them one after another into
    ''' geraetschaft, adding only each file's new models to the combo boxes so that earlier entries
    ''' keep their positions.
    ''' </summary>
    Private Sub LoadEquipmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadEquipmentToolStripMenuItem.Click

        Dim savedAnzahlTeleskope, savedAnzahlOkulare, savedAnzahlbarlows,
        savedAnzahlCamera As Integer

        Dim loadEquipmentDialog As New OpenFileDialog()

        Dim loadEquipmentDateien() As String
        Dim AnzahlGeladeneDateien As Integer
        Dim i As Integer
        Dim j As Integer

        loadEquipmentDialog.Title = Label_SelectOneOrMoreFiles.Text
        loadEquipmentDialog.Multiselect = True

        loadEquipmentDialog.InitialDirectory = CM_InitialDirectory
        ' FilterIndex is 1-based, so 2 preselects the equipment file filter.
        loadEquipmentDialog.Filter = "All files (*.*)|*.*|Equipment files (*.equ)|*.equ"
        loadEquipmentDialog.FilterIndex = 2
        loadEquipmentDialog.RestoreDirectory = True

        ' The stored working directory takes precedence over the CM_InitialDirectory set above;
        ' RestoreDirectory puts the process's current folder back after the dialog closes.
        Dim workingDir As String = regMgr.getSubKey("WORKDIR")
        If workingDir = "" Then
            loadEquipmentDialog.InitialDirectory = CM_InitialDirectory
        Else
            loadEquipmentDialog.InitialDirectory = workingDir
        End If

        ' Shows the folder the dialog opens in, not the one finally chosen; the registry value is
        ' updated per file further down.
        TextBox_WorkingDir.Text = loadEquipmentDialog.InitialDirectory

        loadEquipmentDialog.ShowDialog()


        ' GetUpperBound gives the last index, not the count: two selected files give 1, so the
        ' loop runs over 0 and 1, and an empty array gives -1, so the loop body never runs.
        AnzahlGeladeneDateien = loadEquipmentDialog.FileNames.GetUpperBound(0)
        loadEquipmentDateien = loadEquipmentDialog.FileNames()

        For i = 0 To AnzahlGeladeneDateien
            ' Counts taken before this file is read; with 3 telescopes already listed and 2 in the
            ' new file, the telescope loop below runs j = 4 to 5.
            savedAnzahlTeleskope = geraetschaft.m_loadedTelescopes
            savedAnzahlOkulare = geraetschaft.m_loadedEyepieces
            savedAnzahlbarlows = geraetschaft.m_loadedBarlows
            savedAnzahlCamera = geraetschaft.m_loadedCameras

            If loadEquipmentDateien(i) <> "" Then
                ' The counters and m_ arrays are read only after both loading calls have run.
                geraetschaft.LoadEquipmentTypes(loadEquipmentDateien(i))
                geraetschaft.LoadTypes()

                ' The bars and labels show the catalogue's counts after this file, not this file's
                ' share alone.
                ProgressBar_LoadedTelescopes.Value = geraetschaft.loadedTelescopes
                Label_CountTelescopes.Text = geraetschaft.loadedTelescopes

                ProgressBar_LoadedCameras.Value = geraetschaft.loadedCameras
                Label_CountCameras.Text = geraetschaft.loadedCameras

                ProgressBar_LoadedBarlows.Value = geraetschaft.loadedBarlows
                Label_CountBarlows.Text = geraetschaft.loadedBarlows

                ProgressBar_LoadedEyepieces.Value = geraetschaft.loadedEyepieces
                Label_CountEyepieces.Text = geraetschaft.loadedEyepieces

                ' insert the model strings to the comboboxes
                ' Telescopes
                For j = savedAnzahlTeleskope + 1 To geraetschaft.m_loadedTelescopes
                    ' Inserting at j - 1 puts catalogue entry j at combo index j - 1; in the
                    ' example, entries 4 and 5 land at indices 3 and 4, which is why every handler
                    ' reads the catalogue at SelectedIndex + 1.
                    ComboBox_SelectedTelescopeModel.Items.Insert(j - 1, geraetschaft.m_Telescope(j).m_model)
                Next j
                ' Eyepieces
                For j = savedAnzahlOkulare + 1 To geraetschaft.m_loadedEyepieces
                    ComboBox_SelectedEyepieceModel.Items.Insert(j - 1, geraetschaft.m_Eyepiece(j).m_model)
                Next j
                ' Barlows
                For j = savedAnzahlbarlows + 1 To geraetschaft.m_loadedBarlows
                    ComboBox_SelectedBarlowModel.Items.Insert(j - 1, geraetschaft.m_Barlow(j).m_model)
                Next j
                ' Cameras
                For j = savedAnzahlCamera + 1 To geraetschaft.m_loadedCameras
                    ComboBox_SelectedCameraModel.Items.Insert(j - 1, geraetschaft.m_Camera(j).m_model)
                Next j

                ' Each file's description text is appended to what the box already holds rather
                ' than replacing it.
                TextBox_EquipmentTypes.Text = TextBox_EquipmentTypes.Text & geraetschaft.String_EquipmentTypes

                ' This stores the file's folder, and the last valid file of the batch is what
                ' remains.
                regMgr.setSubKey("WORKDIR", System.IO.Path.GetDirectoryName(loadEquipmentDateien(i)))

            Else
                ' An empty name is skipped with a notice, and the registry and combo boxes stay as
                ' they were for it.
                MsgBox("Please, load an equipment file to proceed", MsgBoxStyle.Information)
            End If
        Next i
        ' Runs once after the whole batch, so a prompt appears in each combo box that gained
        ' entries but has no choice yet.
        setComboBoxLabels()

    End Sub

    ''' <summary>
    ''' Shows the hidden "please select" text in each combo box that has entries but no choice.
    ''' </summary>
    Private Sub setComboBoxLabels()
        ' An empty box keeps its blank text, and a box with a choice keeps the chosen model's
        ' name.
        If ComboBox_SelectedTelescopeModel.Items.Count > 0 And ComboBox_SelectedTelescopeModel.SelectedIndex = -1 Then
            ComboBox_SelectedTelescopeModel.Text = Label_PleaseSelectATelescope.Text
        End If
        If ComboBox_SelectedBarlowModel.Items.Count > 0 And ComboBox_SelectedBarlowModel.SelectedIndex = -1 Then
            ComboBox_SelectedBarlowModel.Text = Label_PleaseSelectABarlow.Text
        End If
        If ComboBox_SelectedEyepieceModel.Items.Count > 0 And ComboBox_SelectedEyepieceModel.SelectedIndex = -1 Then
            ComboBox_SelectedEyepieceModel.Text = Label_PleaseSelectAnEyepiece.Text
        End If
        If ComboBox_SelectedCameraModel.Items.Count > 0 And ComboBox_SelectedCameraModel.SelectedIndex = -1 Then
            ComboBox_SelectedCameraModel.Text = Label_PleaseSelectACamera.Text
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub RedScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedScreenToolStripMenuItem.Click
        ' Uses the form's default instance, so repeated clicks show the same window rather than
        ' new copies.
        Form_RedScreen.Show()
    End Sub

    Private Sub AboutBrasaRioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBrasaRioToolStripMenuItem.Click

        ' Modal: the main window waits until the about box closes.
        Form_AboutBox_BrasaRio.ShowDialog()

    End Sub

    Private Sub VisitCynelixRoofObservatoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitCynelixRoofObservatoryToolStripMenuItem.Click

        ' HOMEPAGE is a member of Form_WebBrowser, so this item works without any equipment
        ' loaded.
        showWebPage(Form_WebBrowser.HOMEPAGE)

    End Sub

#End Region

#Region "Clipboard Functions"

    ''' <summary>
    ''' Appends one line to the shared ablage text: the title and ": " when the title is not empty,
    ''' then the text and a newline; an empty text adds nothing, title included. For example
    ''' ("Model", "X1") adds "Model: X1" and a line break, while ("", " ") adds a line holding one
    ''' space, which the report uses as a blank separator.
    ''' </summary>
    Public Sub addToClipboard(ByVal titel As String, ByVal txt As String)
        Dim line As String = ""
        If txt <> "" Then
            If titel <> "" Then
                line = line & titel & ": "
            End If
            line = line & txt & vbNewLine

            ablage = ablage & line
        End If
    End Sub


    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        ' ablage is shared with addToClipboard, so it is emptied first; otherwise each copy would
        ' repeat the previous report.
        ablage = ""

        addToClipboard("Software", My.Application.Info.Title)
        ' The title carries a trailing space, so the line reads "Version : " followed by the
        ' version number.
        addToClipboard("Version ", My.Application.Info.Version.ToString)
        addToClipboard("", My.Application.Info.Copyright)
        addToClipboard("Working directory", TextBox_WorkingDir.Text)
        ' Each section is written only when its selection flag is set; the heading passes " " as
        ' text so it survives the empty-text check and reads "=== TELESCOPE ===:" with two
        ' trailing spaces.
        If (telescopeSelected) Then
            addToClipboard("", " ")
            addToClipboard("=== TELESCOPE ===", " ")
            addToClipboard("Model", ComboBox_SelectedTelescopeModel.Text)
            addToClipboard("Manufacturer", TextBox_SelectedTelescopeManufacturer.Text)
            addToClipboard("Type", TextBox_SelectedTelescopeType.Text)
            addToClipboard("Subtype", TextBox_SelectedTelescopeSubtype.Text)
            addToClipboard("Aperture [mm]", TextBox_SelectedTelescopeAperture.Text)
            addToClipboard("Lenses", TextBox_SelectedTelescopeLenses.Text)
            addToClipboard("Weight [g]", TextBox_SelectedTelescopeWeigth.Text)
            addToClipboard("Lense groups", TextBox_SelectedTelescopeLenseGroups.Text)
            addToClipboard("Focal length", TextBox_SelectedTelescopeFocalLength.Text)
            addToClipboard("Focal ratio [mm]", TextBox_SelectedTelescopeFocalRatio.Text)
            addToClipboard("Limited magnitude", TextBox_SelectedTelescopeLimMag.Text)
            addToClipboard("Light gathering [x]", TextBox_LightGathering.Text)
            addToClipboard("Okular Min. Focal Length [mm]", TextBox_SelectedTelescopeMinOcularFocalLength.Text)
            addToClipboard("Okular Max. Focal Length [mm]", TextBox_SelectedTelescopeMaxOcularFocalLength.Text)
            addToClipboard("Resolution (Rayleigh)", TextBox_SelectedTelescopeResRayleigh.Text)
            addToClipboard("Resolution (Dawes)", TextBox_SelectedTelescopeResDawes.Text)
            addToClipboard("Critical Focus Zone [mu]", TextBox_SelectedTelescopeCFZ.Text)
        End If
        If (barlowSelected) Then
            addToClipboard("", " ")
            addToClipboard("=== BARLOW/REDUCER ===", " ")
            addToClipboard("Model", ComboBox_SelectedBarlowModel.Text)
            addToClipboard("Manufacturer", TextBox_SelectedBarlowManufacturer.Text)
            addToClipboard("Type", TextBox_SelectedBarlowType.Text)
            addToClipboard("Subtype", TextBox_SelectedBarlowSubtype.Text)
            addToClipboard("Lenses", TextBox_SelectedBarlowLenses.Text)
            addToClipboard("Lense groups", TextBox_SelectedBarlowLenseGroups.Text)
            addToClipboard("Weigth [g]", TextBox_SelectedBarlowWeigth.Text)
            addToClipboard("Multiplier [times]", TextBox_SelectedBarlowMultiplier.Text)
        End If
        If (eyepieceSelected) Then
            addToClipboard("", " ")
            addToClipboard("=== EYEPIECE ===", " ")
            addToClipboard("Model", ComboBox_SelectedEyepieceModel.Text)
            addToClipboard("Manufacturer", TextBox_SelectedEyepieceManufacturer.Text)
            addToClipboard("Focal Length [mm]", TextBox_SelectedEyepieceFocalLength.Text)
            addToClipboard("Weigth [g]", TextBox_SelectedEyepieceWeight.Text)
            addToClipboard("Lenses", TextBox_SelectedEyepieceLenses.Text)
            addToClipboard("Lense Groups", TextBox_SelectedEyepieceLenseGroups.Text)
            addToClipboard("Type", TextBox_SelectedEyepieceType.Text)
            addToClipboard("Subtype", TextBox_SelectedEyepieceSubtype.Text)
            addToClipboard("FOV", TextBox_SelectedEyepieceFOV.Text)
            ' The progress bar holds the clamped, rounded magnification, so this line can differ
            ' from TextBox_Magnification, for example 80 instead of 79.6.
            addToClipboard("Magnification", ProgressBar_Magnification.Value)
            addToClipboard("Stars visible", TextBox_Stars.Text)
            ' The Decimal value of the year box is turned into text implicitly.
            addToClipboard("Your birth year", NumericUpDown_YearOfBirth.Value)
            addToClipboard("Your eye pupil [mm]", TextBox_EyePupil.Text)
            addToClipboard("Exit pupil [mm]", TextBox_ExitPupil.Text)
            addToClipboard("FOV [deg]", TextBox_VisualFOV_deg.Text)
            addToClipboard("FOV [dec]", TextBox_VisualFOV_dec.Text)
        End If
        If (cameraSelected) Then
            addToClipboard("", " ")
            addToClipboard("=== CAMERA ===", " ")
            addToClipboard("Manufacturer", TextBox_SelectedCameraManufacturer.Text)
            addToClipboard("Model", ComboBox_SelectedCameraModel.Text)
            addToClipboard("Binning", ComboBox_BinningMax.Text)
            addToClipboard("Color chip [yes/no]", TextBox_SelectedCameraColorchip.Text)
            addToClipboard("Cooling capability [°C under ambient temp.]",
                           TextBox_SelectedCameraCooling.Text)
            addToClipboard("Weight", TextBox_SelectedCameraWeight.Text)
            ' Pixel sizes are joined with two spaces before the x, chip sizes with one.
            addToClipboard("Pixel size [x*y]",
                           TextBox_SelectedCameraPixelSizeX.Text & "  x " & TextBox_SelectedCameraPixelSizeY.Text)
            addToClipboard("Chip size [x*y]",
                           TextBox_SelectedCameraChipSizeXPixel.Text & " x " & TextBox_SelectedCameraChipSizeYPixel.Text)
            addToClipboard("Chip diagonal [mm]", TextBox_SelectedCameraChipDiagonal.Text)
            addToClipboard("Chip surface [qmm]", TextBox_SelectedCameraChipSurface.Text)
            addToClipboard("Full Well Capacity [e-]", TextBox_SelectedCameraFWC.Text)
            addToClipboard("Gain", TextBox_SelectedCameraSystemGain.Text)
            addToClipboard("Star magnitudes on the same FOV [mag]", TextBox_SelectedCameraSupMagOnSameFOV.Text)
            addToClipboard("Camera dynamics [grayscales]", TextBox_SelectedCameraDynamics.Text)
            addToClipboard("Converter needed [bit]", TextBox_SelectedCameraADConverterNeeded.Text)
            addToClipboard("Wavelength [nm]", NumericUpDown_WaveLength.Value)
            addToClipboard("Telescope illumination power", TextBox_Illumination_Telescope.Text)
            addToClipboard("Optimal ADU for flat fields", TextBox_ADUValueForFlat.Text)
            addToClipboard("FOV", TextBox_FOVCCD.Text)
            addToClipboard("Image scale", TextBox_CCDImageScale.Text)
            addToClipboard("Photo dimensions [pixel]", TextBox_Photo_Dimensions.Text)
        End If

        ' SetText replaces whatever the clipboard held with the whole report.
        My.Computer.Clipboard.SetText(ablage)
    End Sub

#End Region

#Region "Eyepiece"

    ''' <summary>
    ''' Fills the eyepiece fields from catalogue entry SelectedIndex + 1, then recomputes the visual
    ''' results, which also need a telescope.
    ''' </summary>
    Private Sub ComboBox_SelectedEyepieceModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SelectedEyepieceModel.SelectedIndexChanged
        eyepieceSelected = True

        TextBox_SelectedEyepieceManufacturer.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_manufacturer

        TextBox_SelectedEyepieceWeight.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_weight

        ' The stored type goes through friendlyNameOfLenseType, while the subtype is shown as
        ' stored.
        TextBox_SelectedEyepieceType.Text = _
            friendlyNameOfLenseType(geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_type)

        TextBox_SelectedEyepieceSubtype.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_subtype

        TextBox_SelectedEyepieceFocalLength.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_focallength

        TextBox_SelectedEyepieceLenses.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_countOfLenses

        TextBox_SelectedEyepieceLenseGroups.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_countOfLensgroups

        TextBox_SelectedEyepieceFOV.Text = _
            geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).fov

        ' An empty address disables the whole eyepiece manufacturer context menu.
        If geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_internet <> "" Then
            ContextMenuStrip_EyepieceManufacturer.Enabled = True
        Else
            ContextMenuStrip_EyepieceManufacturer.Enabled = False
        End If

        ' Keeps magnification, pupils and field in step with the new eyepiece's focal length and
        ' fov.
        CalcVisualWorkResults()

    End Sub

    ''' <summary>
    ''' Magnification, pupils and true field of the chosen telescope (with Barlow) and eyepiece.
    ''' Does nothing until both are chosen.
    ''' </summary>
    Private Sub CalcVisualWorkResults() Handles NumericUpDown_YearOfBirth.ValueChanged
        ' Also runs when the birth year changes, because the eye pupil depends on age.
        If telescopeSelected And eyepieceSelected Then
            Dim eyepiece As Class_Eyepiece = geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1)
            ' Magnification is the effective focal length over the eyepiece focal length: a 1000
            ' mm telescope with a 2x Barlow and a 25 mm eyepiece gives 2000 / 25 = 80.
            Dim magnification As Single = calcFocallengthTelescopeWithBarlow() / eyepiece.m_focallength

            ' Shown with one decimal; the bar below gets the whole-number value, so 79.6 shows as
            ' 79.6 here and 80 on the bar.
            TextBox_Magnification.Text = keepDecPos(magnification, 1)
            ' Value must lie within the bar's Minimum..Maximum.
            ProgressBar_Magnification.Value = Math.Min(Math.Max(CInt(magnification), _
                ProgressBar_Magnification.Minimum), ProgressBar_Magnification.Maximum)

            ' The eye pupil shrinks from 7 mm by 0.05 mm a year beyond the age of 30.
            Dim age As Integer = Now.Year - NumericUpDown_YearOfBirth.Value
            ' With a birth year 50 years back the pupil is 7 - 0.05 * 20 = 6.0 mm; at 30 or
            ' younger it stays 7. Age counts calendar years only, so the birthday itself is
            ' ignored.
            Dim eyePupil As Single = 7
            If age > 30 Then eyePupil = 7 - 0.05 * (age - 30)
            TextBox_EyePupil.Text = keepDecPos(eyePupil, 1)

            ' Exit pupil is aperture over magnification: a 200 mm aperture at 80x gives 2.5 mm.
            Dim exitPupil As Single = _
                geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture / magnification
            TextBox_ExitPupil.Text = keepDecPos(exitPupil, 2)
            ' Checked in order: larger than the eye pupil first, then below 0.5 mm; an exit pupil
            ' equal to the eye pupil counts as fitting. The message is kept in SuggestionExitPupil
            ' and shown as the box's tooltip.
            If exitPupil > eyePupil Then
                SuggestionExitPupil = "The exit pupil is larger than your eye pupil: light is lost."
            ElseIf exitPupil < 0.5 Then
                SuggestionExitPupil = "The exit pupil is under 0.5 mm: the image is dim and blurred."
            Else
                SuggestionExitPupil = "The exit pupil fits your eye pupil."
            End If
            ToolTip_ExitPupil.SetToolTip(TextBox_ExitPupil, SuggestionExitPupil)

            ' The eyepiece fov divided by the magnification: 52 / 80 = 0.65, shown as 0.650.
            Dim trueField As Single = eyepiece.fov / magnification
            TextBox_VisualFOV_dec.Text = keepDecPos(trueField, 3)
            ' Split into whole degrees and minutes: 0.65 * 60 = 39 minutes gives "0° 39'", and
            ' 1.51 gives 91 minutes, shown as "1° 31'".
            Dim arcminutes As Integer = CInt(trueField * 60)
            TextBox_VisualFOV_deg.Text = (arcminutes \ 60) & "° " & (arcminutes Mod 60) & "'"
        End If
    End Sub

#End Region

#Region "Barlow"

    ''' <summary>
    ''' Returns the telescope focal length times the Barlow multiplier when the box is ticked and a
    ''' Barlow is chosen, otherwise times 1: 1000 mm with a 2x Barlow gives 2000 mm. It reads the
    ''' telescope at SelectedIndex + 1, so its callers check first that a telescope is chosen.
    ''' </summary>
    Private Function calcFocallengthTelescopeWithBarlow() As Single
        Dim multiply As Single = 1

        If CheckBox_BarlowUsed.Checked And barlowSelected Then
            multiply = _
                geraetschaft.m_Barlow(ComboBox_SelectedBarlowModel.SelectedIndex + 1).m_multiplier

        Else
            multiply = 1
        End If
        Return multiply * _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_focallength

    End Function


    ''' <summary>
    ''' Fills the Barlow fields, then reuses the check box handler, because a new multiplier changes
    ''' the effective focal length and every result built on it.
    ''' </summary>
    Private Sub ComboBox_SelectedBarlowModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SelectedBarlowModel.SelectedIndexChanged
        barlowSelected = True
        Dim barlow As Class_Barlow = geraetschaft.m_Barlow(ComboBox_SelectedBarlowModel.SelectedIndex + 1)

        TextBox_SelectedBarlowManufacturer.Text = barlow.m_manufacturer
        TextBox_SelectedBarlowType.Text = barlow.m_type
        TextBox_SelectedBarlowSubtype.Text = barlow.m_subtype
        TextBox_SelectedBarlowLenses.Text = barlow.m_countOfLenses
        TextBox_SelectedBarlowLenseGroups.Text = barlow.m_countOfLensgroups
        TextBox_SelectedBarlowWeigth.Text = barlow.m_weight
        TextBox_SelectedBarlowMultiplier.Text = barlow.m_multiplier

        ContextMenuStrip_BarlowManufacturer.Enabled = barlow.m_internet <> ""

        CheckBox_BarlowUsed_CheckedChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Recomputes everything that depends on the focal length, once a telescope is chosen.
    ''' </summary>
    Private Sub CheckBox_BarlowUsed_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox_BarlowUsed.CheckedChanged
        ' All three routines read the focal length through calcFocallengthTelescopeWithBarlow, so
        ' ticking the box or choosing another Barlow updates them together; the visual and CCD
        ' routines still check their own flags.
        If telescopeSelected Then
            CalcTelescopeResults()
            CalcVisualWorkResults()
            CalcCCDWorkResults()
        End If
    End Sub

#End Region

#Region "Telescope"

    ''' <summary>
    ''' Also runs on a wavelength change, because the illumination figure uses the wavelength. Its
    ''' results are written back onto the chosen telescope entry (m_oeffnungVerhaelt,
    ''' m_maxOkBrennweite, m_minOkBrennweite), where later steps read them.
    ''' </summary>
    Private Sub CalcTelescopeResults() Handles NumericUpDown_WaveLength.ValueChanged
        If ComboBox_SelectedTelescopeModel.SelectedIndex > -1 Then

            ' The Barlow-scaled focal length, so the displayed value follows the Barlow box.
            TextBox_SelectedTelescopeFocalLength.Text = calcFocallengthTelescopeWithBarlow()

            ' The ratio is stored first; the text box and the critical focus zone then read it
            ' back from the entry.
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_oeffnungVerhaelt _
                = calcFocalRatio(calcFocallengthTelescopeWithBarlow(), _
                geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture)

            TextBox_SelectedTelescopeFocalRatio.Text = _
                keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_oeffnungVerhaelt, 1)

            TextBox_SelectedTelescopeCFZ.Text = keepDecPos(calcCriticalFocusZone( _
                geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_oeffnungVerhaelt), 2)

            ' Max Okkularbrennweite
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_maxOkBrennweite _
                = calcMaxEyepieceFocalLength(calcFocallengthTelescopeWithBarlow() /
                geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture)

            ' Stored just above from the Barlow-scaled focal length over the aperture, worked out
            ' inline: 2000 / 200 = 10 is what calcMaxEyepieceFocalLength receives.
            TextBox_SelectedTelescopeMaxOcularFocalLength.Text = keepDecPos(geraetschaft. _
                                   m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                                   m_maxOkBrennweite, 1)

            ' min. Okkularbrennweite
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_minOkBrennweite _
                = calcMinEyepieceFocalLength(calcFocallengthTelescopeWithBarlow(),
                geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_maxvergr)

            ' The minimum eyepiece focal length above reads m_maxvergr as it stands; the telescope
            ' selection handler calls calcMaxMagnification before it calls this routine.
            TextBox_SelectedTelescopeMinOcularFocalLength.Text = keepDecPos(geraetschaft. _
                                   m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                                   m_minOkBrennweite, 1)

            ' lichtstaerke gets the wavelength, the aperture and the Barlow-scaled focal length.
            TextBox_Illumination_Telescope.Text = lichtstaerke(NumericUpDown_WaveLength.Value, _
                                        geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex +
                                                          1).m_aperture, calcFocallengthTelescopeWithBarlow())

        End If

    End Sub

    ''' <summary>
    ''' Fills the telescope fields and derives everything that depends on aperture and focal length.
    ''' The order matters: the flag first, since the visual and CCD routines check it;
    ''' calcMaxMagnification before CalcTelescopeResults; CalcTelescopeResults before the minimum
    ''' magnification; and the Dawes figure before CalcCCDWorkResults, which divides it by the image
    ''' scale.
    ''' </summary>
    Private Sub ComboBox_SelectedTelescopeModel_SelectedIndexChanged(
        ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ComboBox_SelectedTelescopeModel.SelectedIndexChanged

        telescopeSelected = True
        TextBox_SelectedTelescopeManufacturer.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_manufacturer

        TextBox_SelectedTelescopeWeigth.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_weight

        TextBox_SelectedTelescopeType.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_type

        ' The subtype goes through friendlyNameOfTelType and the type is shown as stored, the
        ' reverse of the eyepiece fields.
        TextBox_SelectedTelescopeSubtype.Text = _
            friendlyNameOfTelType(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_subtype)

        TextBox_SelectedTelescopeLenses.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_countOfLenses

        TextBox_SelectedTelescopeLenseGroups.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_countOfLensgroups

        TextBox_SelectedTelescopeAperture.Text = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture

        ' max vergr berechnen
        Call calcMaxMagnification(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1))

        ' The bar's range runs from the telescope's minimum to maximum magnification, set below
        ' and here, so the bar shows where the current eyepiece lies.
        ProgressBar_Magnification.Maximum =
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_maxvergr

        Label_MagnificationMax.Text = _
            keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_maxvergr, 0)

        'Focallength/Ratio/CFZ/TeleskopAusloeser/Okularbrennweite/Vergroesserung berechnen
        Call CalcTelescopeResults()

        ' rayleigh resolution
        geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_trennRayleigh _
            = calcSeparationRayleigh(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex +
                                                   1).m_aperture)

        ' Rayleigh and Dawes figures come from the aperture alone, so the Barlow does not change
        ' them; m_trennDawes is also read by CalcCCDWorkResults for the oversampling.
        TextBox_SelectedTelescopeResRayleigh.Text = _
            keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_trennRayleigh, 2)

        ' dawes resolution
        geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_trennDawes _
            = calcSeparationDawes(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture)

        TextBox_SelectedTelescopeResDawes.Text = _
            keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_trennDawes, 2)

        'min vergr
        geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_minvergr _
            = calcMinMagnification( _
            CInt(calcFocallengthTelescopeWithBarlow()), _
            CInt(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_maxOkBrennweite))

        ' Minimum magnification reads m_maxOkBrennweite, which CalcTelescopeResults has just
        ' stored. Both use the Barlow-scaled focal length. CInt rounds both inputs to whole
        ' numbers, with halves going to the even value.
        ProgressBar_Magnification.Minimum = _
            geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_minvergr

        Label_MagnificationMin.Text = keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_minvergr, 0)

        ' The bar restarts at its minimum for each new telescope; if an eyepiece is chosen,
        ' CalcVisualWorkResults below moves it to the clamped magnification.
        ProgressBar_Magnification.Value = ProgressBar_Magnification.Minimum

        'limiting magnitude
        geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_limitMagnitude _
         = calcLimitMagnitude(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture)

        ' The limiting magnitude comes from the aperture and then feeds the star count.
        TextBox_SelectedTelescopeLimMag.Text = _
            keepDecPos(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_limitMagnitude, 1)

        'stars visible
        Dim n As Integer = calcStars(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_limitMagnitude)
        ' calcStars returns -1 when it gives no count, and then the previous number stays in the
        ' box.
        If n <> -1 Then
            TextBox_Stars.Text = n
        End If

        ' Calc eyepiece work results
        If eyepieceSelected = True Then
            ' Runs after the bar's new range is set, so the clamp uses this telescope's limits.
            CalcVisualWorkResults()
        End If

        If cameraSelected = True Then
            ' Runs after m_trennDawes is stored, so the oversampling uses this telescope's
            ' resolution.
            CalcCCDWorkResults()
        End If

        ' Light gathering from the aperture, shown without decimals.
        TextBox_LightGathering.Text = _
            keepDecPos(calcLightGathering(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1). _
                      m_aperture), 0)

        ' The wavelength box is enabled once a telescope is chosen; its change event reruns
        ' CalcTelescopeResults.
        NumericUpDown_WaveLength.Enabled = True


        If geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_internet <> "" Then
            ContextMenuStrip_TelescopeManufacturer.Enabled = True
        Else
            ContextMenuStrip_TelescopeManufacturer.Enabled = False
        End If

    End Sub

#End Region

#Region "Camera"

    ''' <summary>
    ''' Fills the camera fields, derives chip and dynamics figures, and rebuilds the binning list,
    ''' whose selection then triggers the CCD results.
    ''' </summary>
    Private Sub ComboBox_SelectedCameraModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_SelectedCameraModel.SelectedIndexChanged
        cameraSelected = True
        Dim camera As Class_Camera = geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1)

        TextBox_SelectedCameraManufacturer.Text = camera.m_manufacturer
        TextBox_SelectedCameraWeight.Text = camera.m_weight
        TextBox_SelectedCameraColorchip.Text = camera.m_colorchip
        TextBox_SelectedCameraCooling.Text = camera.m_cooling
        TextBox_SelectedCameraPixelSizeX.Text = camera.m_pixelSizeX
        TextBox_SelectedCameraPixelSizeY.Text = camera.m_pixelSizeY
        TextBox_SelectedCameraChipSizeXPixel.Text = camera.m_chipSizeXPixel
        TextBox_SelectedCameraChipSizeYPixel.Text = camera.m_chipSizeYPixel
        TextBox_SelectedCameraFWC.Text = camera.m_fullwellcapacity
        TextBox_SelectedCameraSystemGain.Text = camera.m_systemgain

        ' Diagonal and surface come from m_chipSizeX and m_chipSizeY: a 15 x 10 chip gives
        ' sqrt(225 + 100) = 18.03 and 150.00.
        TextBox_SelectedCameraChipDiagonal.Text = keepDecPos(Math.Sqrt(camera.m_chipSizeX ^ 2 + camera.m_chipSizeY ^ 2), 2)
        TextBox_SelectedCameraChipSurface.Text = keepDecPos(camera.m_chipSizeX * camera.m_chipSizeY, 2)

        ' Grey levels between the read noise and a full pixel, the bits an AD converter needs for
        ' them, and the magnitudes that a single exposure spans.
        Dim dynamics As Single = camera.m_fullwellcapacity / camera.m_readnoise
        ' With a full well of 25000 and read noise of 10 the dynamics is 2500; log2(2500) = 11.29
        ' rounds up to 12 bits, and 2.5 * log10(2500) gives 8.5 magnitudes. The flat value is
        ' 25000 / gain / 2, so 12500 at a gain of 1.
        TextBox_SelectedCameraDynamics.Text = keepDecPos(dynamics, 0)
        TextBox_SelectedCameraADConverterNeeded.Text = Math.Ceiling(Math.Log(dynamics, 2))
        TextBox_SelectedCameraSupMagOnSameFOV.Text = keepDecPos(2.5 * Math.Log10(dynamics), 1)
        ' A flat field is best exposed to half the full well.
        TextBox_ADUValueForFlat.Text = keepDecPos(camera.m_fullwellcapacity / camera.m_systemgain / 2, 0)

        ContextMenuStrip_CameraManufacturer.Enabled = camera.m_internet <> ""

        ' Clearing leaves no item selected, so choosing index 0 below is a change and raises
        ' SelectedIndexChanged. A maximum binning of 3 lists 1x1, 2x2 and 3x3.
        ComboBox_BinningMax.Items.Clear()
        For i As Integer = 1 To camera.m_binningmax
            ComboBox_BinningMax.Items.Add(i & "x" & i)
        Next i
        If ComboBox_BinningMax.Items.Count > 0 Then
            ' Choosing the first binning computes the CCD results.
            ComboBox_BinningMax.SelectedIndex = 0
        Else
            ' With a binning maximum of 0 or less the list stays empty and no event fires, so the
            ' results are computed directly, at binning 1.
            CalcCCDWorkResults()
        End If
    End Sub

    ''' <summary>
    ''' Binning n x n sits at index n - 1; without a choice the binning is 1.
    ''' </summary>
    Private Function selectedBinning() As Integer
        ' Index 2 (3x3) gives 3; no choice (-1) gives max(0, 1) = 1.
        Return Math.Max(ComboBox_BinningMax.SelectedIndex + 1, 1)
    End Function

    ''' <summary>
    ''' The size in pixels of a photo that the camera takes at the chosen binning.
    ''' </summary>
    Private Function photoSize(ByVal camera As Class_Camera) As Size
        ' Integer division drops the remainder: a 3000 x 2000 pixel chip at 3x3 gives 1000 x 666.
        Return New Size(camera.m_chipSizeXPixel \ selectedBinning(), camera.m_chipSizeYPixel \ selectedBinning())
    End Function

    ''' <summary>
    ''' Image scale, field of view, oversampling and photo size of the chosen camera on the chosen
    ''' telescope (with Barlow), at the chosen binning. Does nothing until both are chosen.
    ''' </summary>
    Private Sub CalcCCDWorkResults() Handles ComboBox_BinningMax.SelectedIndexChanged
        ' Also runs when the binning changes. It reads the telescope's m_trennDawes, which the
        ' telescope selection handler stores.
        If telescopeSelected And cameraSelected Then
            Dim camera As Class_Camera = geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1)
            Dim focallength As Single = calcFocallengthTelescopeWithBarlow()
            Dim binning As Integer = selectedBinning()

            ' Uses the X pixel size only, times the binning: 5.4 at 2x2 on 1000 mm gives 206.265 *
            ' 5.4 * 2 / 1000 = 2.23. The shared CCDImageScaleXY_Sng also feeds the oversampling
            ' below.
            CCDImageScaleXY_Sng = 206.265 * camera.m_pixelSizeX * binning / focallength
            TextBox_CCDImageScale.Text = keepDecPos(CCDImageScaleXY_Sng, 2)

            ' The field ignores binning, which leaves the chip area unchanged: 3000 pixels of 5.4
            ' at 1000 mm give 3000 * 5.4 * 206.265 / 1000 / 60 = 55.7.
            FOVCCDWidth_Sng = camera.m_chipSizeXPixel * camera.m_pixelSizeX * 206.265 / focallength / 60
            FOVCCDHeight_Sng = camera.m_chipSizeYPixel * camera.m_pixelSizeY * 206.265 / focallength / 60
            TextBox_FOVCCD.Text = keepDecPos(FOVCCDWidth_Sng, 1) & " x " & keepDecPos(FOVCCDHeight_Sng, 1)

            ' The Dawes figure over the image scale, so a larger binning lowers it.
            TextBox_Oversampling.Text = keepDecPos(geraetschaft.m_Telescope( _
                ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_trennDawes / CCDImageScaleXY_Sng, 2)

            ' The same size that the Show item of the photo dimensions menu gives its window.
            Dim photo As Size = photoSize(camera)
            TextBox_Photo_Dimensions.Text = photo.Width & " x " & photo.Height
        End If
    End Sub

    ''' <summary>
    ''' Opens Form_Photo_Dimensions with its client area the size of a photo of the chosen camera
    ''' at the chosen binning.
    ''' </summary>
    Private Sub ToolStripMenuItem_PhotoDimensions_Show_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_PhotoDimensions_Show.Click
        ' Without a camera the form opens at whatever size it already has.
        If cameraSelected Then
            Form_Photo_Dimensions.ClientSize = photoSize(geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1))
        End If
        Form_Photo_Dimensions.Show()
    End Sub

    Private Sub ToolStripMenuItem_PhotoDimensions_SetColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_PhotoDimensions_SetColor.Click
        If ColorDialog_Photo_Dimensions.ShowDialog() = DialogResult.OK Then
            ' Only an OK in the color dialog changes the background.
            Form_Photo_Dimensions.BackColor = ColorDialog_Photo_Dimensions.Color
        End If
    End Sub

#End Region

#Region "Manufacturer homepages"

    ''' <summary>
    ''' Opens the web browser window at the address, or turns it there if it is already open. Each
    ''' manufacturer Visit item is enabled only where the chosen entry has an internet address.
    ''' </summary>
    Private Sub showWebPage(ByVal address As String)
        Form_WebBrowser.Show()
        Form_WebBrowser.showPage(address)
    End Sub

    Private Sub ToolStripMenuItem_TelescopeManufacturer_Visit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TelescopeManufacturer_Visit.Click
        showWebPage(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_internet)
    End Sub

    Private Sub ToolStripMenuItem_BarlowManufacturer_Visit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_BarlowManufacturer_Visit.Click
        showWebPage(geraetschaft.m_Barlow(ComboBox_SelectedBarlowModel.SelectedIndex + 1).m_internet)
    End Sub

    Private Sub ToolStripMenuItem_EyepieceManufacturer_Visit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_EyepieceManufacturer_Visit.Click
        showWebPage(geraetschaft.m_Eyepiece(ComboBox_SelectedEyepieceModel.SelectedIndex + 1).m_internet)
    End Sub

    Private Sub ToolStripMenuItem_CameraManufacturer_Visit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_CameraManufacturer_Visit.Click
        showWebPage(geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_internet)
    End Sub

#End Region


End Class
