''' <summary>
''' Reports of the terminal's transactions, one per product that the terminal sells.
''' </summary>
Public Class ConsultasForm

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
