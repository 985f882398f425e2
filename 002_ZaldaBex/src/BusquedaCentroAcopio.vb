' Lets the user pick a collection center from a combo box or type its numeric ID, then opens
' AceptacionDineroCentroAcopio with that center in its label and closes itself. On load it fetches
' the center list from a ControlDispersion client built with the Principal form's host and port. A
' response code of "0" with data fills the combo; otherwise the form shows a message and closes.
' The search button uses the combo selection, or queries by the typed ID when the placeholder at
' index 0 is selected. Both the load and the ID search store their reply in controldispersiondto.
Imports com.bridator.obdarix.util
Imports com.bridator.obdarix.dto

Public Class BusquedaCentroAcopio

    Dim controldispersiondto As ControlDispersionDTO

    ''' <summary>
    ''' Built when this form is constructed, so My.Forms.Principal must already hold the host and
    ''' port.
    ''' </summary>
    Dim controldispersion As New com.bridator.obdarix.ControlDispersion(My.Forms.Principal.host, My.Forms.Principal.port)

    Private Sub BusquedaCentroAcopio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        controldispersiondto = controldispersion.listarCentrosAcopio()
        ' Any code other than "0" is reported as no centers found, while "0" with no data shows
        ' the service's own error text.
        If controldispersiondto.getResponse().Equals("0") Then
            If Not controldispersiondto.getDataresponse() Is Nothing Then
                listarCentrosAcopio(controldispersiondto.getDataresponse())
                ' Index 0 is the placeholder added first in listarCentrosAcopio, so the form opens
                ' with no real center chosen.
                cbNombreCentroAcopio.SelectedIndex = 0

            Else
                MessageBox.Show(controldispersiondto.getError)
                Me.Close()
            End If
        Else
            MsgBox("No se encontraron centros de acopio")
            Me.Close()
        End If

    End Sub

    Public Sub listarCentrosAcopio(ByVal dataResponse As Object)
        Dim itembuf As ItemCombo
        Dim itemcol As ArrayList = New ArrayList
        Dim i As Integer = 0

        If Not dataResponse Is Nothing Then
            itembuf = New ItemCombo("0", "--- Seleccione un Centro de Acopio ---")
            itemcol.Add(itembuf)
            ' Records are separated by ":" and fields by "@", so "10@Norte:11@Sur" gives the items
            ' "10 - Norte" and "11 - Sur" after the placeholder.
            Dim allData() As String = Split(dataResponse, ":")

            For i = 0 To allData.Length() - 1
                ' A record with no "@" leaves data(1) out of range and throws
                ' IndexOutOfRangeException.
                Dim data() As String = Split(allData(i), "@")
                itembuf = New ItemCombo(i, data(0) + " - " + data(1))
                itemcol.Add(itembuf)

                cbNombreCentroAcopio.ValueMember = "Codigo"
                cbNombreCentroAcopio.DisplayMember = "Descripcion"
                cbNombreCentroAcopio.Items.AddRange(itemcol.ToArray)
                ' A fresh list after each AddRange adds each item once; the first pass adds the
                ' placeholder together with the first record.
                itemcol = New ArrayList
            Next
            cbNombreCentroAcopio.Focus()
        End If

    End Sub


    Public Shared Function StringAsUtf8Bytes(ByVal str As String)

        Dim utf8bytes() As Byte = System.Text.Encoding.UTF8.GetBytes(str)
        Return utf8bytes
    End Function

    Private Function UnicodeBytesToString(ByVal bytes() As Byte) As String
        Return System.Text.Encoding.UTF8.GetString(bytes).ToString()
    End Function

    Private Sub btnAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnular.Click
        Me.Close()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click

        Dim aceptacionDineroCentroAcopio As New AceptacionDineroCentroAcopio
        ' With an empty combo the click does nothing.
        If cbNombreCentroAcopio.Items.Count <> 0 Then
            If cbNombreCentroAcopio.SelectedIndex = 0 Then
                If txtIdCentroAcopio.Text.Trim.Equals("") Then
                    MsgBox("Digite un ID ")
                Else
                    controldispersiondto = controldispersion.buscarCentrosAcopio(txtIdCentroAcopio.Text)
                    If controldispersiondto.getResponse.Trim.Equals("0") Then
                        ' The reply is split on ":" and its first two parts are joined with "-",
                        ' so "10:Norte" becomes "10-Norte".
                        Dim data() As String = Split(controldispersiondto.getDataresponse(), ":")
                        With aceptacionDineroCentroAcopio
                            .lblNombreCentroAcopio.Text = data(0) + "-" + data(1)
                            .Show()
                        End With

                        Me.Close()
                    Else
                        MsgBox("Digite un ID válido")
                    End If

                End If

            Else

                With aceptacionDineroCentroAcopio
                    ' The combo's display text, such as "10 - Norte", is copied as shown.
                    .lblNombreCentroAcopio.Text = cbNombreCentroAcopio.Text
                    .Show()
                End With
                Me.Close()
            End If
        End If


    End Sub

    Private Sub txtIdCentroAcopio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIdCentroAcopio.KeyPress
        ' Only digits and backspace get through; other keys become ControlChars.NullChar, which the box ignores.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then e.KeyChar = ControlChars.NullChar
    End Sub
End Class
