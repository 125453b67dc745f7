''' <summary>
''' Shows the observatory's homepage, or a manufacturer's page that the main window asks for.
''' </summary>
Public Class Form_WebBrowser
    ''' <summary>
    ''' Placeholder address of the observatory's homepage.
    ''' </summary>
    Public Const HOMEPAGE As String = "https://example.com/"

    ''' <summary>
    ''' The title names the address that the page comes from.
    ''' </summary>
    Public Sub showPage(ByVal address As String)
        Me.Text = address
        WebBrowser_Page.Navigate(address)
    End Sub
End Class
