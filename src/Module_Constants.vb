''' <summary>
''' The keywords of the equipment file (each value is the word in the file) and the program's
''' fixed texts.
''' </summary>
Module ModuleConstants
    ''' <summary>
    ''' Each equipment record sits between a START line that names its kind and an END line. The
    ''' tests show that lines outside a block and blocks of an unknown kind, such as MOUNT, are
    ''' skipped.
    ''' </summary>
    Public Const START_OF_BLOCK As String = "START"
    Public Const END_OF_BLOCK As String = "END"

    ''' <summary>
    ''' These are the four kinds that may follow START. The tests show that each kind fills its own
    ''' array from index 1, which is why the main form adds 1 to a combo box's SelectedIndex.
    ''' </summary>
    Public Const TELESCOPE As String = "TELESCOPE"
    Public Const EYEPIECE As String = "EYEPIECE"
    Public Const BARLOW As String = "BARLOW"
    Public Const CAMERA As String = "CAMERA"

    ''' <summary>
    ''' A value may stand in square brackets. In the tests, "MODEL [Dob 300]" loads as "Dob 300",
    ''' while "MODEL A" loads as "A".
    ''' </summary>
    Public Const PRODUCT_MODEL As String = "MODEL"
    Public Const PRODUCT_MANUFACTURER As String = "MANUFACTURER"
    Public Const PRODUCT_INTERNET As String = "INTERNET"
    Public Const PRODUCT_WEIGHT As String = "WEIGHT"

    Public Const OPTICS_TYPE As String = "TYPE"
    Public Const OPTICS_SUBTYPE As String = "SUBTYPE"
    Public Const OPTICS_FOCALLENGTH As String = "FOCALLENGTH"
    Public Const OPTICS_LENSES As String = "LENSES"
    Public Const OPTICS_LENSGROUPS As String = "LENSGROUPS"

    Public Const TELESCOPE_APERTURE As String = "APERTURE"
    Public Const EYEPIECE_FOV As String = "FOV"
    Public Const BARLOW_MULTIPLIER As String = "MULTIPLIER"

    Public Const CAMERA_PIXELSIZEX As String = "PIXELSIZEX"
    Public Const CAMERA_PIXELSIZEY As String = "PIXELSIZEY"
    Public Const CAMERA_CHIPSIZEXPIXEL As String = "CHIPSIZEXPIXEL"
    Public Const CAMERA_CHIPSIZEYPIXEL As String = "CHIPSIZEYPIXEL"
    Public Const CAMERA_CHIPSIZEX As String = "CHIPSIZEX"
    Public Const CAMERA_CHIPSIZEY As String = "CHIPSIZEY"
    Public Const CAMERA_COOLING As String = "COOLING"
    Public Const CAMERA_COLORCHIP As String = "COLORCHIP"
    Public Const CAMERA_FULLWELLCAPACITY As String = "FULLWELLCAPACITY"
    Public Const CAMERA_SYSTEMGAIN As String = "SYSTEMGAIN"
    Public Const CAMERA_CHIPTYPE As String = "CHIPTYPE"
    Public Const CAMERA_BINNINGMAX As String = "BINNINGMAX"
    Public Const CAMERA_READNOISE As String = "READNOISE"

    ''' <summary>
    ''' invokeExposureCalculator compares a camera's colorchip with this word. Any other value
    ''' counts as monochrome and leaves the filter-time box enabled.
    ''' </summary>
    Public Const YES As String = "YES"

    ''' <summary>
    ''' This hint shows in the status strip while the pointer is over the type or subtype box, and
    ''' MSG_NO_NEWS replaces it when the pointer leaves.
    ''' </summary>
    Public Const MSG_POPUP_AVAILABLE As String = "Right-click for more information"
    Public Const MSG_NO_NEWS As String = "Ready"

    ''' <summary>
    ''' The program's folder, which holds the sample equipment file.
    ''' </summary>
    Public ReadOnly CM_InitialDirectory As String = My.Application.Info.DirectoryPath
End Module
