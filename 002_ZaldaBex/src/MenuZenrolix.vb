''' <summary>
''' Principal enables the buttons by product: "11" enables btnPagoTienda and btnPagoDaviplata, "19"
''' enables btnAbonoDaviplata.
''' </summary>
Public Class MenuZenrolix

    ''' <summary>
    ''' Paying a subsidy transfer in the shop; its ANULAR returns to this menu.
    ''' </summary>
    Private Sub btnPagoTienda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagoTienda.Click
        PagosGirosZenrolix.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' No screen exists for a payment by Daviplata, so this button opens nothing.
    ''' </summary>
    Private Sub btnPagoDaviplata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPagoDaviplata.Click
        MsgBox("Opción no disponible en esta terminal")
    End Sub

    Private Sub btnAbonoDaviplata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbonoDaviplata.Click
        DaviplataCashIn.Show()
    End Sub
End Class
