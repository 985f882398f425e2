''' <summary>
''' Wires a click handler to Button1 whose body runs no statements, so clicks change nothing.
''' </summary>
Public Class Enrolamiento


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


    End Sub
End Class
