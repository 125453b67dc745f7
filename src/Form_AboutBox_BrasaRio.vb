''' <summary>
''' Shows the program's title, version, copyright, company and description from the assembly.
''' </summary>
Public Class Form_AboutBox_BrasaRio
    Private Sub Form_AboutBox_BrasaRio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Label_ProductName.Text = My.Application.Info.Title
        Label_Version.Text = "Version " & My.Application.Info.Version.ToString
        Label_Copyright.Text = My.Application.Info.Copyright
        Label_CompanyName.Text = My.Application.Info.CompanyName
        TextBox_Description.Text = My.Application.Info.Description
    End Sub
End Class
