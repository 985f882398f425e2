Namespace Capture_The_Webcam

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 320)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "Video Capture Previewer (PlayCap)"

    End Sub

End Class

End Namespace
