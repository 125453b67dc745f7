' Serves the main form's telescope information menu, status-bar hints for the telescope type
' fields, and the exposure calculator launch. The info handler looks up the selected telescope's
' type and subtype and fills a question and answer for the shared info window. Both exposure
' calculator triggers go through one routine. That routine configures a new calculator form from
' the selected camera, or from neutral defaults when none is selected. It then shows the form
' modally and disposes it afterwards.
Option Strict On
Option Explicit On

Partial Public Class Form_BrasaRio
    Inherits System.Windows.Forms.Form

#Region "Variablen"

#End Region

#Region "Eventhandler_Telescope_Details"


    ''' <summary>
    ''' The question and answer start as generic texts and change only for three refractor subtypes:
    ''' FH, ACHROMAT and FHPOPULAR. Every other type or subtype, or no selection at all, keeps the
    ''' defaults.
    ''' </summary>
    Private Sub ToolStripMenuItem_ShowInfo_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem_ShowInfo.Click
        Dim question As String = "About this telescope type"
        Dim answer As String = "No information is available"

        If (telescopeSelected) Then
            ' The telescope list is indexed one above the combo box position, so SelectedIndex 0
            ' reads m_Telescope(1).
            Select Case geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_type
                Case "REFLECTOR"
                    Select Case geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_subtype
                        Case "NEWTON"
                        Case "SCT"
                        Case "KCT"
                        Case "MCT"
                        Case "C"
                        Case "DK"
                        Case "VISAC"
                        Case "CMEN"
                        Case "RC"
                        Case "MN"
                        Case "SN"
                        Case "KLEVTSOV"
                        Case "KUTTER"
                        Case "YOLO"
                    End Select
                Case "REFRACTOR"
                    Select Case (geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_subtype)
                        Case "APOFL"
                        Case "APOSD"
                        Case "APOED"
                        Case "APOPOPULAR"
                        Case "NA"
                        Case "FH"
                            question = "Fraunhofer Achromat"
                            ' The recommended focal ratio is computed from the telescope's
                            ' aperture by CalcBlendeDamitFraunhoferFarbrein and turned into text
                            ' with CStr.
                            answer = "Focal ratio recommented: " + CStr(CalcBlendeDamitFraunhoferFarbrein(geraetschaft.m_Telescope(ComboBox_SelectedTelescopeModel.SelectedIndex + 1).m_aperture))
                        Case "ACHROMAT"
                            question = "Achromat"
                            answer = "Useful for moon observations"
                        Case "FHPOPULAR"
                            question = "Budget Achromat"
                            answer = "Useful for moon observations"
                    End Select
            End Select

        End If
        ' The window is always shown, even with no selection or no matching subtype.
        Form_TelescopeInfo.initWindowContents(question, answer)
        Form_TelescopeInfo.ShowDialog()
    End Sub

#Region "Indicator"

    ''' <summary>
    ''' Entering either type or subtype text box shows the popup hint in the status bar, and leaving
    ''' it restores the no-news message.
    ''' </summary>
    Private Sub TextBox_SelectedTelescopeType_MouseEnter(sender As System.Object, e As System.EventArgs) Handles TextBox_SelectedTelescopeType.MouseEnter
        ToolStripStatusLabel_Indicator.Text = MSG_POPUP_AVAILABLE
    End Sub
    Private Sub TextBox_SelectedTelescopeType_MouseLeave(sender As System.Object, e As System.EventArgs) Handles TextBox_SelectedTelescopeType.MouseLeave
        ToolStripStatusLabel_Indicator.Text = MSG_NO_NEWS
    End Sub
    Private Sub TextBox_SelectedTelescopeSubtype_MouseEnter(sender As System.Object, e As System.EventArgs) Handles TextBox_SelectedTelescopeSubtype.MouseEnter
        ToolStripStatusLabel_Indicator.Text = MSG_POPUP_AVAILABLE
    End Sub
    Private Sub TextBox_SelectedTelescopeSubtype_MouseLeave(sender As System.Object, e As System.EventArgs) Handles TextBox_SelectedTelescopeSubtype.MouseLeave
        ToolStripStatusLabel_Indicator.Text = MSG_NO_NEWS
    End Sub

#End Region

#End Region


#Region "ExposureCalculator"

    ''' <summary>
    ''' The button and the menu item both open the calculator through the same routine, so their
    ''' behaviour stays identical.
    ''' </summary>
    Private Sub Button_ExposureCalculator_Click(sender As System.Object, e As System.EventArgs) Handles Button_ExposureCalculator.Click
        invokeExposureCalculator()
    End Sub

    Private Sub ExposureCalculatorToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExposureCalculatorToolStripMenuItem.Click
        invokeExposureCalculator()
    End Sub

    ''' <summary>
    ''' A fresh calculator form is built on each call, so no settings carry over from an earlier
    ''' session.
    ''' </summary>
    Private Sub invokeExposureCalculator()
        Dim showBoxForMonochromeCameras As Boolean = True
        Dim informUserAboutCameratype As String = "Default"
        Dim newExposureCalculator As Form_ExposureCalculator = New Form_ExposureCalculator

        If (cameraSelected) Then
            ' The camera's red, green and blue channel factors are passed in before the form is
            ' shown, using the same index-plus-one lookup as the telescope list.
            newExposureCalculator.setRGBFactors(geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_RedChannelFactor, _
                                                geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_GreenChannelFactor, _
                                                geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_BlueChannelFactor)
            informUserAboutCameratype = geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_model

            ' The monochrome box is hidden only when the camera's colorchip equals YES, so with no
            ' camera selected it stays shown.
            If (geraetschaft.m_Camera(ComboBox_SelectedCameraModel.SelectedIndex + 1).m_colorchip = YES) Then
                showBoxForMonochromeCameras = False
            End If
        Else
            ' Factors of 1.0 for all three channels leave every channel unweighted when no camera
            ' is selected.
            newExposureCalculator.setRGBFactors(1.0F, 1.0F, 1.0F)
        End If

        ' The title gains the camera model, or "Default" when no camera is selected, giving for
        ' example "<title> - Default".
        newExposureCalculator.Text = newExposureCalculator.Text & " - " & informUserAboutCameratype
        newExposureCalculator.DialogForMonochromeCameras = showBoxForMonochromeCameras
        newExposureCalculator.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after the dialog returns.
        newExposureCalculator.Dispose()
    End Sub

#End Region

End Class
