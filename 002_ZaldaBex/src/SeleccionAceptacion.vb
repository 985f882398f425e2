''' <summary>
''' Opens the screen picked by the radio buttons. Distributor shows AceptacionDinero and clears its
''' value box, collection centre shows BusquedaCentroAcopio, and neither checked does nothing.
''' </summary>
Public Class SeleccionAceptacion

    Private Sub btnEnviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviar.Click
        If rbDistribuidor.Checked = True Then
            AceptacionDinero.Show()
            AceptacionDinero.txt_valor.Text = ""
        ElseIf rbCentroAcopio.Checked = True Then
            BusquedaCentroAcopio.Show()
        Else
            Exit Sub
        End If
    End Sub
End Class
