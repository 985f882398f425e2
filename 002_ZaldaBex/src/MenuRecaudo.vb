''' <summary>
''' Sends each of two buttons to another form through its default instance: pinesBtn shows
''' RecaudoCodigoBarras and loteriaBtn shows RecaudoAlterno. Both are shown without blocking, so
''' control returns to this menu at once.
''' </summary>
Public Class MenuRecaudo

    Private Sub pinesBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pinesBtn.Click
        RecaudoCodigoBarras.Show()
    End Sub

    Private Sub loteriaBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loteriaBtn.Click
        RecaudoAlterno.Show()
    End Sub

    Private Sub FormSkin1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
