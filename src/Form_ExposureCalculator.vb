''' <summary>
''' Turns one exposure time into the red, green and blue filter times of a monochrome camera, each
''' the time multiplied by the camera's channel factor.
''' </summary>
Public Class Form_ExposureCalculator
    Private redFactor, greenFactor, blueFactor As Single

    ''' <summary>
    ''' Enables the filter times; a colour camera needs none.
    ''' </summary>
    Public Property DialogForMonochromeCameras() As Boolean
        Get
            Return GroupBox_MonochromeCameras.Enabled
        End Get
        Set(ByVal Value As Boolean)
            GroupBox_MonochromeCameras.Enabled = Value
        End Set
    End Property

    Public Sub setRGBFactors(ByVal red As Single, ByVal green As Single, ByVal blue As Single)
        redFactor = red
        greenFactor = green
        blueFactor = blue
        calcChannelTimes()
    End Sub

    Private Sub calcChannelTimes() Handles NumericUpDown_ExposureTime.ValueChanged
        TextBox_RedTime.Text = keepDecPos(NumericUpDown_ExposureTime.Value * redFactor, 1)
        TextBox_GreenTime.Text = keepDecPos(NumericUpDown_ExposureTime.Value * greenFactor, 1)
        TextBox_BlueTime.Text = keepDecPos(NumericUpDown_ExposureTime.Value * blueFactor, 1)
    End Sub
End Class
