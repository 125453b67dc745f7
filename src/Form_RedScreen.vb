''' <summary>
''' Controls Form_RedBox, the red screen that keeps the eyes dark-adapted: opening shows it, the
''' track bar sets its opacity and closing closes it.
''' </summary>
Public Class Form_RedScreen
    Private Sub Form_RedScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form_RedBox.Show()
    End Sub

    Private Sub TrackBar_RedBox_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_RedBox.Scroll
        Form_RedBox.SetFormToTransparent()
    End Sub

    Private Sub Form_RedScreen_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form_RedBox.Close()
    End Sub
End Class
