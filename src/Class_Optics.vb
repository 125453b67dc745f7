''' <summary>
''' A product with a light path: type and subtype codes, focal length in mm, lenses and lens groups.
''' </summary>
Public Class Class_Optics
    Inherits Class_Product
    Public m_type As String = ""
    Public m_subtype As String = ""
    Public m_focallength As Single
    Public m_countOfLenses As Integer
    Public m_countOfLensgroups As Integer
End Class
