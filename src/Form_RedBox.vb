Public Class Form_RedBox
    ''' <summary>
    ''' Extended style read once at load. Both style setters OR their flags onto it, so switching
    ''' transparency off just means leaving the flag out.
    ''' </summary>
    Private _InitialStyle As Integer

    ''' <summary>
    ''' The style must be captured before SetFormToTransparent, which builds on it. The slider value
    ''' goes through CByte, so its range must stay within 0–255.
    ''' </summary>
    Private Sub Form_Load(
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' Get the initial extended style.
        _InitialStyle = User32Wrappers.GetWindowLong(Me.Handle, User32Wrappers.GWL.ExStyle)

        ' Make the form transparent.
        Me.SetFormToTransparent()

        Me.TopMost = True

        ' My.Computer.Screen is the primary screen, so only that monitor is covered.
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Height = My.Computer.Screen.Bounds.Height

        Me.StartPosition = FormStartPosition.Manual

    End Sub

    ' Make the form transparent.
    Public Sub SetFormToTransparent()
        ' Set the WS_EX_TRANSPARENT extended window style
        ' to make the window transparent. In this state,
        ' the window will not receive mouse clicks.
        User32Wrappers.SetWindowLong(Me.Handle, _
            User32Wrappers.GWL.ExStyle, _
            _InitialStyle Or User32Wrappers.WS_EX.Transparent Or User32Wrappers.WS_EX.Layered)

        ' Set the window's opacity from the track bar.
        User32Wrappers.SetLayeredWindowAttributes(Me.Handle, 0, CByte(Form_RedScreen.TrackBar_RedBox.Value), User32Wrappers.LWA.Alpha)
    End Sub

    ' Make the form opaque.
    Private Sub SetFormToOpaque()
        ' Remove the WS_EX_TRANSPARENT window style
        ' to make the window receive mouse clicks.
        User32Wrappers.SetWindowLong(Me.Handle, _
            User32Wrappers.GWL.ExStyle, _
            _InitialStyle Or User32Wrappers.WS_EX.Layered)

        ' Make the form opaque.
        User32Wrappers.SetLayeredWindowAttributes(Me.Handle, 0, 255, User32Wrappers.LWA.Alpha)
    End Sub

End Class
