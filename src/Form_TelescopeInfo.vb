''' <summary>
''' Shows a dialog whose title and description text are filled in by initWindowContents and which
''' closes when its OK button is clicked.
''' </summary>
Public Class Form_TelescopeInfo
    Private Sub Form_TelescopeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Takes on Form_BrasaRio's opacity when it loads, so this dialog is as transparent as that
        ' form.
        Me.Opacity = Form_BrasaRio.Opacity
    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Me.Close()
    End Sub
    Sub initWindowContents(titel As String, description As String)
        Me.Text = titel
        Me.TextBox_Description.Text = description
    End Sub
End Class
