' Cancels a transfer ("giro") found by document number and PIN. Button1 runs the lookup, keeps the
' returned id in idGiro and enables okPagar only when the status is "00". okPagar then calls
' anularGiro or anularPagoGiro, chosen by the combo index. Changing the combo shows trasladoCheck
' only for index 0, the only branch that reads it.
Imports com.bridator.obdarix.dto

Public Class AnulacionForm
    ''' <summary>
    ''' Shared between the lookup and okPagar_Click. It is "0" before and after a failed lookup, and
    ''' holds the service's id after a successful one.
    ''' </summary>
    Dim idGiro As String

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '================
        Dim giro As New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim response As New ResponseGiroDTO
        '================
        If documentoText.Text.Trim.Length > 6 Then
            If pinText.Text.Trim.Length >= 7 Then
                ' Resets the id before each query, so an earlier result cannot be cancelled by
                ' mistake.
                idGiro = "0"
                response = giro.consultarGiro(documentoText.Text.Trim, pinText.Text.Trim)
                ' The query runs before the Try. Only exceptions raised while reading the response
                ' reach the handler, which resets everything as for a miss.
                Try
                    ' Only status "00" fills the fields and enables confirmation; any other status
                    ' clears the fields, disables confirmation and shows the service's error text below.
                    If response.getEstado.Equals("00") Then
                        DestinatarioText.Text = response.getDestinatario.getNombres
                        remitenteText.Text = response.getRemitente.getNombres
                        valorPagarLbl.Text = response.getValor()
                        idGiro = response.getIdGiro
                        okPagar.Enabled = True
                    Else
                        DestinatarioText.Text = ""
                        remitenteText.Text = ""
                        valorPagarLbl.Text = "0.0"
                        okPagar.Enabled = False
                    End If
                    ' The service's error text is shown for every status, including "00".
                    respuestaLbl.Text = response.getError()
                Catch ex As Exception
                    MsgBox("No se encontro el Giro")
                    DestinatarioText.Text = ""
                    remitenteText.Text = ""
                    valorPagarLbl.Text = "0.0"
                    idGiro = "0"
                    okPagar.Enabled = False
                End Try

            Else
                MsgBox("Debe Ingresar un numero de PIN valido")
                okPagar.Enabled = False
            End If
        Else
            MsgBox("Debe ingresar un numero de documento valido")
            okPagar.Enabled = False
        End If
    
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes the form without calling the service.
        Me.Close()
    End Sub

    Private Sub okPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okPagar.Click
        '=============
        Dim giro As New com.bridator.obdarix.Giros(Principal.host, Principal.port)
        Dim resp As String
        '=============
        If tipoDeAnulacionCombo.SelectedIndex >= 0 Then
            Select Case (tipoDeAnulacionCombo.SelectedIndex)

                Case 0
                    Dim motivo As String
                    Dim trueFalse As String
                    ' The service takes the checkbox as the string "1" or "0".
                    If trasladoCheck.Checked = True Then
                        trueFalse = "1"
                    Else
                        trueFalse = "0"
                    End If
                    motivo = InputBox("Por favor escriba las observaciones sobre la anulacion del Giro N° " & idGiro, "Observacion de Anulacion de Giro")
                    ' The observation needs more than 10 characters after trimming. An empty or
                    ' cancelled InputBox fails this check, so no call is made.
                    If motivo.Trim.Length > 10 Then
                        resp = giro.anularGiro(idGiro, trueFalse, motivo, Principal.dtoLogin)
                        MsgBox(resp)
                    Else
                        MsgBox("Por favor debe indicar una observacion sobre la anulacion del Giro")
                    End If
                    
                Case 1
                    ' Cancelling the payment sends only the id and the login data, with no
                    ' observation or flag.
                    resp = giro.anularPagoGiro(idGiro, Principal.dtoLogin)
                    MsgBox(resp)

            End Select

        End If
    End Sub

    Private Sub tipoDeAnulacionCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipoDeAnulacionCombo.SelectedIndexChanged
        ' Indexes other than 0 and 1 leave the checkbox as it was.
        Select Case (tipoDeAnulacionCombo.SelectedIndex)

            Case 0
                trasladoCheck.Visible = True
            Case 1
                trasladoCheck.Visible = False

        End Select
    End Sub

    Private Sub documentoText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles documentoText.KeyPress
        ' Lets only digits and backspace reach the document box. Every other key is swallowed.
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = Chr(Keys.Back) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub claveText_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles pinText.MouseDown, tipoDeAnulacionCombo.MouseDown, remitenteText.MouseDown, DestinatarioText.MouseDown, claveText.MouseDown, documentoText.MouseDown
        ' One handler serves every listed control. Only the right button triggers the notice.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub
End Class
