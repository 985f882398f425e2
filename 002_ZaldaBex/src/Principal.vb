' Acts as the main menu form of a point-of-sale client. On load it asks a Comunes service at host
' and port which product types this login may use, and enables the matching buttons. Each button
' then opens another form, or shows a balance fetched through a new Comunes instance. dtoLogin,
' host and port must be set before the form loads, because Principal_Load reads them at once. A
' timer scrolls a reminder label, and traceUp keeps a counter mirrored in the current user's
' registry.
Imports com.bridator.obdarix
Imports com.bridator.obdarix.dto
Imports Newtonsoft.Json
Imports System.Xml.Serialization
Imports System.Management
Imports Microsoft.Win32

Public Class Principal

    Public loginDTO As New ObdaRixService.loginDTO
    Public mosDisks As ManagementObjectSearcher
    Public dtoLogin As New UsuarioDTO
    ''' <summary>
    ''' Public flags set in Principal_Load when the matching product ids are returned. They stay
    ''' False if the lookup returns Nothing or fails before reaching those ids.
    ''' </summary>
    Public producto11 As Boolean = False
    Public producto12 As Boolean = False
    Public producto19 As Boolean = False
    ''' <summary>
    ''' Counter that traceUp raises and persists. It starts at zero unless something assigns it
    ''' before the first call.
    ''' </summary>
    Public trace As Integer
    Public host As String
    Public port As Integer
    Public serial As String
    Public version As String

    ''' <summary>
    ''' Closing this menu ends the whole application, including any other forms still open.
    ''' </summary>
    Private Sub Principal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Application.Exit()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Recarga.Show()

    End Sub


    Private Sub Principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Timer1.Start()

        ' A login state of "2" closes the form before any product lookup, and through
        ' Principal_FormClosed that also exits the application.
        If (dtoLogin.getEstado.Equals("2")) Then
            Me.Close()
            Exit Sub
        End If
        Dim productos() As TipoProductoDTO
        Dim item As String
        ' Host and port must already hold the service address here, since the first call is made
        ' right away.
        Dim com As New Comunes(host, port)

        productos = com.consultarTipoProducto(dtoLogin)
        'se obtienen los codigos de los productos que se encuentran permitidos para ser consultados
        'desde esta oficina
        com = New Comunes(host, port)
        Me.Button6.Enabled = False
        Dim valor As Short

        ' A Nothing result leaves every product button in its designer state. An exception while
        ' reading ids is shown to the user and ends the loop, so ids after the failing one are
        ' never processed.
        If Not productos Is Nothing Then
            Try
                For valor = 0 To productos.Length - 1
                    item = productos(valor).getId

                    ' Ids are compared as exact strings. Ids 5, 7 and 12, and any unknown id,
                    ' change nothing. For example, ids "1" and "19" enable recargaBtn and the
                    ' abono button and set producto19.
                    Select Case item
                        Case "1"
                            recargaBtn.Enabled = True
                        Case "3"
                            pinesBtn.Enabled = True
                        Case "4"
                            loteriaBtn.Enabled = True
                        Case "5"

                        Case "7"

                        ' Id 11 alone enables both payment buttons on MenuZenrolix and sets both
                        ' producto11 and producto12, so producto12 follows id 11 rather than id
                        ' 12.
                        Case "11"
                            'habilitar pago de servicios daviplata
                            MenuZenrolix.btnPagoTienda.Enabled = True
                            producto11 = True
                            MenuZenrolix.btnPagoDaviplata.Enabled = True
                            producto12 = True


                        Case "12"

                        Case "15"
                            facturasBtn.Enabled = True
                        Case "19"
                            MenuZenrolix.btnAbonoDaviplata.Enabled = True
                            producto19 = True

                    End Select
                Next
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Pines.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LoteriaForm.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only an entry longer than 12 characters triggers the query. Shorter input, including the
        ' empty string InputBox returns on Cancel, shows the cancelled message instead.
        Dim Numero As String = InputBox("Digite el numero de cuenta Cellvoz a consultar:", "Saldo Cellvoz", "")
        Dim com As New Comunes(host, port)
        If Numero.Length > 12 Then
            Dim saldoCellvoz As String = com.saldoCellvoz(Numero)
            MsgBox("Su Saldo es : $ " & saldoCellvoz)
        Else
            MsgBox("Ha cancelado la solicitud de Saldo de Cellvoz")
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim com As New Comunes(host, port)
        Dim saldoLoto As String = com.saldo(dtoLogin)
        MsgBox("Su Saldo Actual es $ " & saldoLoto)

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TuSuerteAstralForm.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SomosPokerForm.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ConsultasForm.Show()
    End Sub

 
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CambioClaveForm.Show()

    End Sub

    ''' <summary>
    ''' Increments the in-memory counter, then writes it as the TRACE value under the key path in
    ''' regkey. The key is opened for writing and must already exist, because OpenSubKey returns
    ''' Nothing for a missing key and SetValue would then throw.
    ''' </summary>
    Public Sub traceUp()
        trace += 1
        Dim regkey As New String("Software\\ObdaRix WinPOS")
        Dim posRegKey As Microsoft.Win32.RegistryKey
        posRegKey = Registry.CurrentUser.OpenSubKey(regkey, True)
        posRegKey.SetValue("TRACE", trace)

    End Sub
    Private Sub recargaBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recargaBtn.Click
        Recarga.Show()
    End Sub

    Private Sub pinesBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pinesBtn.Click
        Pines.Show()
    End Sub

    Private Sub loteriaBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loteriaBtn.Click
        LoteriaForm.Show()
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        TuSuerteAstralForm.Show()
    End Sub

    ''' <summary>
    ''' Val reads the leading number in the text, using a dot as the decimal separator, and yields 0
    ''' for non-numeric text. {0:c} then formats that number as currency in the current culture, so
    ''' "1500" becomes 1500 with the culture's symbol and grouping.
    ''' </summary>
    Public Function comvertirAMoneda(ByVal cadena As String) As String
        cadena = String.Format("{0:c}", Val(cadena))
        Return cadena
    End Function


    ''' <summary>
    ''' Fetches the balance for the current login and shows it formatted through comvertirAMoneda.
    ''' </summary>
    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim com As New Comunes(host, port)
        Dim saldoLoto As String = com.saldo(dtoLogin)
        MsgBox(comvertirAMoneda(saldoLoto))
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SomosPokerForm.Show()
    End Sub

    ''' <summary>
    ''' Clears the three password boxes each time the form is shown, so earlier input is not left in
    ''' them.
    ''' </summary>
    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        CambioClaveForm.Show()
        CambioClaveForm.claveConfTextBox.Text = ""
        CambioClaveForm.claveTextBox.Text = ""
        CambioClaveForm.nuevaClaveTextBox.Text = ""
    End Sub

    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Application.Exit()
        Me.Close()
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ConsultasForm.Show()
    End Sub

    Private Sub facturasBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles facturasBtn.Click
        MenuRecaudo.Show()
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        subsidios.Show()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        MenuEfectivo.Show()
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Enrolamiento.Show()
    End Sub

    Private Sub BtnZenrolix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZenrolix.Click
        MenuGirosPagos.Show()
    End Sub

    Private Sub Button1_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        RegistroAbono.Show()
    End Sub

    ''' <summary>
    ''' Each tick prepends two spaces, so the message seems to slide right. When the text equals the
    ''' fully padded literal, the padding is trimmed back to two spaces and the scroll restarts. The
    ''' spaces in that literal set how far the message travels.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        lb_titulo_abono.Text = "  " & lb_titulo_abono.Text
        If (lb_titulo_abono.Text.Equals("                                                                                    Por favor no olvide registrar su pago.")) Then
            lb_titulo_abono.Text = "  " & lb_titulo_abono.Text.Trim
        End If
     
    End Sub

End Class
