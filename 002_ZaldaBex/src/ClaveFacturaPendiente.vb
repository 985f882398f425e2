''' <summary>
''' Opens a new RegistroAbono with the trimmed txt_clave text in its numClave member, shows it and
''' closes itself. Button2 only closes.
''' </summary>
Public Class ClaveFacturaPendiente

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim tmp As New RegistroAbono
        tmp.numClave = txt_clave.Text.Trim
        tmp.Show()
        Me.Close()
    End Sub
End Class
