' Confirmation dialog for a Daviplata cash deposit: it shows the request captured earlier, asks
' for a numeric partner key, and builds a deposit DTO from that request plus the login data held
' in Principal. The DTO goes through DaviplataAbono to Principal.host and Principal.port. Once a
' send is made, a message is shown and both this dialog and DaviplataCashIn are closed, whatever
' the outcome.
Imports com.bridator.obdarix.dto
Imports com.bridator.obdarix
Public Class ConfirmacionAbonoDaviplata

    Private daviplataRequest As DaviplataVO

    Public Sub New(ByVal cDaviplataRequest As DaviplataVO)
        ' The request is stored before InitializeComponent, and the Load handler reads it, so it
        ' must not be Nothing.
        daviplataRequest = cDaviplataRequest
        InitializeComponent()
    End Sub

    Private Sub ConfirmacionAbonoDaviplata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_tipo_producto.Text = daviplataRequest.TipoProducto_Str
        lbl_numero_daviplata.Text = daviplataRequest.Daviplata
        lbl_valor.Text = daviplataRequest.Valor
        lbl_tipo_documento.Text = daviplataRequest.TipoDocumento_Str
        lbl_documento.Text = daviplataRequest.Documento
        lbl_celular_depositante.Text = daviplataRequest.CelularDepositante
    End Sub

    ''' <summary>
    ''' Setting Handled to True drops the keystroke, so typing only gets digits and backspace into
    ''' the key box.
    ''' </summary>
    Private Sub validar_numero(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles clave.KeyPress
        '*** ACCEPT ONLY NUMBERS AND BACKSPACE
        If Char.IsDigit(e.KeyChar) Or e.KeyChar = ControlChars.Back Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If clave.Text.Trim.Length = 0 Then
            MsgBox("Debe ingresar la clave de aliado")
        ElseIf clave.Text.Trim.Length < 6 Then
            MsgBox("La clave debe tener entre 6 y 10 dígitos")
        Else
            Dim daviplata As DaviplataAbono
            Dim dto As AbonoDaviplataDTO = New AbonoDaviplataDTO()
            dto.setClave(clave.Text.Trim)
            dto.setComercioId(Principal.dtoLogin.getComercioId)
            ' The login trace is turned into a string because the DTO takes it as text.
            dto.setTrace(CStr(Principal.dtoLogin.getTrace))
            dto.setDocumento(daviplataRequest.Documento)
            dto.setNumeroCelularDepositante(daviplataRequest.CelularDepositante)
            dto.setNumeroCuenta(daviplataRequest.Daviplata)
            dto.setPuntodeventaId(Principal.dtoLogin.getPuntodeventaId)
            dto.setTerminalId(Principal.dtoLogin.getTerminalId)
            dto.setTipoDocumento(daviplataRequest.TipoDocumento)
            dto.setTipoProducto(daviplataRequest.TipoProducto)
            dto.setValor(daviplataRequest.Valor)
            daviplata = New DaviplataAbono(Principal.host, Principal.port)
            Dim result As AbonoDaviplataDTO
            result = daviplata.abonoEfectivo(dto)
            ' Buttons are disabled only after abonoEfectivo returns, since that call blocks.
            Button1.Enabled = False
            Button2.Enabled = False
            If result IsNot Nothing Then
                ' Estado "00" marks success, but both branches show the server message and close
                ' the same forms.
                If result.getEstado.Equals("00") Then
                    MsgBox(result.getMensaje)
                    DaviplataCashIn.Close()
                    Me.Close()
                Else
                    MsgBox(result.getMensaje)
                    DaviplataCashIn.Close()
                    Me.Close()
                End If
            Else
                MsgBox("Ha ocurrido un error no esperado con la transaccion. Comuniquese con Servicio Al Cliente")
                DaviplataCashIn.Close()
                Me.Close()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DaviplataCashIn.Close()
        DaviplataCashIn.Show()
        Me.Close()
    End Sub

    Private Sub ConfirmacionAbonoDaviplata_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus is set on Shown rather than Load because the box can only take focus once the form
        ' is visible.
        clave.Focus()
    End Sub

End Class
