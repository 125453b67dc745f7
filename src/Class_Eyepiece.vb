''' <summary>
''' An eyepiece entry; fov is its apparent field of view in degrees.
''' </summary>
Public Class Class_Eyepiece
    Inherits Class_Optics
    Public fov As Single
End Class
