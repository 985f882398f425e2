''' <summary>
''' The cash menu: each button opens one of the cash screens.
''' </summary>
Public Class MenuEfectivo

    ''' <summary>
    ''' Each button shows the target form's default instance, so a second click reuses an open
    ''' screen rather than creating another.
    ''' </summary>
    Private Sub btnRegistroEfectivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistroEfectivo.Click
        RegistroEfectivo.Show()
    End Sub

    Private Sub btnAceptacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptacion.Click
        SeleccionAceptacion.Show()
    End Sub

    Private Sub btnDevolucion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDevolucion.Click
        DevolucionEfectivo.Show()
    End Sub

    Private Sub btnDispersiones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispersiones.Click
        ControlDispersion.Show()
    End Sub
End Class
