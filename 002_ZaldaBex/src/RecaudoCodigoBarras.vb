''' <summary>
''' Bill collection by barcode: the barcode is looked up on the switch, and a found agreement opens
''' ConfirmarRecaudoCodigoBarras. That form closes this one through the default instance, so this
''' form is opened as the default instance.
''' </summary>
Public Class RecaudoCodigoBarras

    Private Sub RecaudoCodigoBarras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCodigoBarras.Text = ""
    End Sub

    ''' <summary>
    ''' A scanner types the code and ends with Enter, which is this form's accept button.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        If txtCodigoBarras.Text.Trim.Length = 0 Then
            MsgBox("Debe leer o digitar el código de barras de la factura")
            txtCodigoBarras.Focus()
            Return
        End If
        Try
            Dim recaudo As New com.bridator.obdarix.RecaudoZenrolix(Principal.host, Principal.port)
            Dim respuesta As com.bridator.obdarix.dto.ConvenioCodigoBarrasDTO = recaudo.buscarConvenio(txtCodigoBarras.Text.Trim, Principal.dtoLogin)
            If respuesta.getEstado.Equals("0") Then
                ' The agreement comes back as JSON whose keys are the properties of the VB DTO.
                Dim convenio As ConvenioCodigoBarrasDTO = Newtonsoft.Json.JsonConvert.DeserializeObject(Of ConvenioCodigoBarrasDTO)(respuesta.getData)
                Dim confirmar As New ConfirmarRecaudoCodigoBarras(convenio)
                confirmar.Show()
            Else
                MsgBox(respuesta.getMessage)
                txtCodigoBarras.Text = ""
                txtCodigoBarras.Focus()
            End If
        Catch ex As Exception
            MsgBox("Ha Ocurrido un error " & ex.Message)
        End Try
    End Sub

    Private Sub btnAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click
        Me.Close()
    End Sub

    Private Sub txtCodigoBarras_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtCodigoBarras.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
