''' <summary>
''' A Barlow lens (multiplier above 1) or a reducer (below 1).
''' </summary>
Public Class Class_Barlow
    Inherits Class_Optics
    Public m_multiplier As Single
End Class
