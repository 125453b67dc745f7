Partial Class Form_BrasaRio
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New MenuStrip()
        Me.FileToolStripMenuItem = New ToolStripMenuItem()
        Me.LoadEquipmentToolStripMenuItem = New ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New ToolStripMenuItem()
        Me.EditToolStripMenuItem = New ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New ToolStripMenuItem()
        Me.ViewToolStripMenuItem = New ToolStripMenuItem()
        Me.RedScreenToolStripMenuItem = New ToolStripMenuItem()
        Me.ExposureCalculatorToolStripMenuItem = New ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New ToolStripMenuItem()
        Me.AboutBrasaRioToolStripMenuItem = New ToolStripMenuItem()
        Me.VisitCynelixRoofObservatoryToolStripMenuItem = New ToolStripMenuItem()
        Me.StatusStrip_BrasaRio = New StatusStrip()
        Me.ToolStripStatusLabel_Indicator = New ToolStripStatusLabel()
        Me.ContextMenuStrip_TelescopeType = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_ShowInfo = New ToolStripMenuItem()
        Me.ContextMenuStrip_TelescopeManufacturer = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_TelescopeManufacturer_Visit = New ToolStripMenuItem()
        Me.ContextMenuStrip_BarlowManufacturer = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_BarlowManufacturer_Visit = New ToolStripMenuItem()
        Me.ContextMenuStrip_EyepieceManufacturer = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_EyepieceManufacturer_Visit = New ToolStripMenuItem()
        Me.ContextMenuStrip_CameraManufacturer = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_CameraManufacturer_Visit = New ToolStripMenuItem()
        Me.ContextMenuStrip_Photo_Dimensions = New ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem_PhotoDimensions_Show = New ToolStripMenuItem()
        Me.ToolStripMenuItem_PhotoDimensions_SetColor = New ToolStripMenuItem()
        Me.TabControl_WorkTheme = New TabControl()
        Me.TabPage_VisualWork = New TabPage()
        Me.TabPage_CCD = New TabPage()
        Me.TabPage_ProgramState = New TabPage()
        Me.GroupBox_Telescope = New GroupBox()
        Me.Label_SelectedTelescopeModel = New Label()
        Me.ComboBox_SelectedTelescopeModel = New ComboBox()
        Me.Label_SelectedTelescopeManufacturer = New Label()
        Me.TextBox_SelectedTelescopeManufacturer = New TextBox()
        Me.Label_SelectedTelescopeType = New Label()
        Me.TextBox_SelectedTelescopeType = New TextBox()
        Me.Label_SelectedTelescopeSubtype = New Label()
        Me.TextBox_SelectedTelescopeSubtype = New TextBox()
        Me.Label_SelectedTelescopeAperture = New Label()
        Me.TextBox_SelectedTelescopeAperture = New TextBox()
        Me.Label_SelectedTelescopeFocalLength = New Label()
        Me.TextBox_SelectedTelescopeFocalLength = New TextBox()
        Me.Label_SelectedTelescopeFocalRatio = New Label()
        Me.TextBox_SelectedTelescopeFocalRatio = New TextBox()
        Me.Label_SelectedTelescopeWeight = New Label()
        Me.TextBox_SelectedTelescopeWeigth = New TextBox()
        Me.Label_SelectedTelescopeLenses = New Label()
        Me.TextBox_SelectedTelescopeLenses = New TextBox()
        Me.Label_selectedTelescopeLenseGroups = New Label()
        Me.TextBox_SelectedTelescopeLenseGroups = New TextBox()
        Me.Label_SelectedTelescopeCFZ = New Label()
        Me.TextBox_SelectedTelescopeCFZ = New TextBox()
        Me.Label_LightGathering = New Label()
        Me.TextBox_LightGathering = New TextBox()
        Me.Label_SelectedTelescopeLimMag = New Label()
        Me.TextBox_SelectedTelescopeLimMag = New TextBox()
        Me.Label_Stars = New Label()
        Me.TextBox_Stars = New TextBox()
        Me.GroupBox_Resolution = New GroupBox()
        Me.Label_SelectedTelescopeResRayleigh = New Label()
        Me.TextBox_SelectedTelescopeResRayleigh = New TextBox()
        Me.Label_SelectedTelescopeResDawes = New Label()
        Me.TextBox_SelectedTelescopeResDawes = New TextBox()
        Me.GroupBox_OcularFocalLength = New GroupBox()
        Me.Label_SelectedTelescopeMinOcularFocalLength = New Label()
        Me.TextBox_SelectedTelescopeMinOcularFocalLength = New TextBox()
        Me.Label_SelectedTelescopeMaxOcularFocalLength = New Label()
        Me.TextBox_SelectedTelescopeMaxOcularFocalLength = New TextBox()
        Me.GroupBox_VisualResults = New GroupBox()
        Me.GroupBox_Magnification = New GroupBox()
        Me.Label_MagnificationMin = New Label()
        Me.ProgressBar_Magnification = New ProgressBar()
        Me.Label_MagnificationMax = New Label()
        Me.TextBox_Magnification = New TextBox()
        Me.GroupBox_Pupil = New GroupBox()
        Me.Label_YearOfBirth = New Label()
        Me.NumericUpDown_YearOfBirth = New NumericUpDown()
        Me.Label_EyePupil = New Label()
        Me.TextBox_EyePupil = New TextBox()
        Me.Label_ExitPupil = New Label()
        Me.TextBox_ExitPupil = New TextBox()
        Me.GroupBox_FOV_Visual = New GroupBox()
        Me.Label_VisualFOV_deg = New Label()
        Me.TextBox_VisualFOV_deg = New TextBox()
        Me.Label_VisualFOV_dec = New Label()
        Me.TextBox_VisualFOV_dec = New TextBox()
        Me.GroupBox_Barlow = New GroupBox()
        Me.Label_SelectedBarlowModel = New Label()
        Me.ComboBox_SelectedBarlowModel = New ComboBox()
        Me.CheckBox_BarlowUsed = New CheckBox()
        Me.Label_SelectedBarlowManufacturer = New Label()
        Me.TextBox_SelectedBarlowManufacturer = New TextBox()
        Me.Label_SelectedBarlowType = New Label()
        Me.TextBox_SelectedBarlowType = New TextBox()
        Me.Label_SelectedBarlowSubtype = New Label()
        Me.TextBox_SelectedBarlowSubtype = New TextBox()
        Me.Label_SelectedBarlowLenses = New Label()
        Me.TextBox_SelectedBarlowLenses = New TextBox()
        Me.Label_SelectedBarlowLenseGroups = New Label()
        Me.TextBox_SelectedBarlowLenseGroups = New TextBox()
        Me.Label_SelectedBarlowWeight = New Label()
        Me.TextBox_SelectedBarlowWeigth = New TextBox()
        Me.Label_SelectedBarlowMultiplier = New Label()
        Me.TextBox_SelectedBarlowMultiplier = New TextBox()
        Me.GroupBox_Eyepiece = New GroupBox()
        Me.Label_SelectedEyepieceModel = New Label()
        Me.ComboBox_SelectedEyepieceModel = New ComboBox()
        Me.Label_SelectedEyepieceManufacturer = New Label()
        Me.TextBox_SelectedEyepieceManufacturer = New TextBox()
        Me.Label_SelectedEyepieceType = New Label()
        Me.TextBox_SelectedEyepieceType = New TextBox()
        Me.Label_SelectedEyepieceSubtype = New Label()
        Me.TextBox_SelectedEyepieceSubtype = New TextBox()
        Me.Label_SelectedEyepieceWeight = New Label()
        Me.TextBox_SelectedEyepieceWeight = New TextBox()
        Me.Label_SelectedEyepieceFocalLength = New Label()
        Me.TextBox_SelectedEyepieceFocalLength = New TextBox()
        Me.Label_SelectedEyepieceFOV = New Label()
        Me.TextBox_SelectedEyepieceFOV = New TextBox()
        Me.Label_SelectedEyepieceLenses = New Label()
        Me.TextBox_SelectedEyepieceLenses = New TextBox()
        Me.Label_SelectedEyepieceLenseGroups = New Label()
        Me.TextBox_SelectedEyepieceLenseGroups = New TextBox()
        Me.GroupBox_CCD = New GroupBox()
        Me.Label_SelectedCameraModel = New Label()
        Me.ComboBox_SelectedCameraModel = New ComboBox()
        Me.TabControl_CCD = New TabControl()
        Me.TabPage_Product = New TabPage()
        Me.Label_SelectedCameraManufacturer = New Label()
        Me.TextBox_SelectedCameraManufacturer = New TextBox()
        Me.Label_SelectedCameraWeight = New Label()
        Me.TextBox_SelectedCameraWeight = New TextBox()
        Me.Label_SelectedCameraColorchip = New Label()
        Me.TextBox_SelectedCameraColorchip = New TextBox()
        Me.Label_SelectedCameraCooling = New Label()
        Me.TextBox_SelectedCameraCooling = New TextBox()
        Me.TabPage_Chip = New TabPage()
        Me.Label_SelectedCameraPixelSizeX = New Label()
        Me.TextBox_SelectedCameraPixelSizeX = New TextBox()
        Me.Label_SelectedCameraPixelSizeY = New Label()
        Me.TextBox_SelectedCameraPixelSizeY = New TextBox()
        Me.Label_SelectedCameraChipSizeXPixel = New Label()
        Me.TextBox_SelectedCameraChipSizeXPixel = New TextBox()
        Me.Label_SelectedCameraChipSizeYPixel = New Label()
        Me.TextBox_SelectedCameraChipSizeYPixel = New TextBox()
        Me.Label_SelectedCameraChipDiagonal = New Label()
        Me.TextBox_SelectedCameraChipDiagonal = New TextBox()
        Me.Label_SelectedCameraChipSurface = New Label()
        Me.TextBox_SelectedCameraChipSurface = New TextBox()
        Me.TabPage_Characteristics = New TabPage()
        Me.Label_SelectedCameraFWC = New Label()
        Me.TextBox_SelectedCameraFWC = New TextBox()
        Me.Label_SelectedcameraSystemGain = New Label()
        Me.TextBox_SelectedCameraSystemGain = New TextBox()
        Me.Label_SelectedCameraDynamics = New Label()
        Me.TextBox_SelectedCameraDynamics = New TextBox()
        Me.Label_SelectedCameraADConverterNeeded = New Label()
        Me.TextBox_SelectedCameraADConverterNeeded = New TextBox()
        Me.Label_SelectedCameraSupMagOnSameFOV = New Label()
        Me.TextBox_SelectedCameraSupMagOnSameFOV = New TextBox()
        Me.Label_ADUValueForFlat = New Label()
        Me.TextBox_ADUValueForFlat = New TextBox()
        Me.GroupBox_CCDResults = New GroupBox()
        Me.Label_Binning = New Label()
        Me.ComboBox_BinningMax = New ComboBox()
        Me.GroupBox_FOV_CCD = New GroupBox()
        Me.Label_FOVCCD = New Label()
        Me.TextBox_FOVCCD = New TextBox()
        Me.Label_CCDImageScale = New Label()
        Me.TextBox_CCDImageScale = New TextBox()
        Me.Label_Oversampling = New Label()
        Me.TextBox_Oversampling = New TextBox()
        Me.Label_Photo_Dimensions = New Label()
        Me.TextBox_Photo_Dimensions = New TextBox()
        Me.GroupBox_Illumination = New GroupBox()
        Me.Label_WaveLength = New Label()
        Me.NumericUpDown_WaveLength = New NumericUpDown()
        Me.Label_Illumination_Telescope = New Label()
        Me.TextBox_Illumination_Telescope = New TextBox()
        Me.Button_ExposureCalculator = New Button()
        Me.GroupBox_LoadedEquipment = New GroupBox()
        Me.Label_LoadedTelescopes = New Label()
        Me.ProgressBar_LoadedTelescopes = New ProgressBar()
        Me.Label_CountTelescopes = New Label()
        Me.Label_LoadedBarlows = New Label()
        Me.ProgressBar_LoadedBarlows = New ProgressBar()
        Me.Label_CountBarlows = New Label()
        Me.Label_LoadedEyepieces = New Label()
        Me.ProgressBar_LoadedEyepieces = New ProgressBar()
        Me.Label_CountEyepieces = New Label()
        Me.Label_LoadedCameras = New Label()
        Me.ProgressBar_LoadedCameras = New ProgressBar()
        Me.Label_CountCameras = New Label()
        Me.GroupBox_EquipmentTypes = New GroupBox()
        Me.TextBox_EquipmentTypes = New TextBox()
        Me.Label_WorkingDir = New Label()
        Me.TextBox_WorkingDir = New TextBox()
        Me.Label_SelectOneOrMoreFiles = New Label()
        Me.Label_PleaseSelectATelescope = New Label()
        Me.Label_PleaseSelectABarlow = New Label()
        Me.Label_PleaseSelectAnEyepiece = New Label()
        Me.Label_PleaseSelectACamera = New Label()
        Me.ToolTip_ExitPupil = New ToolTip(Me.components)
        Me.ColorDialog_Photo_Dimensions = New ColorDialog()
        Me.SuspendLayout()
        Me.MenuStrip1.Items.AddRange(New ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New Point(0, 0)
        Me.MenuStrip1.Size = New Size(880, 24)
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.LoadEquipmentToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Text = "&File"
        Me.LoadEquipmentToolStripMenuItem.Text = "&Load equipment..."
        Me.ExitToolStripMenuItem.Text = "E&xit"
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.CopyToolStripMenuItem})
        Me.EditToolStripMenuItem.Text = "&Edit"
        Me.CopyToolStripMenuItem.Text = "&Copy"
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.RedScreenToolStripMenuItem, Me.ExposureCalculatorToolStripMenuItem})
        Me.ViewToolStripMenuItem.Text = "&View"
        Me.RedScreenToolStripMenuItem.Text = "&Red screen"
        Me.ExposureCalculatorToolStripMenuItem.Text = "&Exposure calculator"
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {Me.AboutBrasaRioToolStripMenuItem, Me.VisitCynelixRoofObservatoryToolStripMenuItem})
        Me.HelpToolStripMenuItem.Text = "&Help"
        Me.AboutBrasaRioToolStripMenuItem.Text = "&About BrasaRio"
        Me.VisitCynelixRoofObservatoryToolStripMenuItem.Text = "&Visit Cynelix Roof Observatory"
        Me.StatusStrip_BrasaRio.Items.AddRange(New ToolStripItem() {Me.ToolStripStatusLabel_Indicator})
        Me.StatusStrip_BrasaRio.Location = New Point(0, 590)
        Me.StatusStrip_BrasaRio.Size = New Size(880, 22)
        Me.ContextMenuStrip_TelescopeType.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_ShowInfo})
        Me.ToolStripMenuItem_ShowInfo.Text = "Show information about this type"
        Me.ContextMenuStrip_TelescopeManufacturer.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_TelescopeManufacturer_Visit})
        Me.ContextMenuStrip_TelescopeManufacturer.Enabled = False
        Me.ToolStripMenuItem_TelescopeManufacturer_Visit.Text = "Visit the manufacturer's homepage"
        Me.ContextMenuStrip_BarlowManufacturer.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_BarlowManufacturer_Visit})
        Me.ContextMenuStrip_BarlowManufacturer.Enabled = False
        Me.ToolStripMenuItem_BarlowManufacturer_Visit.Text = "Visit the manufacturer's homepage"
        Me.ContextMenuStrip_EyepieceManufacturer.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_EyepieceManufacturer_Visit})
        Me.ContextMenuStrip_EyepieceManufacturer.Enabled = False
        Me.ToolStripMenuItem_EyepieceManufacturer_Visit.Text = "Visit the manufacturer's homepage"
        Me.ContextMenuStrip_CameraManufacturer.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_CameraManufacturer_Visit})
        Me.ContextMenuStrip_CameraManufacturer.Enabled = False
        Me.ToolStripMenuItem_CameraManufacturer_Visit.Text = "Visit the manufacturer's homepage"
        Me.ContextMenuStrip_Photo_Dimensions.Items.AddRange(New ToolStripItem() {Me.ToolStripMenuItem_PhotoDimensions_Show, Me.ToolStripMenuItem_PhotoDimensions_SetColor})
        Me.ToolStripMenuItem_PhotoDimensions_Show.Text = "Show the photo dimensions"
        Me.ToolStripMenuItem_PhotoDimensions_SetColor.Text = "Set the colour..."
        Me.TabControl_WorkTheme.Controls.Add(Me.TabPage_VisualWork)
        Me.TabControl_WorkTheme.Controls.Add(Me.TabPage_CCD)
        Me.TabControl_WorkTheme.Controls.Add(Me.TabPage_ProgramState)
        Me.TabControl_WorkTheme.Location = New Point(0, 27)
        Me.TabControl_WorkTheme.Size = New Size(880, 560)
        Me.TabPage_VisualWork.Controls.Add(Me.GroupBox_Telescope)
        Me.TabPage_VisualWork.Controls.Add(Me.GroupBox_VisualResults)
        Me.TabPage_VisualWork.Controls.Add(Me.GroupBox_Barlow)
        Me.TabPage_VisualWork.Controls.Add(Me.GroupBox_Eyepiece)
        Me.TabPage_VisualWork.Text = "Visual work"
        Me.TabPage_CCD.Controls.Add(Me.GroupBox_CCD)
        Me.TabPage_CCD.Controls.Add(Me.GroupBox_CCDResults)
        Me.TabPage_CCD.Text = "CCD"
        Me.TabPage_ProgramState.Controls.Add(Me.GroupBox_LoadedEquipment)
        Me.TabPage_ProgramState.Controls.Add(Me.GroupBox_EquipmentTypes)
        Me.TabPage_ProgramState.Text = "Program state"
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeModel)
        Me.GroupBox_Telescope.Controls.Add(Me.ComboBox_SelectedTelescopeModel)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeManufacturer)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeManufacturer)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeType)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeType)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeSubtype)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeSubtype)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeAperture)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeAperture)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeFocalLength)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeFocalLength)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeFocalRatio)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeFocalRatio)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeWeight)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeWeigth)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeLenses)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeLenses)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_selectedTelescopeLenseGroups)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeLenseGroups)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeCFZ)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeCFZ)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_LightGathering)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_LightGathering)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_SelectedTelescopeLimMag)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_SelectedTelescopeLimMag)
        Me.GroupBox_Telescope.Controls.Add(Me.Label_Stars)
        Me.GroupBox_Telescope.Controls.Add(Me.TextBox_Stars)
        Me.GroupBox_Telescope.Controls.Add(Me.GroupBox_Resolution)
        Me.GroupBox_Telescope.Controls.Add(Me.GroupBox_OcularFocalLength)
        Me.GroupBox_Telescope.Location = New Point(6, 6)
        Me.GroupBox_Telescope.Size = New Size(430, 340)
        Me.GroupBox_Telescope.Text = "Telescope"
        Me.Label_SelectedTelescopeModel.Location = New Point(8, 23)
        Me.Label_SelectedTelescopeModel.AutoSize = True
        Me.Label_SelectedTelescopeModel.Text = "Model:"
        Me.ComboBox_SelectedTelescopeModel.Location = New Point(60, 20)
        Me.ComboBox_SelectedTelescopeModel.Size = New Size(362, 21)
        Me.Label_SelectedTelescopeManufacturer.Location = New Point(8, 51)
        Me.Label_SelectedTelescopeManufacturer.AutoSize = True
        Me.Label_SelectedTelescopeManufacturer.Text = "Manufacturer:"
        Me.TextBox_SelectedTelescopeManufacturer.Location = New Point(118, 48)
        Me.TextBox_SelectedTelescopeManufacturer.Size = New Size(304, 20)
        Me.TextBox_SelectedTelescopeManufacturer.ReadOnly = True
        Me.TextBox_SelectedTelescopeManufacturer.ContextMenuStrip = Me.ContextMenuStrip_TelescopeManufacturer
        Me.TextBox_SelectedTelescopeManufacturer.ContextMenu = Nothing
        Me.Label_SelectedTelescopeType.Location = New Point(8, 77)
        Me.Label_SelectedTelescopeType.AutoSize = True
        Me.Label_SelectedTelescopeType.Text = "Type:"
        Me.TextBox_SelectedTelescopeType.Location = New Point(118, 74)
        Me.TextBox_SelectedTelescopeType.Size = New Size(304, 20)
        Me.TextBox_SelectedTelescopeType.ReadOnly = True
        Me.TextBox_SelectedTelescopeType.ContextMenuStrip = Me.ContextMenuStrip_TelescopeType
        Me.TextBox_SelectedTelescopeType.ContextMenu = Nothing
        Me.Label_SelectedTelescopeSubtype.Location = New Point(8, 103)
        Me.Label_SelectedTelescopeSubtype.AutoSize = True
        Me.Label_SelectedTelescopeSubtype.Text = "Subtype:"
        Me.TextBox_SelectedTelescopeSubtype.Location = New Point(118, 100)
        Me.TextBox_SelectedTelescopeSubtype.Size = New Size(304, 20)
        Me.TextBox_SelectedTelescopeSubtype.ReadOnly = True
        Me.TextBox_SelectedTelescopeSubtype.ContextMenuStrip = Me.ContextMenuStrip_TelescopeType
        Me.TextBox_SelectedTelescopeSubtype.ContextMenu = Nothing
        Me.Label_SelectedTelescopeAperture.Location = New Point(8, 129)
        Me.Label_SelectedTelescopeAperture.AutoSize = True
        Me.Label_SelectedTelescopeAperture.Text = "Aperture [mm]:"
        Me.TextBox_SelectedTelescopeAperture.Location = New Point(118, 126)
        Me.TextBox_SelectedTelescopeAperture.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeAperture.ReadOnly = True
        Me.Label_SelectedTelescopeFocalLength.Location = New Point(216, 129)
        Me.Label_SelectedTelescopeFocalLength.AutoSize = True
        Me.Label_SelectedTelescopeFocalLength.Text = "Focal length [mm]:"
        Me.TextBox_SelectedTelescopeFocalLength.Location = New Point(326, 126)
        Me.TextBox_SelectedTelescopeFocalLength.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeFocalLength.ReadOnly = True
        Me.Label_SelectedTelescopeFocalRatio.Location = New Point(8, 155)
        Me.Label_SelectedTelescopeFocalRatio.AutoSize = True
        Me.Label_SelectedTelescopeFocalRatio.Text = "Focal ratio:"
        Me.TextBox_SelectedTelescopeFocalRatio.Location = New Point(118, 152)
        Me.TextBox_SelectedTelescopeFocalRatio.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeFocalRatio.ReadOnly = True
        Me.Label_SelectedTelescopeWeight.Location = New Point(216, 155)
        Me.Label_SelectedTelescopeWeight.AutoSize = True
        Me.Label_SelectedTelescopeWeight.Text = "Weight [g]:"
        Me.TextBox_SelectedTelescopeWeigth.Location = New Point(326, 152)
        Me.TextBox_SelectedTelescopeWeigth.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeWeigth.ReadOnly = True
        Me.Label_SelectedTelescopeLenses.Location = New Point(8, 181)
        Me.Label_SelectedTelescopeLenses.AutoSize = True
        Me.Label_SelectedTelescopeLenses.Text = "Lenses:"
        Me.TextBox_SelectedTelescopeLenses.Location = New Point(118, 178)
        Me.TextBox_SelectedTelescopeLenses.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeLenses.ReadOnly = True
        Me.Label_selectedTelescopeLenseGroups.Location = New Point(216, 181)
        Me.Label_selectedTelescopeLenseGroups.AutoSize = True
        Me.Label_selectedTelescopeLenseGroups.Text = "Lens groups:"
        Me.TextBox_SelectedTelescopeLenseGroups.Location = New Point(326, 178)
        Me.TextBox_SelectedTelescopeLenseGroups.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeLenseGroups.ReadOnly = True
        Me.Label_SelectedTelescopeCFZ.Location = New Point(8, 207)
        Me.Label_SelectedTelescopeCFZ.AutoSize = True
        Me.Label_SelectedTelescopeCFZ.Text = "Critical focus [µm]:"
        Me.TextBox_SelectedTelescopeCFZ.Location = New Point(118, 204)
        Me.TextBox_SelectedTelescopeCFZ.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeCFZ.ReadOnly = True
        Me.Label_LightGathering.Location = New Point(216, 207)
        Me.Label_LightGathering.AutoSize = True
        Me.Label_LightGathering.Text = "Light gathering [x]:"
        Me.TextBox_LightGathering.Location = New Point(326, 204)
        Me.TextBox_LightGathering.Size = New Size(94, 20)
        Me.TextBox_LightGathering.ReadOnly = True
        Me.Label_SelectedTelescopeLimMag.Location = New Point(8, 233)
        Me.Label_SelectedTelescopeLimMag.AutoSize = True
        Me.Label_SelectedTelescopeLimMag.Text = "Limiting magnitude:"
        Me.TextBox_SelectedTelescopeLimMag.Location = New Point(118, 230)
        Me.TextBox_SelectedTelescopeLimMag.Size = New Size(94, 20)
        Me.TextBox_SelectedTelescopeLimMag.ReadOnly = True
        Me.Label_Stars.Location = New Point(216, 233)
        Me.Label_Stars.AutoSize = True
        Me.Label_Stars.Text = "Stars visible:"
        Me.TextBox_Stars.Location = New Point(326, 230)
        Me.TextBox_Stars.Size = New Size(94, 20)
        Me.TextBox_Stars.ReadOnly = True
        Me.GroupBox_Resolution.Controls.Add(Me.Label_SelectedTelescopeResRayleigh)
        Me.GroupBox_Resolution.Controls.Add(Me.TextBox_SelectedTelescopeResRayleigh)
        Me.GroupBox_Resolution.Controls.Add(Me.Label_SelectedTelescopeResDawes)
        Me.GroupBox_Resolution.Controls.Add(Me.TextBox_SelectedTelescopeResDawes)
        Me.GroupBox_Resolution.Location = New Point(8, 256)
        Me.GroupBox_Resolution.Size = New Size(204, 76)
        Me.GroupBox_Resolution.Text = "Resolution [arcsec]"
        Me.Label_SelectedTelescopeResRayleigh.Location = New Point(8, 23)
        Me.Label_SelectedTelescopeResRayleigh.AutoSize = True
        Me.Label_SelectedTelescopeResRayleigh.Text = "Rayleigh:"
        Me.TextBox_SelectedTelescopeResRayleigh.Location = New Point(98, 20)
        Me.TextBox_SelectedTelescopeResRayleigh.Size = New Size(96, 20)
        Me.TextBox_SelectedTelescopeResRayleigh.ReadOnly = True
        Me.Label_SelectedTelescopeResDawes.Location = New Point(8, 49)
        Me.Label_SelectedTelescopeResDawes.AutoSize = True
        Me.Label_SelectedTelescopeResDawes.Text = "Dawes:"
        Me.TextBox_SelectedTelescopeResDawes.Location = New Point(98, 46)
        Me.TextBox_SelectedTelescopeResDawes.Size = New Size(96, 20)
        Me.TextBox_SelectedTelescopeResDawes.ReadOnly = True
        Me.GroupBox_OcularFocalLength.Controls.Add(Me.Label_SelectedTelescopeMinOcularFocalLength)
        Me.GroupBox_OcularFocalLength.Controls.Add(Me.TextBox_SelectedTelescopeMinOcularFocalLength)
        Me.GroupBox_OcularFocalLength.Controls.Add(Me.Label_SelectedTelescopeMaxOcularFocalLength)
        Me.GroupBox_OcularFocalLength.Controls.Add(Me.TextBox_SelectedTelescopeMaxOcularFocalLength)
        Me.GroupBox_OcularFocalLength.Location = New Point(218, 256)
        Me.GroupBox_OcularFocalLength.Size = New Size(204, 76)
        Me.GroupBox_OcularFocalLength.Text = "Eyepiece focal length [mm]"
        Me.Label_SelectedTelescopeMinOcularFocalLength.Location = New Point(8, 23)
        Me.Label_SelectedTelescopeMinOcularFocalLength.AutoSize = True
        Me.Label_SelectedTelescopeMinOcularFocalLength.Text = "Minimum:"
        Me.TextBox_SelectedTelescopeMinOcularFocalLength.Location = New Point(98, 20)
        Me.TextBox_SelectedTelescopeMinOcularFocalLength.Size = New Size(96, 20)
        Me.TextBox_SelectedTelescopeMinOcularFocalLength.ReadOnly = True
        Me.Label_SelectedTelescopeMaxOcularFocalLength.Location = New Point(8, 49)
        Me.Label_SelectedTelescopeMaxOcularFocalLength.AutoSize = True
        Me.Label_SelectedTelescopeMaxOcularFocalLength.Text = "Maximum:"
        Me.TextBox_SelectedTelescopeMaxOcularFocalLength.Location = New Point(98, 46)
        Me.TextBox_SelectedTelescopeMaxOcularFocalLength.Size = New Size(96, 20)
        Me.TextBox_SelectedTelescopeMaxOcularFocalLength.ReadOnly = True
        Me.GroupBox_VisualResults.Controls.Add(Me.GroupBox_Magnification)
        Me.GroupBox_VisualResults.Controls.Add(Me.GroupBox_Pupil)
        Me.GroupBox_VisualResults.Controls.Add(Me.GroupBox_FOV_Visual)
        Me.GroupBox_VisualResults.Location = New Point(6, 352)
        Me.GroupBox_VisualResults.Size = New Size(430, 176)
        Me.GroupBox_VisualResults.Text = "Visual results"
        Me.GroupBox_Magnification.Controls.Add(Me.Label_MagnificationMin)
        Me.GroupBox_Magnification.Controls.Add(Me.ProgressBar_Magnification)
        Me.GroupBox_Magnification.Controls.Add(Me.Label_MagnificationMax)
        Me.GroupBox_Magnification.Controls.Add(Me.TextBox_Magnification)
        Me.GroupBox_Magnification.Location = New Point(8, 16)
        Me.GroupBox_Magnification.Size = New Size(414, 50)
        Me.GroupBox_Magnification.Text = "Magnification"
        Me.Label_MagnificationMin.Location = New Point(8, 22)
        Me.Label_MagnificationMin.AutoSize = True
        Me.Label_MagnificationMin.Text = "0"
        Me.ProgressBar_Magnification.Location = New Point(44, 18)
        Me.ProgressBar_Magnification.Size = New Size(230, 20)
        Me.Label_MagnificationMax.Location = New Point(280, 22)
        Me.Label_MagnificationMax.AutoSize = True
        Me.Label_MagnificationMax.Text = "100"
        Me.TextBox_Magnification.Location = New Point(324, 18)
        Me.TextBox_Magnification.Size = New Size(82, 20)
        Me.TextBox_Magnification.ReadOnly = True
        Me.GroupBox_Pupil.Controls.Add(Me.Label_YearOfBirth)
        Me.GroupBox_Pupil.Controls.Add(Me.NumericUpDown_YearOfBirth)
        Me.GroupBox_Pupil.Controls.Add(Me.Label_EyePupil)
        Me.GroupBox_Pupil.Controls.Add(Me.TextBox_EyePupil)
        Me.GroupBox_Pupil.Controls.Add(Me.Label_ExitPupil)
        Me.GroupBox_Pupil.Controls.Add(Me.TextBox_ExitPupil)
        Me.GroupBox_Pupil.Location = New Point(8, 70)
        Me.GroupBox_Pupil.Size = New Size(206, 100)
        Me.GroupBox_Pupil.Text = "Pupil"
        Me.Label_YearOfBirth.Location = New Point(8, 21)
        Me.Label_YearOfBirth.AutoSize = True
        Me.Label_YearOfBirth.Text = "Year of birth:"
        Me.NumericUpDown_YearOfBirth.Location = New Point(106, 18)
        Me.NumericUpDown_YearOfBirth.Size = New Size(90, 20)
        Me.NumericUpDown_YearOfBirth.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.NumericUpDown_YearOfBirth.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.NumericUpDown_YearOfBirth.Value = New Decimal(New Integer() {1970, 0, 0, 0})
        Me.Label_EyePupil.Location = New Point(8, 47)
        Me.Label_EyePupil.AutoSize = True
        Me.Label_EyePupil.Text = "Eye pupil [mm]:"
        Me.TextBox_EyePupil.Location = New Point(106, 44)
        Me.TextBox_EyePupil.Size = New Size(90, 20)
        Me.TextBox_EyePupil.ReadOnly = True
        Me.Label_ExitPupil.Location = New Point(8, 73)
        Me.Label_ExitPupil.AutoSize = True
        Me.Label_ExitPupil.Text = "Exit pupil [mm]:"
        Me.TextBox_ExitPupil.Location = New Point(106, 70)
        Me.TextBox_ExitPupil.Size = New Size(90, 20)
        Me.TextBox_ExitPupil.ReadOnly = True
        Me.GroupBox_FOV_Visual.Controls.Add(Me.Label_VisualFOV_deg)
        Me.GroupBox_FOV_Visual.Controls.Add(Me.TextBox_VisualFOV_deg)
        Me.GroupBox_FOV_Visual.Controls.Add(Me.Label_VisualFOV_dec)
        Me.GroupBox_FOV_Visual.Controls.Add(Me.TextBox_VisualFOV_dec)
        Me.GroupBox_FOV_Visual.Location = New Point(218, 70)
        Me.GroupBox_FOV_Visual.Size = New Size(204, 100)
        Me.GroupBox_FOV_Visual.Text = "True field of view"
        Me.Label_VisualFOV_deg.Location = New Point(8, 21)
        Me.Label_VisualFOV_deg.AutoSize = True
        Me.Label_VisualFOV_deg.Text = "FOV [° ']:"
        Me.TextBox_VisualFOV_deg.Location = New Point(98, 18)
        Me.TextBox_VisualFOV_deg.Size = New Size(96, 20)
        Me.TextBox_VisualFOV_deg.ReadOnly = True
        Me.Label_VisualFOV_dec.Location = New Point(8, 47)
        Me.Label_VisualFOV_dec.AutoSize = True
        Me.Label_VisualFOV_dec.Text = "FOV [°]:"
        Me.TextBox_VisualFOV_dec.Location = New Point(98, 44)
        Me.TextBox_VisualFOV_dec.Size = New Size(96, 20)
        Me.TextBox_VisualFOV_dec.ReadOnly = True
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowModel)
        Me.GroupBox_Barlow.Controls.Add(Me.ComboBox_SelectedBarlowModel)
        Me.GroupBox_Barlow.Controls.Add(Me.CheckBox_BarlowUsed)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowManufacturer)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowManufacturer)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowType)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowType)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowSubtype)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowSubtype)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowLenses)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowLenses)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowLenseGroups)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowLenseGroups)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowWeight)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowWeigth)
        Me.GroupBox_Barlow.Controls.Add(Me.Label_SelectedBarlowMultiplier)
        Me.GroupBox_Barlow.Controls.Add(Me.TextBox_SelectedBarlowMultiplier)
        Me.GroupBox_Barlow.Location = New Point(442, 6)
        Me.GroupBox_Barlow.Size = New Size(428, 182)
        Me.GroupBox_Barlow.Text = "Barlow lens / reducer"
        Me.Label_SelectedBarlowModel.Location = New Point(8, 23)
        Me.Label_SelectedBarlowModel.AutoSize = True
        Me.Label_SelectedBarlowModel.Text = "Model:"
        Me.ComboBox_SelectedBarlowModel.Location = New Point(60, 20)
        Me.ComboBox_SelectedBarlowModel.Size = New Size(360, 21)
        Me.CheckBox_BarlowUsed.Location = New Point(8, 48)
        Me.CheckBox_BarlowUsed.AutoSize = True
        Me.CheckBox_BarlowUsed.Text = "Use the Barlow lens / reducer"
        Me.Label_SelectedBarlowManufacturer.Location = New Point(8, 77)
        Me.Label_SelectedBarlowManufacturer.AutoSize = True
        Me.Label_SelectedBarlowManufacturer.Text = "Manufacturer:"
        Me.TextBox_SelectedBarlowManufacturer.Location = New Point(118, 74)
        Me.TextBox_SelectedBarlowManufacturer.Size = New Size(302, 20)
        Me.TextBox_SelectedBarlowManufacturer.ReadOnly = True
        Me.TextBox_SelectedBarlowManufacturer.ContextMenuStrip = Me.ContextMenuStrip_BarlowManufacturer
        Me.TextBox_SelectedBarlowManufacturer.ContextMenu = Nothing
        Me.Label_SelectedBarlowType.Location = New Point(8, 103)
        Me.Label_SelectedBarlowType.AutoSize = True
        Me.Label_SelectedBarlowType.Text = "Type:"
        Me.TextBox_SelectedBarlowType.Location = New Point(118, 100)
        Me.TextBox_SelectedBarlowType.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowType.ReadOnly = True
        Me.Label_SelectedBarlowSubtype.Location = New Point(216, 103)
        Me.Label_SelectedBarlowSubtype.AutoSize = True
        Me.Label_SelectedBarlowSubtype.Text = "Subtype:"
        Me.TextBox_SelectedBarlowSubtype.Location = New Point(326, 100)
        Me.TextBox_SelectedBarlowSubtype.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowSubtype.ReadOnly = True
        Me.Label_SelectedBarlowLenses.Location = New Point(8, 129)
        Me.Label_SelectedBarlowLenses.AutoSize = True
        Me.Label_SelectedBarlowLenses.Text = "Lenses:"
        Me.TextBox_SelectedBarlowLenses.Location = New Point(118, 126)
        Me.TextBox_SelectedBarlowLenses.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowLenses.ReadOnly = True
        Me.Label_SelectedBarlowLenseGroups.Location = New Point(216, 129)
        Me.Label_SelectedBarlowLenseGroups.AutoSize = True
        Me.Label_SelectedBarlowLenseGroups.Text = "Lens groups:"
        Me.TextBox_SelectedBarlowLenseGroups.Location = New Point(326, 126)
        Me.TextBox_SelectedBarlowLenseGroups.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowLenseGroups.ReadOnly = True
        Me.Label_SelectedBarlowWeight.Location = New Point(8, 155)
        Me.Label_SelectedBarlowWeight.AutoSize = True
        Me.Label_SelectedBarlowWeight.Text = "Weight [g]:"
        Me.TextBox_SelectedBarlowWeigth.Location = New Point(118, 152)
        Me.TextBox_SelectedBarlowWeigth.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowWeigth.ReadOnly = True
        Me.Label_SelectedBarlowMultiplier.Location = New Point(216, 155)
        Me.Label_SelectedBarlowMultiplier.AutoSize = True
        Me.Label_SelectedBarlowMultiplier.Text = "Multiplier [x]:"
        Me.TextBox_SelectedBarlowMultiplier.Location = New Point(326, 152)
        Me.TextBox_SelectedBarlowMultiplier.Size = New Size(92, 20)
        Me.TextBox_SelectedBarlowMultiplier.ReadOnly = True
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceModel)
        Me.GroupBox_Eyepiece.Controls.Add(Me.ComboBox_SelectedEyepieceModel)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceManufacturer)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceManufacturer)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceType)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceType)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceSubtype)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceSubtype)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceWeight)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceWeight)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceFocalLength)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceFocalLength)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceFOV)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceFOV)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceLenses)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceLenses)
        Me.GroupBox_Eyepiece.Controls.Add(Me.Label_SelectedEyepieceLenseGroups)
        Me.GroupBox_Eyepiece.Controls.Add(Me.TextBox_SelectedEyepieceLenseGroups)
        Me.GroupBox_Eyepiece.Location = New Point(442, 194)
        Me.GroupBox_Eyepiece.Size = New Size(428, 182)
        Me.GroupBox_Eyepiece.Text = "Eyepiece"
        Me.Label_SelectedEyepieceModel.Location = New Point(8, 23)
        Me.Label_SelectedEyepieceModel.AutoSize = True
        Me.Label_SelectedEyepieceModel.Text = "Model:"
        Me.ComboBox_SelectedEyepieceModel.Location = New Point(60, 20)
        Me.ComboBox_SelectedEyepieceModel.Size = New Size(360, 21)
        Me.Label_SelectedEyepieceManufacturer.Location = New Point(8, 51)
        Me.Label_SelectedEyepieceManufacturer.AutoSize = True
        Me.Label_SelectedEyepieceManufacturer.Text = "Manufacturer:"
        Me.TextBox_SelectedEyepieceManufacturer.Location = New Point(118, 48)
        Me.TextBox_SelectedEyepieceManufacturer.Size = New Size(302, 20)
        Me.TextBox_SelectedEyepieceManufacturer.ReadOnly = True
        Me.TextBox_SelectedEyepieceManufacturer.ContextMenuStrip = Me.ContextMenuStrip_EyepieceManufacturer
        Me.TextBox_SelectedEyepieceManufacturer.ContextMenu = Nothing
        Me.Label_SelectedEyepieceType.Location = New Point(8, 77)
        Me.Label_SelectedEyepieceType.AutoSize = True
        Me.Label_SelectedEyepieceType.Text = "Type:"
        Me.TextBox_SelectedEyepieceType.Location = New Point(118, 74)
        Me.TextBox_SelectedEyepieceType.Size = New Size(302, 20)
        Me.TextBox_SelectedEyepieceType.ReadOnly = True
        Me.Label_SelectedEyepieceSubtype.Location = New Point(8, 103)
        Me.Label_SelectedEyepieceSubtype.AutoSize = True
        Me.Label_SelectedEyepieceSubtype.Text = "Subtype:"
        Me.TextBox_SelectedEyepieceSubtype.Location = New Point(118, 100)
        Me.TextBox_SelectedEyepieceSubtype.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceSubtype.ReadOnly = True
        Me.Label_SelectedEyepieceWeight.Location = New Point(216, 103)
        Me.Label_SelectedEyepieceWeight.AutoSize = True
        Me.Label_SelectedEyepieceWeight.Text = "Weight [g]:"
        Me.TextBox_SelectedEyepieceWeight.Location = New Point(326, 100)
        Me.TextBox_SelectedEyepieceWeight.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceWeight.ReadOnly = True
        Me.Label_SelectedEyepieceFocalLength.Location = New Point(8, 129)
        Me.Label_SelectedEyepieceFocalLength.AutoSize = True
        Me.Label_SelectedEyepieceFocalLength.Text = "Focal length [mm]:"
        Me.TextBox_SelectedEyepieceFocalLength.Location = New Point(118, 126)
        Me.TextBox_SelectedEyepieceFocalLength.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceFocalLength.ReadOnly = True
        Me.Label_SelectedEyepieceFOV.Location = New Point(216, 129)
        Me.Label_SelectedEyepieceFOV.AutoSize = True
        Me.Label_SelectedEyepieceFOV.Text = "Apparent FOV [°]:"
        Me.TextBox_SelectedEyepieceFOV.Location = New Point(326, 126)
        Me.TextBox_SelectedEyepieceFOV.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceFOV.ReadOnly = True
        Me.Label_SelectedEyepieceLenses.Location = New Point(8, 155)
        Me.Label_SelectedEyepieceLenses.AutoSize = True
        Me.Label_SelectedEyepieceLenses.Text = "Lenses:"
        Me.TextBox_SelectedEyepieceLenses.Location = New Point(118, 152)
        Me.TextBox_SelectedEyepieceLenses.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceLenses.ReadOnly = True
        Me.Label_SelectedEyepieceLenseGroups.Location = New Point(216, 155)
        Me.Label_SelectedEyepieceLenseGroups.AutoSize = True
        Me.Label_SelectedEyepieceLenseGroups.Text = "Lens groups:"
        Me.TextBox_SelectedEyepieceLenseGroups.Location = New Point(326, 152)
        Me.TextBox_SelectedEyepieceLenseGroups.Size = New Size(92, 20)
        Me.TextBox_SelectedEyepieceLenseGroups.ReadOnly = True
        Me.GroupBox_CCD.Controls.Add(Me.Label_SelectedCameraModel)
        Me.GroupBox_CCD.Controls.Add(Me.ComboBox_SelectedCameraModel)
        Me.GroupBox_CCD.Controls.Add(Me.TabControl_CCD)
        Me.GroupBox_CCD.Location = New Point(6, 6)
        Me.GroupBox_CCD.Size = New Size(430, 300)
        Me.GroupBox_CCD.Text = "Camera"
        Me.Label_SelectedCameraModel.Location = New Point(8, 23)
        Me.Label_SelectedCameraModel.AutoSize = True
        Me.Label_SelectedCameraModel.Text = "Model:"
        Me.ComboBox_SelectedCameraModel.Location = New Point(60, 20)
        Me.ComboBox_SelectedCameraModel.Size = New Size(362, 21)
        Me.TabControl_CCD.Controls.Add(Me.TabPage_Product)
        Me.TabControl_CCD.Controls.Add(Me.TabPage_Chip)
        Me.TabControl_CCD.Controls.Add(Me.TabPage_Characteristics)
        Me.TabControl_CCD.Location = New Point(8, 48)
        Me.TabControl_CCD.Size = New Size(414, 244)
        Me.TabPage_Product.Controls.Add(Me.Label_SelectedCameraManufacturer)
        Me.TabPage_Product.Controls.Add(Me.TextBox_SelectedCameraManufacturer)
        Me.TabPage_Product.Controls.Add(Me.Label_SelectedCameraWeight)
        Me.TabPage_Product.Controls.Add(Me.TextBox_SelectedCameraWeight)
        Me.TabPage_Product.Controls.Add(Me.Label_SelectedCameraColorchip)
        Me.TabPage_Product.Controls.Add(Me.TextBox_SelectedCameraColorchip)
        Me.TabPage_Product.Controls.Add(Me.Label_SelectedCameraCooling)
        Me.TabPage_Product.Controls.Add(Me.TextBox_SelectedCameraCooling)
        Me.TabPage_Product.Text = "Product"
        Me.Label_SelectedCameraManufacturer.Location = New Point(8, 13)
        Me.Label_SelectedCameraManufacturer.AutoSize = True
        Me.Label_SelectedCameraManufacturer.Text = "Manufacturer:"
        Me.TextBox_SelectedCameraManufacturer.Location = New Point(198, 10)
        Me.TextBox_SelectedCameraManufacturer.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraManufacturer.ReadOnly = True
        Me.TextBox_SelectedCameraManufacturer.ContextMenuStrip = Me.ContextMenuStrip_CameraManufacturer
        Me.TextBox_SelectedCameraManufacturer.ContextMenu = Nothing
        Me.Label_SelectedCameraWeight.Location = New Point(8, 39)
        Me.Label_SelectedCameraWeight.AutoSize = True
        Me.Label_SelectedCameraWeight.Text = "Weight [g]:"
        Me.TextBox_SelectedCameraWeight.Location = New Point(198, 36)
        Me.TextBox_SelectedCameraWeight.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraWeight.ReadOnly = True
        Me.Label_SelectedCameraColorchip.Location = New Point(8, 65)
        Me.Label_SelectedCameraColorchip.AutoSize = True
        Me.Label_SelectedCameraColorchip.Text = "Colour chip:"
        Me.TextBox_SelectedCameraColorchip.Location = New Point(198, 62)
        Me.TextBox_SelectedCameraColorchip.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraColorchip.ReadOnly = True
        Me.Label_SelectedCameraCooling.Location = New Point(8, 91)
        Me.Label_SelectedCameraCooling.AutoSize = True
        Me.Label_SelectedCameraCooling.Text = "Cooling [°C below ambient]:"
        Me.TextBox_SelectedCameraCooling.Location = New Point(198, 88)
        Me.TextBox_SelectedCameraCooling.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraCooling.ReadOnly = True
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraPixelSizeX)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraPixelSizeX)
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraPixelSizeY)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraPixelSizeY)
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraChipSizeXPixel)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraChipSizeXPixel)
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraChipSizeYPixel)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraChipSizeYPixel)
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraChipDiagonal)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraChipDiagonal)
        Me.TabPage_Chip.Controls.Add(Me.Label_SelectedCameraChipSurface)
        Me.TabPage_Chip.Controls.Add(Me.TextBox_SelectedCameraChipSurface)
        Me.TabPage_Chip.Text = "Chip"
        Me.Label_SelectedCameraPixelSizeX.Location = New Point(8, 13)
        Me.Label_SelectedCameraPixelSizeX.AutoSize = True
        Me.Label_SelectedCameraPixelSizeX.Text = "Pixel width [µm]:"
        Me.TextBox_SelectedCameraPixelSizeX.Location = New Point(198, 10)
        Me.TextBox_SelectedCameraPixelSizeX.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraPixelSizeX.ReadOnly = True
        Me.Label_SelectedCameraPixelSizeY.Location = New Point(8, 39)
        Me.Label_SelectedCameraPixelSizeY.AutoSize = True
        Me.Label_SelectedCameraPixelSizeY.Text = "Pixel height [µm]:"
        Me.TextBox_SelectedCameraPixelSizeY.Location = New Point(198, 36)
        Me.TextBox_SelectedCameraPixelSizeY.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraPixelSizeY.ReadOnly = True
        Me.Label_SelectedCameraChipSizeXPixel.Location = New Point(8, 65)
        Me.Label_SelectedCameraChipSizeXPixel.AutoSize = True
        Me.Label_SelectedCameraChipSizeXPixel.Text = "Chip width [pixel]:"
        Me.TextBox_SelectedCameraChipSizeXPixel.Location = New Point(198, 62)
        Me.TextBox_SelectedCameraChipSizeXPixel.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraChipSizeXPixel.ReadOnly = True
        Me.Label_SelectedCameraChipSizeYPixel.Location = New Point(8, 91)
        Me.Label_SelectedCameraChipSizeYPixel.AutoSize = True
        Me.Label_SelectedCameraChipSizeYPixel.Text = "Chip height [pixel]:"
        Me.TextBox_SelectedCameraChipSizeYPixel.Location = New Point(198, 88)
        Me.TextBox_SelectedCameraChipSizeYPixel.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraChipSizeYPixel.ReadOnly = True
        Me.Label_SelectedCameraChipDiagonal.Location = New Point(8, 117)
        Me.Label_SelectedCameraChipDiagonal.AutoSize = True
        Me.Label_SelectedCameraChipDiagonal.Text = "Chip diagonal [mm]:"
        Me.TextBox_SelectedCameraChipDiagonal.Location = New Point(198, 114)
        Me.TextBox_SelectedCameraChipDiagonal.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraChipDiagonal.ReadOnly = True
        Me.Label_SelectedCameraChipSurface.Location = New Point(8, 143)
        Me.Label_SelectedCameraChipSurface.AutoSize = True
        Me.Label_SelectedCameraChipSurface.Text = "Chip surface [mm²]:"
        Me.TextBox_SelectedCameraChipSurface.Location = New Point(198, 140)
        Me.TextBox_SelectedCameraChipSurface.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraChipSurface.ReadOnly = True
        Me.TabPage_Characteristics.Controls.Add(Me.Label_SelectedCameraFWC)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_SelectedCameraFWC)
        Me.TabPage_Characteristics.Controls.Add(Me.Label_SelectedcameraSystemGain)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_SelectedCameraSystemGain)
        Me.TabPage_Characteristics.Controls.Add(Me.Label_SelectedCameraDynamics)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_SelectedCameraDynamics)
        Me.TabPage_Characteristics.Controls.Add(Me.Label_SelectedCameraADConverterNeeded)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_SelectedCameraADConverterNeeded)
        Me.TabPage_Characteristics.Controls.Add(Me.Label_SelectedCameraSupMagOnSameFOV)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_SelectedCameraSupMagOnSameFOV)
        Me.TabPage_Characteristics.Controls.Add(Me.Label_ADUValueForFlat)
        Me.TabPage_Characteristics.Controls.Add(Me.TextBox_ADUValueForFlat)
        Me.TabPage_Characteristics.Text = "Characteristics"
        Me.Label_SelectedCameraFWC.Location = New Point(8, 13)
        Me.Label_SelectedCameraFWC.AutoSize = True
        Me.Label_SelectedCameraFWC.Text = "Full well capacity [e-]:"
        Me.TextBox_SelectedCameraFWC.Location = New Point(198, 10)
        Me.TextBox_SelectedCameraFWC.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraFWC.ReadOnly = True
        Me.Label_SelectedcameraSystemGain.Location = New Point(8, 39)
        Me.Label_SelectedcameraSystemGain.AutoSize = True
        Me.Label_SelectedcameraSystemGain.Text = "System gain [e-/ADU]:"
        Me.TextBox_SelectedCameraSystemGain.Location = New Point(198, 36)
        Me.TextBox_SelectedCameraSystemGain.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraSystemGain.ReadOnly = True
        Me.Label_SelectedCameraDynamics.Location = New Point(8, 65)
        Me.Label_SelectedCameraDynamics.AutoSize = True
        Me.Label_SelectedCameraDynamics.Text = "Dynamics [grey levels]:"
        Me.TextBox_SelectedCameraDynamics.Location = New Point(198, 62)
        Me.TextBox_SelectedCameraDynamics.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraDynamics.ReadOnly = True
        Me.Label_SelectedCameraADConverterNeeded.Location = New Point(8, 91)
        Me.Label_SelectedCameraADConverterNeeded.AutoSize = True
        Me.Label_SelectedCameraADConverterNeeded.Text = "AD converter needed [bit]:"
        Me.TextBox_SelectedCameraADConverterNeeded.Location = New Point(198, 88)
        Me.TextBox_SelectedCameraADConverterNeeded.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraADConverterNeeded.ReadOnly = True
        Me.Label_SelectedCameraSupMagOnSameFOV.Location = New Point(8, 117)
        Me.Label_SelectedCameraSupMagOnSameFOV.AutoSize = True
        Me.Label_SelectedCameraSupMagOnSameFOV.Text = "Magnitudes on the same field:"
        Me.TextBox_SelectedCameraSupMagOnSameFOV.Location = New Point(198, 114)
        Me.TextBox_SelectedCameraSupMagOnSameFOV.Size = New Size(200, 20)
        Me.TextBox_SelectedCameraSupMagOnSameFOV.ReadOnly = True
        Me.Label_ADUValueForFlat.Location = New Point(8, 143)
        Me.Label_ADUValueForFlat.AutoSize = True
        Me.Label_ADUValueForFlat.Text = "ADU for flat fields:"
        Me.TextBox_ADUValueForFlat.Location = New Point(198, 140)
        Me.TextBox_ADUValueForFlat.Size = New Size(200, 20)
        Me.TextBox_ADUValueForFlat.ReadOnly = True
        Me.GroupBox_CCDResults.Controls.Add(Me.Label_Binning)
        Me.GroupBox_CCDResults.Controls.Add(Me.ComboBox_BinningMax)
        Me.GroupBox_CCDResults.Controls.Add(Me.GroupBox_FOV_CCD)
        Me.GroupBox_CCDResults.Controls.Add(Me.GroupBox_Illumination)
        Me.GroupBox_CCDResults.Controls.Add(Me.Button_ExposureCalculator)
        Me.GroupBox_CCDResults.Location = New Point(442, 6)
        Me.GroupBox_CCDResults.Size = New Size(428, 300)
        Me.GroupBox_CCDResults.Text = "Camera results"
        Me.Label_Binning.Location = New Point(8, 23)
        Me.Label_Binning.AutoSize = True
        Me.Label_Binning.Text = "Binning:"
        Me.ComboBox_BinningMax.Location = New Point(60, 20)
        Me.ComboBox_BinningMax.Size = New Size(100, 21)
        Me.ComboBox_BinningMax.DropDownStyle = ComboBoxStyle.DropDownList
        Me.GroupBox_FOV_CCD.Controls.Add(Me.Label_FOVCCD)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.TextBox_FOVCCD)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.Label_CCDImageScale)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.TextBox_CCDImageScale)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.Label_Oversampling)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.TextBox_Oversampling)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.Label_Photo_Dimensions)
        Me.GroupBox_FOV_CCD.Controls.Add(Me.TextBox_Photo_Dimensions)
        Me.GroupBox_FOV_CCD.Location = New Point(8, 48)
        Me.GroupBox_FOV_CCD.Size = New Size(412, 124)
        Me.GroupBox_FOV_CCD.Text = "Field of view"
        Me.Label_FOVCCD.Location = New Point(8, 21)
        Me.Label_FOVCCD.AutoSize = True
        Me.Label_FOVCCD.Text = "FOV [arcmin]:"
        Me.TextBox_FOVCCD.Location = New Point(198, 18)
        Me.TextBox_FOVCCD.Size = New Size(200, 20)
        Me.TextBox_FOVCCD.ReadOnly = True
        Me.Label_CCDImageScale.Location = New Point(8, 47)
        Me.Label_CCDImageScale.AutoSize = True
        Me.Label_CCDImageScale.Text = "Image scale [arcsec/pixel]:"
        Me.TextBox_CCDImageScale.Location = New Point(198, 44)
        Me.TextBox_CCDImageScale.Size = New Size(200, 20)
        Me.TextBox_CCDImageScale.ReadOnly = True
        Me.Label_Oversampling.Location = New Point(8, 73)
        Me.Label_Oversampling.AutoSize = True
        Me.Label_Oversampling.Text = "Oversampling (Dawes / scale):"
        Me.TextBox_Oversampling.Location = New Point(198, 70)
        Me.TextBox_Oversampling.Size = New Size(200, 20)
        Me.TextBox_Oversampling.ReadOnly = True
        Me.Label_Photo_Dimensions.Location = New Point(8, 99)
        Me.Label_Photo_Dimensions.AutoSize = True
        Me.Label_Photo_Dimensions.Text = "Photo dimensions [pixel]:"
        Me.TextBox_Photo_Dimensions.Location = New Point(198, 96)
        Me.TextBox_Photo_Dimensions.Size = New Size(200, 20)
        Me.TextBox_Photo_Dimensions.ReadOnly = True
        Me.TextBox_Photo_Dimensions.ContextMenuStrip = Me.ContextMenuStrip_Photo_Dimensions
        Me.TextBox_Photo_Dimensions.ContextMenu = Nothing
        Me.GroupBox_Illumination.Controls.Add(Me.Label_WaveLength)
        Me.GroupBox_Illumination.Controls.Add(Me.NumericUpDown_WaveLength)
        Me.GroupBox_Illumination.Controls.Add(Me.Label_Illumination_Telescope)
        Me.GroupBox_Illumination.Controls.Add(Me.TextBox_Illumination_Telescope)
        Me.GroupBox_Illumination.Location = New Point(8, 176)
        Me.GroupBox_Illumination.Size = New Size(412, 76)
        Me.GroupBox_Illumination.Text = "Illumination"
        Me.Label_WaveLength.Location = New Point(8, 21)
        Me.Label_WaveLength.AutoSize = True
        Me.Label_WaveLength.Text = "Wavelength [nm]:"
        Me.NumericUpDown_WaveLength.Location = New Point(198, 18)
        Me.NumericUpDown_WaveLength.Size = New Size(200, 20)
        Me.NumericUpDown_WaveLength.Enabled = False
        Me.NumericUpDown_WaveLength.Maximum = New Decimal(New Integer() {750, 0, 0, 0})
        Me.NumericUpDown_WaveLength.Minimum = New Decimal(New Integer() {380, 0, 0, 0})
        Me.NumericUpDown_WaveLength.Value = New Decimal(New Integer() {550, 0, 0, 0})
        Me.Label_Illumination_Telescope.Location = New Point(8, 47)
        Me.Label_Illumination_Telescope.AutoSize = True
        Me.Label_Illumination_Telescope.Text = "Airy disc on the chip [µm]:"
        Me.TextBox_Illumination_Telescope.Location = New Point(198, 44)
        Me.TextBox_Illumination_Telescope.Size = New Size(200, 20)
        Me.TextBox_Illumination_Telescope.ReadOnly = True
        Me.Button_ExposureCalculator.Location = New Point(8, 262)
        Me.Button_ExposureCalculator.Size = New Size(160, 26)
        Me.Button_ExposureCalculator.Text = "Exposure calculator..."
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_LoadedTelescopes)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.ProgressBar_LoadedTelescopes)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_CountTelescopes)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_LoadedBarlows)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.ProgressBar_LoadedBarlows)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_CountBarlows)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_LoadedEyepieces)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.ProgressBar_LoadedEyepieces)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_CountEyepieces)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_LoadedCameras)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.ProgressBar_LoadedCameras)
        Me.GroupBox_LoadedEquipment.Controls.Add(Me.Label_CountCameras)
        Me.GroupBox_LoadedEquipment.Location = New Point(6, 6)
        Me.GroupBox_LoadedEquipment.Size = New Size(430, 128)
        Me.GroupBox_LoadedEquipment.Text = "Loaded equipment"
        Me.Label_LoadedTelescopes.Location = New Point(8, 23)
        Me.Label_LoadedTelescopes.AutoSize = True
        Me.Label_LoadedTelescopes.Text = "Telescopes:"
        Me.ProgressBar_LoadedTelescopes.Location = New Point(130, 20)
        Me.ProgressBar_LoadedTelescopes.Size = New Size(240, 20)
        Me.ProgressBar_LoadedTelescopes.Maximum = 300
        Me.Label_CountTelescopes.Location = New Point(380, 23)
        Me.Label_CountTelescopes.AutoSize = True
        Me.Label_CountTelescopes.Text = "0"
        Me.Label_LoadedBarlows.Location = New Point(8, 49)
        Me.Label_LoadedBarlows.AutoSize = True
        Me.Label_LoadedBarlows.Text = "Barlows / reducers:"
        Me.ProgressBar_LoadedBarlows.Location = New Point(130, 46)
        Me.ProgressBar_LoadedBarlows.Size = New Size(240, 20)
        Me.ProgressBar_LoadedBarlows.Maximum = 200
        Me.Label_CountBarlows.Location = New Point(380, 49)
        Me.Label_CountBarlows.AutoSize = True
        Me.Label_CountBarlows.Text = "0"
        Me.Label_LoadedEyepieces.Location = New Point(8, 75)
        Me.Label_LoadedEyepieces.AutoSize = True
        Me.Label_LoadedEyepieces.Text = "Eyepieces:"
        Me.ProgressBar_LoadedEyepieces.Location = New Point(130, 72)
        Me.ProgressBar_LoadedEyepieces.Size = New Size(240, 20)
        Me.ProgressBar_LoadedEyepieces.Maximum = 200
        Me.Label_CountEyepieces.Location = New Point(380, 75)
        Me.Label_CountEyepieces.AutoSize = True
        Me.Label_CountEyepieces.Text = "0"
        Me.Label_LoadedCameras.Location = New Point(8, 101)
        Me.Label_LoadedCameras.AutoSize = True
        Me.Label_LoadedCameras.Text = "Cameras:"
        Me.ProgressBar_LoadedCameras.Location = New Point(130, 98)
        Me.ProgressBar_LoadedCameras.Size = New Size(240, 20)
        Me.ProgressBar_LoadedCameras.Maximum = 200
        Me.Label_CountCameras.Location = New Point(380, 101)
        Me.Label_CountCameras.AutoSize = True
        Me.Label_CountCameras.Text = "0"
        Me.GroupBox_EquipmentTypes.Controls.Add(Me.TextBox_EquipmentTypes)
        Me.GroupBox_EquipmentTypes.Controls.Add(Me.Label_WorkingDir)
        Me.GroupBox_EquipmentTypes.Controls.Add(Me.TextBox_WorkingDir)
        Me.GroupBox_EquipmentTypes.Location = New Point(6, 140)
        Me.GroupBox_EquipmentTypes.Size = New Size(864, 388)
        Me.GroupBox_EquipmentTypes.Text = "Equipment files"
        Me.TextBox_EquipmentTypes.Location = New Point(8, 18)
        Me.TextBox_EquipmentTypes.Size = New Size(848, 330)
        Me.TextBox_EquipmentTypes.Multiline = True
        Me.TextBox_EquipmentTypes.ReadOnly = True
        Me.TextBox_EquipmentTypes.ScrollBars = ScrollBars.Both
        Me.TextBox_EquipmentTypes.WordWrap = False
        Me.Label_WorkingDir.Location = New Point(8, 359)
        Me.Label_WorkingDir.AutoSize = True
        Me.Label_WorkingDir.Text = "Working directory:"
        Me.TextBox_WorkingDir.Location = New Point(120, 356)
        Me.TextBox_WorkingDir.Size = New Size(736, 20)
        Me.TextBox_WorkingDir.ReadOnly = True
        Me.Label_SelectOneOrMoreFiles.Location = New Point(0, 0)
        Me.Label_SelectOneOrMoreFiles.AutoSize = True
        Me.Label_SelectOneOrMoreFiles.Text = "Select one or more equipment files"
        Me.Label_SelectOneOrMoreFiles.Visible = False
        Me.Label_PleaseSelectATelescope.Location = New Point(0, 0)
        Me.Label_PleaseSelectATelescope.AutoSize = True
        Me.Label_PleaseSelectATelescope.Text = "Please select a telescope"
        Me.Label_PleaseSelectATelescope.Visible = False
        Me.Label_PleaseSelectABarlow.Location = New Point(0, 0)
        Me.Label_PleaseSelectABarlow.AutoSize = True
        Me.Label_PleaseSelectABarlow.Text = "Please select a Barlow lens or reducer"
        Me.Label_PleaseSelectABarlow.Visible = False
        Me.Label_PleaseSelectAnEyepiece.Location = New Point(0, 0)
        Me.Label_PleaseSelectAnEyepiece.AutoSize = True
        Me.Label_PleaseSelectAnEyepiece.Text = "Please select an eyepiece"
        Me.Label_PleaseSelectAnEyepiece.Visible = False
        Me.Label_PleaseSelectACamera.Location = New Point(0, 0)
        Me.Label_PleaseSelectACamera.AutoSize = True
        Me.Label_PleaseSelectACamera.Text = "Please select a camera"
        Me.Label_PleaseSelectACamera.Visible = False
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(880, 612)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip_BrasaRio)
        Me.Controls.Add(Me.TabControl_WorkTheme)
        Me.Controls.Add(Me.Label_SelectOneOrMoreFiles)
        Me.Controls.Add(Me.Label_PleaseSelectATelescope)
        Me.Controls.Add(Me.Label_PleaseSelectABarlow)
        Me.Controls.Add(Me.Label_PleaseSelectAnEyepiece)
        Me.Controls.Add(Me.Label_PleaseSelectACamera)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Text = "BrasaRio"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents TextBox_EquipmentTypes As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadEquipmentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutBrasaRioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitCynelixRoofObservatoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl_WorkTheme As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_VisualWork As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_CCD As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_ProgramState As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox_LoadedEquipment As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar_LoadedTelescopes As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_LoadedTelescopes As System.Windows.Forms.Label
    Friend WithEvents Label_LoadedBarlows As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_LoadedBarlows As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_LoadedEyepieces As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_LoadedEyepieces As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_LoadedCameras As System.Windows.Forms.Label
    Friend WithEvents ProgressBar_LoadedCameras As System.Windows.Forms.ProgressBar
    Friend WithEvents Label_CountTelescopes As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Telescope As System.Windows.Forms.GroupBox
    Friend WithEvents Label_CountBarlows As System.Windows.Forms.Label
    Friend WithEvents Label_CountEyepieces As System.Windows.Forms.Label
    Friend WithEvents Label_CountCameras As System.Windows.Forms.Label
    Friend WithEvents Label_SelectedEyepieceModel As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Eyepiece As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_SelectedEyepieceManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceManufacturer As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedEyepieceWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceWeight As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedEyepieceType As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceType As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Magnification As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_SelectedEyepieceSubtype As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceSubtype As System.Windows.Forms.Label
    Friend WithEvents GroupBox_VisualResults As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_SelectedEyepieceFocalLength As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceFocalLength As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SelectedEyepieceModel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_SelectedEyepieceLenseGroups As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceLenseGroups As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedEyepieceLenses As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceLenses As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedEyepieceFOV As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedEyepieceFOV As System.Windows.Forms.Label
    Friend WithEvents Label_SelectedTelescopeModel As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SelectedTelescopeModel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_SelectedTelescopeAperture As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeAperture As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeLenseGroups As System.Windows.Forms.TextBox
    Friend WithEvents Label_selectedTelescopeLenseGroups As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeLenses As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeLenses As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeFocalLength As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeFocalLength As System.Windows.Forms.Label
End Class
