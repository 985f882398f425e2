' Shows a transfer's details and sends its payment to a ten-digit mobile number. The caller sets
' the public properties before showing the form, and Load copies them into labels. Button1 reveals
' a second phone entry with confirmation. Button4 checks either that typed pair or the preloaded
' number, plus the key, then sends a GuardarGiroDTO through GuardarGiroDaviplata to Principal's
' host and port. Success prints a ticket through VisorTiquetes. Either way the form opens
' PagosGirosZenrolix and closes.
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix
Imports System.Drawing.Printing

Public Class PagarGiroDaviplata
    ''' <summary>
    ''' The Load handler trims nombre, apellido, valor and numeroCelular, so these must be set
    ''' before the form is shown; if any is Nothing, Trim throws NullReferenceException.
    ''' </summary>
    Private nombre As String
    Private apellido As String
    Private numeroCelular As String
    Private valor As String
    Private idGiro As String
    Private puntoVenta As String
    Private mDocumento As String

    Public Property Documento() As String
        Get
            Return Me.mDocumento
        End Get
        Set(ByVal value As String)
            Me.mDocumento = value
        End Set
    End Property

    Public Property numPuntoVenta() As String
        Get
            Return puntoVenta
        End Get
        Set(ByVal value As String)
            puntoVenta = value
        End Set
    End Property

    Public Property numIdGiro() As String
        Get
            Return idGiro
        End Get
        Set(ByVal value As String)
            idGiro = value
        End Set
    End Property

    Public Property numNombre() As String
        Get
            Return nombre
        End Get
        Set(ByVal value As String)
            nombre = value
        End Set
    End Property

    Public Property numApellido() As String
        Get
            Return apellido
        End Get
        Set(ByVal value As String)
            apellido = value
        End Set
    End Property

    Public Property numNumeroCelular() As String
        Get
            Return numeroCelular
        End Get
        Set(ByVal value As String)
            numeroCelular = value
        End Set
    End Property

    Public Property numValor() As String
        Get
            Return valor
        End Get
        Set(ByVal value As String)
            valor = value
        End Set
    End Property

    ''' <summary>
    ''' Moves Panel2 down and shows the phone entry boxes. Because Button4 checks
    ''' txt_ingresar_celular.Visible, a typed number replaces the preloaded one from this point on.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel2.Location = New Point(66, 332)
        P_ingresar_celular.Visible = True

        lb_ingresar_numero_celular.Visible = True
        lb_confirmar_numero_celular.Visible = True
        txt_ingresar_celular.Visible = True
        txt_confirmar_numero_celular.Visible = True

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim WServiceGiroDaviplata As GuardarGiroDaviplata = New GuardarGiroDaviplata(Principal.host, Principal.port)
        Dim VarificationData As Boolean = False
        ' This local hides the field of the same name. It starts as the preloaded label value and
        ' is replaced only when the typed pair passes every check.
        Dim numeroCelular As String = lb_numeroCelular.Text
        If txt_ingresar_celular.Visible = True Then

            ' Once a send is tried in entry mode, Button1 is disabled whether or not validation
            ' passes.
            Me.Button1.Enabled = False

            ' The checks run in order, and only the first failure shows its message and moves
            ' focus. VarificationData then stays False, so nothing is sent.
            If txt_ingresar_celular.Text.Trim.Length <> 10 Then
                MessageBox.Show("El número de celular debe tener 10 dígitos", "ZaldaBex")
                txt_ingresar_celular.Focus()
            ElseIf txt_confirmar_numero_celular.Text.Trim.Length <> 10 Then
                MessageBox.Show("La confirmacion del número de celular debe tener 10 dígitos", "ZaldaBex")
                txt_confirmar_numero_celular.Focus()
            ElseIf txt_ingresar_celular.Text.Trim.Equals(txt_confirmar_numero_celular.Text.Trim) = False Then
                MessageBox.Show("El número de celular con su confirmación no coinciden", "ZaldaBex")
                txt_ingresar_celular.Text = ""
                txt_confirmar_numero_celular.Text = ""
                txt_ingresar_celular.Focus()
            ElseIf txt_clave.Text.Trim.Length = 0 Then
                MessageBox.Show("Digite la clave", "ZaldaBex")
                txt_clave.Focus()
            Else
                numeroCelular = txt_ingresar_celular.Text.Trim

                VarificationData = True
            End If


        Else
            ' In preloaded mode the label must also hold exactly 10 characters after trimming.
            If lb_numeroCelular.Text.Trim.Length <> 10 Then
                MessageBox.Show("Debe ingresar un número de celular", "ZaldaBex")


            ElseIf txt_clave.Text.Trim.Length = 0 Then
                MessageBox.Show("Digite la clave", "ZaldaBex")
                txt_clave.Focus()


            Else

                VarificationData = True
            End If


        End If

        If VarificationData = True Then

            Dim dto As GuardarGiroDTO = New GuardarGiroDTO()
            dto.setGiroId(numIdGiro)
            dto.setPuntoVenta(numPuntoVenta)
            dto.setNumeroCelular(numeroCelular)
            ' The trace takes the same value as the transfer id.
            dto.setTrace(numIdGiro)
            dto.setIdTerminal(Principal.dtoLogin.getTerminalId().Trim())
            dto.setClavePuntoVenta(txt_clave.Text.Trim)
            Dim res As GuardarGiroDTO = WServiceGiroDaviplata.GuardarGiro(dto)
            ' Only the code "00" counts as success. Any other code shows the service message and
            ' returns to PagosGirosZenrolix without a ticket.
            If res.getError().Equals("00") Then
                ' Double.Parse reads lb_valor in the current culture. "#,#" with the invariant
                ' culture groups digits with commas, which are then turned into dots: 1500000
                ' becomes "1,500,000" and then "1.500.000". A value of 0 formats as an empty
                ' string.
                MessageBox.Show("PAGO REALIZADO EXITOSAMENTE, Id Transacción:  " + res.getIdTransaccion() + ", Valor: $" + Double.Parse(lb_valor.Text).ToString("#,#", System.Globalization.CultureInfo.InvariantCulture).Replace(",", "."))
                Dim daviplata As PagosGirosZenrolix = New PagosGirosZenrolix()
                daviplata.Show()

                Dim tiquete As Tiquete = New Tiquete()
                tiquete.Id = "TRANSACCION: " + res.getIdTransaccion()
                tiquete.Subsidiario = lb_nombre.Text + " " + lb_apellido.Text
                tiquete.Documento = "DOCUMENTO: " + Documento
                ' Concatenating with & converts DateTime.Now to text in the current culture's
                ' format.
                tiquete.Fecha = "FECHA DE PAGO: " & DateTime.Now
                tiquete.Usuario = "USUARIO: " + Principal.dtoLogin.getNombre()
                tiquete.Valor = "VALOR: $" + Double.Parse(lb_valor.Text).ToString("#,#", System.Globalization.CultureInfo.InvariantCulture).Replace(",", ".")

                ' This name must match a report embedded in the assembly, otherwise the viewer
                ' cannot load it.
                VisorTiquetes.ReportViewer1.LocalReport.ReportEmbeddedResource = "ZaldaBex.GiroDaviplataInforme.rdlc"
                ' The single Tiquete object is the report's only data source, and its fields are
                ' already formatted with their labels.
                VisorTiquetes.TiqueteBindingSource.DataSource = tiquete
                VisorTiquetes.Show()

                Me.Close()

            Else
                MessageBox.Show("TRANSACCIÓN RECHAZADA, " + res.getMensaje())
                Dim daviplata As PagosGirosZenrolix = New PagosGirosZenrolix()
                daviplata.Show()

                Me.Close()
            End If


        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Unlike Button4, which creates new instances, Cancel shows the default form instance.
        PagosGirosZenrolix.Show()
        Me.Close()
    End Sub

    Private Sub txt_ingresar_celular_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ingresar_celular.KeyPress
        ' Only digits and backspace (ControlChars.Back) pass. Any other key becomes a null character and is
        ' not inserted.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    Private Sub txt_confirmar_numero_celular_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_confirmar_numero_celular.KeyPress
        ' Same digit-and-backspace filter as the first phone box, so both compared values hold
        ' only digits.
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' The key is limited to digits in the same way. Button4 rejects it only when it is empty after
    ''' trimming.
    ''' </summary>
    Private Sub txt_clave_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_clave.KeyPress
        If InStr(1, "0123456789" & ControlChars.Back, e.KeyChar) = 0 Then
            e.KeyChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Handles both phone boxes. A right-click only shows this message.
    ''' </summary>
    Private Sub txt_confirmar_numero_celular_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txt_confirmar_numero_celular.MouseDown, txt_ingresar_celular.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            MessageBox.Show("Evento desactivado!", "WINPOS")
        End If
    End Sub

    Private Sub PagarGiroDaviplata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lb_nombre.Text = nombre.Trim
        lb_apellido.Text = apellido.Trim
        lb_valor.Text = valor.Trim
        lb_numeroCelular.Text = numeroCelular.Trim

    End Sub
End Class
