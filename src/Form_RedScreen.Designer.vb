<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_RedScreen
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
        Me.Label_RedBox = New System.Windows.Forms.Label()
        Me.TrackBar_RedBox = New System.Windows.Forms.TrackBar()
        CType(Me.TrackBar_RedBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label_RedBox.AutoSize = True
        Me.Label_RedBox.Location = New System.Drawing.Point(12, 12)
        Me.Label_RedBox.Name = "Label_RedBox"
        Me.Label_RedBox.Text = "Opacity of the red screen:"
        Me.TrackBar_RedBox.LargeChange = 16
        Me.TrackBar_RedBox.Location = New System.Drawing.Point(12, 32)
        Me.TrackBar_RedBox.Maximum = 255
        Me.TrackBar_RedBox.Name = "TrackBar_RedBox"
        Me.TrackBar_RedBox.Size = New System.Drawing.Size(260, 45)
        Me.TrackBar_RedBox.TickFrequency = 16
        Me.TrackBar_RedBox.Value = 128
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 84)
        Me.Controls.Add(Me.Label_RedBox)
        Me.Controls.Add(Me.TrackBar_RedBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Form_RedScreen"
        Me.Text = "Red screen"
        Me.TopMost = True
        CType(Me.TrackBar_RedBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_RedBox As System.Windows.Forms.Label
    Friend WithEvents TrackBar_RedBox As System.Windows.Forms.TrackBar
End Class
