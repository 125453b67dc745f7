<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_ExposureCalculator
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
        Me.Label_ExposureTime = New System.Windows.Forms.Label()
        Me.NumericUpDown_ExposureTime = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox_MonochromeCameras = New System.Windows.Forms.GroupBox()
        Me.Label_RedTime = New System.Windows.Forms.Label()
        Me.TextBox_RedTime = New System.Windows.Forms.TextBox()
        Me.Label_GreenTime = New System.Windows.Forms.Label()
        Me.TextBox_GreenTime = New System.Windows.Forms.TextBox()
        Me.Label_BlueTime = New System.Windows.Forms.Label()
        Me.TextBox_BlueTime = New System.Windows.Forms.TextBox()
        Me.GroupBox_MonochromeCameras.SuspendLayout()
        CType(Me.NumericUpDown_ExposureTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.Label_ExposureTime.AutoSize = True
        Me.Label_ExposureTime.Location = New System.Drawing.Point(12, 16)
        Me.Label_ExposureTime.Name = "Label_ExposureTime"
        Me.Label_ExposureTime.Text = "Exposure time [s]:"
        Me.NumericUpDown_ExposureTime.Location = New System.Drawing.Point(150, 12)
        Me.NumericUpDown_ExposureTime.Maximum = New Decimal(New Integer() {36000, 0, 0, 0})
        Me.NumericUpDown_ExposureTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown_ExposureTime.Name = "NumericUpDown_ExposureTime"
        Me.NumericUpDown_ExposureTime.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown_ExposureTime.Value = New Decimal(New Integer() {60, 0, 0, 0})
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.Label_RedTime)
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.TextBox_RedTime)
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.Label_GreenTime)
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.TextBox_GreenTime)
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.Label_BlueTime)
        Me.GroupBox_MonochromeCameras.Controls.Add(Me.TextBox_BlueTime)
        Me.GroupBox_MonochromeCameras.Location = New System.Drawing.Point(12, 44)
        Me.GroupBox_MonochromeCameras.Name = "GroupBox_MonochromeCameras"
        Me.GroupBox_MonochromeCameras.Size = New System.Drawing.Size(260, 104)
        Me.GroupBox_MonochromeCameras.Text = "Filter times for monochrome cameras"
        Me.Label_RedTime.AutoSize = True
        Me.Label_RedTime.Location = New System.Drawing.Point(8, 24)
        Me.Label_RedTime.Name = "Label_RedTime"
        Me.Label_RedTime.Text = "Red filter [s]:"
        Me.TextBox_RedTime.Location = New System.Drawing.Point(138, 20)
        Me.TextBox_RedTime.Name = "TextBox_RedTime"
        Me.TextBox_RedTime.ReadOnly = True
        Me.TextBox_RedTime.Size = New System.Drawing.Size(100, 20)
        Me.Label_GreenTime.AutoSize = True
        Me.Label_GreenTime.Location = New System.Drawing.Point(8, 50)
        Me.Label_GreenTime.Name = "Label_GreenTime"
        Me.Label_GreenTime.Text = "Green filter [s]:"
        Me.TextBox_GreenTime.Location = New System.Drawing.Point(138, 46)
        Me.TextBox_GreenTime.Name = "TextBox_GreenTime"
        Me.TextBox_GreenTime.ReadOnly = True
        Me.TextBox_GreenTime.Size = New System.Drawing.Size(100, 20)
        Me.Label_BlueTime.AutoSize = True
        Me.Label_BlueTime.Location = New System.Drawing.Point(8, 76)
        Me.Label_BlueTime.Name = "Label_BlueTime"
        Me.Label_BlueTime.Text = "Blue filter [s]:"
        Me.TextBox_BlueTime.Location = New System.Drawing.Point(138, 72)
        Me.TextBox_BlueTime.Name = "TextBox_BlueTime"
        Me.TextBox_BlueTime.ReadOnly = True
        Me.TextBox_BlueTime.Size = New System.Drawing.Size(100, 20)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 160)
        Me.Controls.Add(Me.Label_ExposureTime)
        Me.Controls.Add(Me.NumericUpDown_ExposureTime)
        Me.Controls.Add(Me.GroupBox_MonochromeCameras)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_ExposureCalculator"
        Me.ShowInTaskbar = False
        Me.Text = "Exposure calculator"
        CType(Me.NumericUpDown_ExposureTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_MonochromeCameras.ResumeLayout(False)
        Me.GroupBox_MonochromeCameras.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_ExposureTime As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_ExposureTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox_MonochromeCameras As System.Windows.Forms.GroupBox
    Friend WithEvents Label_RedTime As System.Windows.Forms.Label
    Friend WithEvents TextBox_RedTime As System.Windows.Forms.TextBox
    Friend WithEvents Label_GreenTime As System.Windows.Forms.Label
    Friend WithEvents TextBox_GreenTime As System.Windows.Forms.TextBox
    Friend WithEvents Label_BlueTime As System.Windows.Forms.Label
    Friend WithEvents TextBox_BlueTime As System.Windows.Forms.TextBox
End Class
