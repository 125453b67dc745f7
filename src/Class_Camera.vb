''' <summary>
''' A camera entry: pixel sizes in µm, chip sizes in pixels and in mm, full well capacity and read
''' noise in e-, system gain in e-/ADU, and the exposure factors of the colour filters.
''' </summary>
Public Class Class_Camera
    Inherits Class_Product
    Public m_pixelSizeX As Single
    Public m_pixelSizeY As Single
    Public m_chipSizeXPixel As Integer
    Public m_chipSizeYPixel As Integer
    Public m_chipSizeX As Single
    Public m_chipSizeY As Single
    Public m_cooling As Single
    Public m_colorchip As String = ""
    Public m_fullwellcapacity As Single
    Public m_systemgain As Single
    Public m_chiptype As String = ""
    Public m_binningmax As Integer
    Public m_readnoise As Single
    Public m_RedChannelFactor As Single
    Public m_GreenChannelFactor As Single
    Public m_BlueChannelFactor As Single
End Class
