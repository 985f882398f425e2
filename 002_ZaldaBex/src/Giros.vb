Public Class Giros

    Private Sub Button12_Click(sender As System.Object, e As System.EventArgs) Handles Button12.Click
        EnviarGiroForm.Show()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        PagarGiroForm.Show()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs)
        AnulacionForm.Show()
    End Sub

    ''' <summary>
    ''' The cash query runs when FormSkin1 loads. consultarCaja is called before the Try, so its
    ''' exceptions are not caught here.
    ''' </summary>
    Private Sub FormSkin1_Load(sender As Object, e As System.EventArgs) Handles FormSkin1.Load
        ' Consultar informacion del efectivo
        ' y del armado de caja
        Dim gr As New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim caja As com.bridator.obdarix.dto.CajaDTO
        caja = gr.consultarCaja(Principal.dtoLogin)
        Try
            ' Only status "00" fills the amounts. Any other status just shows the returned message
            ' and leaves the labels at "0".
            If caja.getEstado.Equals("00") Then
                ' A locked till still has its amounts shown after the message.
                If (caja.isArmado) Then
                    Me.armadoCaja.BackgroundImage = My.Resources.Resources.encrypted
                    MsgBox(caja.getMensaje)
                End If
                ' Both values are parsed before any label changes. Non-integer text ends in the
                ' Catch, which shows the error, with every label left at "0".
                Dim efectivo As Integer = Int32.Parse(caja.getEfectivo)
                Dim limite As Integer = Int32.Parse(caja.getLimite)

                Me.efectivoLbl.Text = efectivo
                Me.limiteLbl.Text = limite
                ' For example, a limit of 500000 and cash of 120000 shows 380000. This goes
                ' negative when cash exceeds the limit.
                Me.disponibleLbl.Text = limite - efectivo
            Else
                MsgBox(caja.getMensaje)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
End Class
