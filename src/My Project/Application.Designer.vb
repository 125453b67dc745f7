Namespace My
    ''' <summary>
    ''' Starts the program with Form_BrasaRio as its main window.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BrasaRio.Form_BrasaRio
        End Sub
    End Class
End Namespace
