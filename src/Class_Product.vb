''' <summary>
''' What every catalogue entry has: model, manufacturer, internet address and weight.
''' </summary>
Public Class Class_Product
    Public m_model As String = ""
    Public m_manufacturer As String = ""
    Public m_internet As String = ""
    Public m_weight As Single
End Class
