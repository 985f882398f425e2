''' <summary>
''' Opens other forms from two buttons. The subsidy-payment button shows MenuZenrolix without
''' waiting, while the giros button shows PasswordDialog modally and clears its txtPassword box once
''' the dialog closes, so the reused default instance starts empty next time.
''' </summary>
Public Class MenuGirosPagos
    Private Sub btnPagoSubsidios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagoSubsidios.Click
        MenuZenrolix.Show()
    End Sub

    Private Sub btnGiros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGiros.Click
        PasswordDialog.ShowDialog()
        PasswordDialog.txtPassword.Text = ""
    End Sub
End Class
