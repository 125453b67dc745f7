' The windows share one X display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module TestHelpers
    Friend ReadOnly SampleFile As String =
        IO.Path.Combine(IO.Path.GetDirectoryName(GetType(Form_BrasaRio).Assembly.Location), "Sample.equ")

    ''' <summary>
    ''' Runs open, which shows a modal window, and hands that window to answer, which must close it.
    ''' </summary>
    Friend Sub WithModal(open As Action, answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog IsNot Nothing Then
                    timer.Stop()
                    answer(dialog)
                End If
            End Sub
        timer.Start()
        open()
        timer.Dispose()
    End Sub

    ''' <summary>
    ''' The main window as the program shows it, with the sample file chosen in File > Load
    ''' equipment's dialog.
    ''' </summary>
    Friend Function MainWindowWithSample() As Form_BrasaRio
        Dim window As New Form_BrasaRio
        window.Show()
        WithModal(Sub() window.LoadEquipmentToolStripMenuItem.PerformClick(),
                  Sub(dialog)
                      Dim controls = dialog.Controls.Cast(Of Control)()
                      controls.First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = SampleFile
                      controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                  End Sub)
        Return window
    End Function

    ''' <summary>
    ''' Opens the exposure calculator from the camera tab's button or the View menu and reads its
    ''' title, whether the monochrome box is enabled and the three filter times for 100 s.
    ''' </summary>
    Friend Function ExposureCalculator(window As Form_BrasaRio, Optional viaMenu As Boolean = False) As Object()
        Dim seen As Object() = Nothing
        window.TabControl_WorkTheme.SelectedTab = window.TabPage_CCD
        Dim opener As ToolStripItem = window.ExposureCalculatorToolStripMenuItem
        WithModal(Sub() If viaMenu Then opener.PerformClick() Else window.Button_ExposureCalculator.PerformClick(),
                  Sub(dialog)
                      Dim calculator = CType(dialog, Form_ExposureCalculator)
                      calculator.NumericUpDown_ExposureTime.Value = 100
                      seen = {calculator.Text, calculator.GroupBox_MonochromeCameras.Enabled, calculator.TextBox_RedTime.Text,
                              calculator.TextBox_GreenTime.Text, calculator.TextBox_BlueTime.Text}
                      calculator.Close()
                  End Sub)
        Return seen
    End Function

    Friend Function OpenWindow(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function
End Module
