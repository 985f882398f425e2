''' <summary>
''' Closes itself as soon as it loads. Its Button3 handler shows a success message, then closes the
''' owning form and then itself, so Owner must be set or that call throws. Right-clicking the
''' confirmation box only shows a notice.
''' </summary>
Public Class SeguridadForm
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("Transaccion Exitosa")
        Me.Owner.Close()
        Me.Close()
    End Sub

    Private Sub SeguridadForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Close()
    End Sub

    Private Sub confirmPassTextBox_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles confirmPassTextBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
