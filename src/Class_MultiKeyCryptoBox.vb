Namespace MyCryptospace
    ''' <summary>
    ''' Declared by Form_BrasaRio; nothing calls a member of it.
    ''' </summary>
    Public Class Class_MultiKeyCryptoBox
    End Class
End Namespace
