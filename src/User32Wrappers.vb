''' <summary>
''' The user32 functions and flags that make Form_RedBox click-through and translucent.
''' </summary>
Public Class User32Wrappers
    ''' <summary>
    ''' ExStyle makes GetWindowLong and SetWindowLong read and write the extended window style.
    ''' </summary>
    Public Enum GWL As Integer
        ExStyle = -20
    End Enum

    ''' <summary>
    ''' These bits are OR-ed into the extended style. Transparent lets clicks pass through the
    ''' window, and Layered must be set before SetLayeredWindowAttributes has any effect.
    ''' </summary>
    Public Enum WS_EX As Integer
        Transparent = &H20
        Layered = &H80000
    End Enum

    ''' <summary>
    ''' With this flag, bAlpha sets the opacity from 0 (invisible) to 255 (opaque), and crKey is
    ''' ignored.
    ''' </summary>
    Public Enum LWA As Integer
        Alpha = &H2
    End Enum

    <Runtime.InteropServices.DllImport("user32.dll")>
    Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL) As Integer
    End Function

    <Runtime.InteropServices.DllImport("user32.dll")>
    Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As GWL, ByVal dwNewLong As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("user32.dll")>
    Public Shared Function SetLayeredWindowAttributes(ByVal hWnd As IntPtr, ByVal crKey As Integer, ByVal bAlpha As Byte, ByVal dwFlags As LWA) As Boolean
    End Function
End Class
