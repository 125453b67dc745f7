' Declares the state of a Windows Forms window. It holds a designer-managed component container
' and a few public and private fields for helper objects, selection flags and computed numbers. It
' also holds a long run of Friend WithEvents controls for telescope, Barlow, camera, eyepiece,
' licensing, field-of-view and menu display. Because the class is Partial and marked
' DesignerGenerated, these declarations merge with every other part of Form_BrasaRio into one type
' at compile time. A member declared here must therefore not be declared again in another part.
' Every control field is WithEvents, so a handler in any part can bind to it with a Handles
' clause.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_BrasaRio
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, so any code holding a reference to the form can read or replace this object. As a
    ''' reference-type field it is Nothing until assigned, and calling a member on it before then
    ''' throws NullReferenceException; the same holds for multiKeyCryptoBox below.
    ''' </summary>
    Public regMgr As Class_RegistryManager
    Public multiKeyCryptoBox As MyCryptospace.Class_MultiKeyCryptoBox
    ''' <summary>
    ''' Private, so only members of Form_BrasaRio, in any of its partial parts, can reach this
    ''' object.
    ''' </summary>
    Private geraetschaft As ModuleEquipmentTypes.Class_EquipmentTypes


    ''' <summary>
    ''' These four flags start as False, as every Boolean field does in Visual Basic, so any test on
    ''' one of them before it is set sees False.
    ''' </summary>
    Private eyepieceSelected As Boolean
    Private telescopeSelected As Boolean
    Private barlowSelected As Boolean
    Private cameraSelected As Boolean
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string. The Visual Basic = "" comparison
    ''' and Len treat Nothing as empty, but calling an instance member such as Length on it throws
    ''' NullReferenceException.
    ''' </summary>
    Private ablage As String

    Private SuggestionExitPupil As String
    ''' <summary>
    ''' Single fields start at 0. Dividing by either of these before they are assigned yields
    ''' Infinity or NaN instead of an exception, because floating-point division by zero does not
    ''' throw.
    ''' </summary>
    Private FOVCCDWidth_Sng As Single
    Private FOVCCDHeight_Sng As Single

    ''' <summary>
    ''' Public, so code outside the form can read or overwrite the scale directly; like the private
    ''' Single fields above, it is 0 until assigned.
    ''' </summary>
    Public CCDImageScaleXY_Sng As Single

    Public UngleichZeichen As String


    ''' <summary>
    ''' Friend makes each control reachable from any code in the same assembly, not only from this
    ''' form. WithEvents means that assigning a new control to one of these fields detaches
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TextBox_SelectedTelescopeSubtype As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeSubtype As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeType As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeType As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeWeigth As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeWeight As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeManufacturer As System.Windows.Forms.Label
    ''' <summary>
    ''' A ProgressBar rejects a Value outside its Minimum to Maximum range with
    ''' ArgumentOutOfRangeException, so any value written here must be clamped to that range first.
    ''' </summary>
    Friend WithEvents ProgressBar_Magnification As System.Windows.Forms.ProgressBar
    Friend WithEvents GroupBox_Barlow As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SelectedBarlowModel As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, so
    ''' code reading this box or the camera and binning boxes below must allow for that case.
    ''' </summary>
    Friend WithEvents ComboBox_SelectedBarlowModel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_SelectedBarlowLenseGroups As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedBarlowLenseGroups As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedBarlowLenses As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SelectedBarlowManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedBarlowLenses As System.Windows.Forms.Label
    Friend WithEvents Label_SelectedBarlowManufacturer As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedBarlowSubtype As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedBarlowWeight As System.Windows.Forms.Label
    Friend WithEvents Label_SelectedBarlowSubtype As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedBarlowWeigth As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_SelectedBarlowType As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedBarlowType As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedBarlowMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedBarlowMultiplier As System.Windows.Forms.Label
    Friend WithEvents GroupBox_CCD As System.Windows.Forms.GroupBox
    Friend WithEvents Label_SelectedCameraModel As System.Windows.Forms.Label
    Friend WithEvents ComboBox_SelectedCameraModel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_SelectedCameraWeight As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraWeight As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraManufacturer As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraManufacturer As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraColorchip As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraColorchip As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraCooling As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraCooling As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraChipSizeYPixel As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraChipSizeYPixel As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraChipSizeXPixel As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraChipSizeXPixel As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraPixelSizeY As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraPixelSizeY As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraPixelSizeX As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraPixelSizeX As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeFocalRatio As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeFocalRatio As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeMinOcularFocalLength As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeMinOcularFocalLength As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeMaxOcularFocalLength As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeMaxOcularFocalLength As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeResRayleigh As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeResRayleigh As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeResDawes As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeResDawes As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedTelescopeLimMag As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeLimMag As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Enabled to False or Visible to False on a GroupBox applies to every control placed
    ''' inside it as well.
    ''' </summary>
    Friend WithEvents GroupBox_Resolution As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_OcularFocalLength As System.Windows.Forms.GroupBox
    Friend WithEvents RegistrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox_UsernameRegistered As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LicenceKeyRegistered As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_LicenceType As System.Windows.Forms.TextBox
    Friend WithEvents label_TimesInvoked As System.Windows.Forms.Label
    Friend WithEvents GroupBox_LicencingData As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_TimesInvoked As System.Windows.Forms.TextBox
    Friend WithEvents Label_LicenceType As System.Windows.Forms.Label
    Friend WithEvents Label_LicenceKeyRegistered As System.Windows.Forms.Label
    Friend WithEvents Label_UsernameRegistered As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label_MagnificationMax As System.Windows.Forms.Label
    Friend WithEvents Label_MagnificationMin As System.Windows.Forms.Label
    Friend WithEvents TextBox_Magnification As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_ExitPupil As System.Windows.Forms.TextBox
    Friend WithEvents Label_ExitPupil As System.Windows.Forms.Label
    Friend WithEvents TextBox_LightGathering As System.Windows.Forms.TextBox
    Friend WithEvents Label_LightGathering As System.Windows.Forms.Label
    Friend WithEvents Label_YearOfBirth As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so arithmetic with Single or Double fields needs a
    ''' conversion under Option Strict. Assigning a Value outside Minimum to Maximum throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents NumericUpDown_YearOfBirth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_EyePupil As System.Windows.Forms.Label
    Friend WithEvents TextBox_EyePupil As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_VisualFOV_deg As System.Windows.Forms.TextBox
    Friend WithEvents Label_VisualFOV_deg As System.Windows.Forms.Label
    Friend WithEvents Label_VisualFOV_dec As System.Windows.Forms.Label
    Friend WithEvents TextBox_VisualFOV_dec As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_FOV_Visual As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_Pupil As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox_FOVvisual90x60arcsec As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_FOVVisual As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox_FOVvisual3x2arcmin As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox_CCDResults As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_Illumination_Telescope As System.Windows.Forms.TextBox
    Friend WithEvents Label_WaveLength As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds the same Decimal Value and the same range rule as the year control above.
    ''' </summary>
    Friend WithEvents NumericUpDown_WaveLength As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label_Illumination_Telescope As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem_Admin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateSNRsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolTip is a component, not a control. One instance can carry separate tip text for many
    ''' controls through SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip_ExitPupil As System.Windows.Forms.ToolTip
    Friend WithEvents TextBox_VersionHistory As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_VersionHistory As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_EquipmentTypes As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_FOVCCD As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CCDImageScale As System.Windows.Forms.TextBox
    Friend WithEvents Label_FOVCCD As System.Windows.Forms.Label
    Friend WithEvents Label_CCDImageScale As System.Windows.Forms.Label
    Friend WithEvents ComboBox_BinningMax As System.Windows.Forms.ComboBox
    Friend WithEvents Label_Binning As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_Transparency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_Block_Std_Feature_1 As System.Windows.Forms.Label
    Friend WithEvents Label_Block_Deluxe_Feature_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_WorkingDir As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_FOVCCD As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox_FOVCCD90x60arcsec As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_FOVCCD3x2arcmin As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripMenuItem__BarlowManufacturer_Cancel As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears only when it is assigned to a control's ContextMenuStrip property
    ''' or opened explicitly with Show; the same applies to the telescope-type menu further down.
    ''' </summary>
    Friend WithEvents ContextMenuStrip_Photo_Dimensions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_PhotoDimensions_Show As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator_PhotoDimensions As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_PhotoDimensions_Cancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem_PhotoDimensions_SetColor As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The chosen colour is only meaningful in the dialog's Color property after ShowDialog returns
    ''' DialogResult.OK. On Cancel, Color keeps its previous value.
    ''' </summary>
    Friend WithEvents ColorDialog_Photo_Dimensions As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' Text written to the status label below is shown inside this strip, so the label only becomes
    ''' visible while the strip itself is visible.
    ''' </summary>
    Friend WithEvents StatusStrip_BrasaRio As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Indicator As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RedScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox_Oversampling As System.Windows.Forms.TextBox
    Friend WithEvents Label_Oversampling As System.Windows.Forms.Label
    Friend WithEvents Label_Block_Deluxe_Feature_6 As System.Windows.Forms.Label
    Friend WithEvents Label_Language As System.Windows.Forms.Label
    Friend WithEvents Button_PlanetCalcTimeWindow As System.Windows.Forms.Button
    Friend WithEvents Label_PleaseSelectATelescope As System.Windows.Forms.Label
    Friend WithEvents Label_PleaseSelectABarlow As System.Windows.Forms.Label
    Friend WithEvents Label_PleaseSelectAnEyepiece As System.Windows.Forms.Label
    Friend WithEvents Label_PleaseSelectACamera As System.Windows.Forms.Label
    Friend WithEvents Label_SelectOneOrMoreFiles As System.Windows.Forms.Label
    Friend WithEvents GroupBox_PlanetaryUse As System.Windows.Forms.GroupBox
    Friend WithEvents SetWorkingDirectoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyDocumentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateMultiKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommercialUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterV2LicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateV2LicenceToSellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label_SelectedCameraChipSurface As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraChipSurface As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedCameraChipDiagonal As System.Windows.Forms.Label
    Friend WithEvents TextBox_SelectedCameraChipDiagonal As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip_TelescopeType As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem_ShowInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem_Cancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button_ExposureCalculator As System.Windows.Forms.Button
    Friend WithEvents TextBox_SelectedTelescopeCFZ As System.Windows.Forms.TextBox
    Friend WithEvents Label_SelectedTelescopeCFZ As System.Windows.Forms.Label
    Friend WithEvents ExposureCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem


End Class
