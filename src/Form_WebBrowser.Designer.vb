<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_WebBrowser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.WebBrowser_Page = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        Me.WebBrowser_Page.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser_Page.Name = "WebBrowser_Page"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.WebBrowser_Page)
        Me.Name = "Form_WebBrowser"
        Me.Text = "Web browser"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser_Page As System.Windows.Forms.WebBrowser
End Class
