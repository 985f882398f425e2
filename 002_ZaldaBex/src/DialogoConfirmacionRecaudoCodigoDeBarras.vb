''' <summary>
''' Each button sets the dialog's DialogResult before closing it, OK for one and Cancel for the
''' other, so code that shows it modally can read which choice was made.
''' </summary>
Public Class DialogoConfirmacionRecaudoCodigoDeBarras

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
