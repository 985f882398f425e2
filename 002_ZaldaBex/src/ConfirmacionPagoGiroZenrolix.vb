Imports com.bridator.obdarix.dto

''' <summary>
''' Shows the data that PagosGirosZenrolix set and, on CONFIRMAR, asks the switch for the pending
''' transfer. A found transfer opens PagarGiroDaviplata with its fields set before its Load runs.
''' </summary>
Public Class ConfirmacionPagoGiroZenrolix
    ''' <summary>
    ''' These four values must be set before the form loads, because Load copies them into the
    ''' labels only once; the key is never shown and is only sent in the request.
    ''' </summary>
    Public Property numCedula As String
    Public Property numFechaNacimiento As String
    Public Property numCodigoFamilia As String
    Public Property numClave As String

    Private Sub ConfirmacionPagoGiroZenrolix_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lb_cedula.Text = numCedula
        lb_fechaNacimiento.Text = numFechaNacimiento
        lb_codigoFamilia.Text = numCodigoFamilia
    End Sub

    ''' <summary>
    ''' On "00" the message holds the transfer as idGiro@puntoVenta@nombre@apellido@valor@celular@documento.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any exception is shown by the Catch, and the form stays open. This covers a failed
        ' connection, or a message with fewer than seven @-separated fields, where datos(6) is out
        ' of range.
        Try
            Dim consulta As New com.bridator.obdarix.ConsultarGirosDaviplata(Principal.host, Principal.port)
            Dim request As New ConsultarGiroDTO
            request.setCedula(numCedula)
            request.setFechaNacimiento(numFechaNacimiento)
            request.setCodigo(numCodigoFamilia)
            request.setClave(numClave)
            ' Besides the four typed values, the request carries the logged-in terminal's id, read
            ' from the login data that Principal keeps.
            request.setTerminal(Principal.dtoLogin.getTerminalId)
            Dim respuesta As ConsultarGiroDTO = consulta.ConsultarGiro(request)
            ' "00" is the only success code; any other code shows the switch's message as it came
            ' and opens nothing.
            If "00".Equals(respuesta.getError) Then
                ' A message of seven @-separated fields gives indices 0 to 6, mapped in order from
                ' idGiro to Documento; any fields past the seventh are ignored.
                Dim datos() As String = respuesta.getMensaje.Split("@"c)
                Dim pagar As New PagarGiroDaviplata
                pagar.numIdGiro = datos(0)
                pagar.numPuntoVenta = datos(1)
                pagar.numNombre = datos(2)
                pagar.numApellido = datos(3)
                pagar.numValor = datos(4)
                pagar.numNumeroCelular = datos(5)
                pagar.Documento = datos(6)
                pagar.Show()
                Me.Close()
            Else
                MsgBox(respuesta.getMensaje)
            End If
        Catch ex As Exception
            MsgBox("Ha Ocurrido un error " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Going back closes this form and shows PagosGirosZenrolix's default instance again.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        PagosGirosZenrolix.Show()
    End Sub
End Class
