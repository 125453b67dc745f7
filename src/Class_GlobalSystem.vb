Namespace ClassSystem
    ''' <summary>
    ''' Held by Class_EquipmentTypes; nothing calls a member of it.
    ''' </summary>
    Public Class Class_GlobalSystem
    End Class
End Namespace
